''' <summary>
''' Fills one company with sales items in each order, delivery, invoice and payment state, then
''' checks the sales items summary, frmReceivablesSummary, opened from the main window. Each test
''' opens the summary with OpenSales and queues any dialog step before the click that opens it. The
''' status filters, the search box, the advanced Search dialog, deletion and the comments viewer are
''' checked through the grid rows left visible and the record count label.
''' </summary>
Public Class SalesItemsTests

    ''' <summary>
    ''' Steps through all twelve status filters, then the highlighted item's details and the search
    ''' box.
    ''' </summary>
    <Fact>
    Sub EachStatusFilterListsItsItemsAndTheHighlightedOneIsDetailed()
        Ui.Run(Sub()
                   Dim Co = AddCompany("Contoso")
                   ' Past and Future sit ten days on either side of today, so each due or
                   ' deliver-by date falls plainly on one side.
                   Dim Past = Today.AddDays(-10), Future = Today.AddDays(10)
                   AddItem(Co, "No quote")
                   AddItem(Co, "Quoted", "Order_status", "Pending")
                   AddItem(Co, "Rejected", "Order_status", "Rejected")
                   AddItem(Co, "Awaiting delivery", "Order_status", "Confirmed", "Deliverby", Future)
                   AddItem(Co, "Late delivery", "Order_status", "Confirmed", "Deliverby", Past, "Customer", "Acme", "Sales_person", "Kim")
                   AddItem(Co, "To invoice", "Order_status", "Confirmed", "Delivered", "Yes")
                   AddItem(Co, "Invoiced", "Order_status", "Confirmed", "Delivered", "Yes", "Invoiced", "Yes", "Payment_Due_Date", Future)
                   ' Overdue differs from Invoiced only by a payment due date in the past.
                   AddItem(Co, "Overdue", "Order_status", "Confirmed", "Delivered", "Yes", "Invoiced", "Yes", "Payment_Due_Date", Past)
                   AddItem(Co, "Paid", "Order_status", "Confirmed", "Delivered", "Yes", "Invoiced", "Yes", "Payment_Status", "Received")
                   AddItem(Co, "Written off", "Order_status", "Confirmed", "Delivered", "Yes", "Invoiced", "Yes", "Payment_Status", "Bad debt")
                   ' Newest first, for each entry of the status list in its order
                   Dim Expected = {
                       "Overdue|Invoiced|To invoice|Late delivery|Awaiting delivery|Quoted|No quote",
                       "No quote", "Quoted", "Rejected", "Awaiting delivery", "Late delivery", "To invoice",
                       "Overdue|Invoiced", "Overdue", "Paid", "Written off",
                       "Written off|Paid|Overdue|Invoiced|To invoice|Late delivery|Awaiting delivery|Rejected|Quoted|No quote"}.Select(Function(l) l.Split("|"c)).ToArray()
                   OpenSales(Sub(s)
                                 ' Index 0 lists every item except the rejected, paid and
                                 ' written-off ones; index 7 lists both invoiced items, overdue or
                                 ' not; index 11 lists all ten.
                                 For i = 0 To 11
                                     s.cbxSalesStatus.SelectedIndex = i
                                     Assert.Equal(Expected(i), Shown(s.dgvData1, 1))
                                     Assert.Equal(Expected(i).Length & " items", s.lblRecordCount.Text)
                                 Next

                                 ' The loop ends on index 11, so every item is listed and can be
                                 ' highlighted.
                                 Highlight(s, "Late delivery")
                                 ' txtQdoc shows None because AddItem stores None in the document
                                 ' columns.
                                 Assert.Equal({"Late delivery", "Acme", "Kim", "Confirmed", CStr(Past), "None"},
                                              {s.txtSalesItem.Text, s.txtCust.Text, s.txtSalesPerson.Text, s.txtQStatus.Text, s.txtDeliveyByDate.Text, s.txtQdoc.Text})

                                 ' Upper-case DELIVERY still matches the two items whose names
                                 ' contain "delivery". With search text the label reads visible
                                 ' over total, 2/10 here.
                                 s.txtSearch.Text = "DELIVERY"
                                 Assert.Equal({"Late delivery", "Awaiting delivery"}, Shown(s.dgvData1, 1))
                                 Assert.Equal("2/10 items", s.lblRecordCount.Text)
                                 s.btnClear.PerformClick()
                                 Assert.Equal("", s.txtSearch.Text)
                                 Assert.Equal("10/10 items", s.lblRecordCount.Text)
                                 ' A search that finds nothing, then X, lists every item again
                                 s.txtSearch.Text = "zzz"
                                 Assert.Equal("0/10 items", s.lblRecordCount.Text)
                                 s.btnClear.PerformClick()
                                 ' After clearing, the list is again newest first, exactly as
                                 ' Expected(11).
                                 Assert.Equal(Expected(11), Shown(s.dgvData1, 1))
                                 Assert.Equal("10/10 items", s.lblRecordCount.Text)
                             End Sub)
               End Sub)
    End Sub

    ''' <summary>
    ''' The advanced Search dialog lists only the company's items, rejected ones included, also
    ''' searches the PO reference, and hands the chosen item back to the summary.
    ''' </summary>
    <Fact>
    Sub AdvancedSearchListsTheCompanysItemsAndHandsTheChosenOneBack()
        Ui.Run(Sub()
                   Dim Co = AddCompany("Contoso")
                   AddItem(Co, "Pump", "PO_reference", "PO-77")
                   AddItem(Co, "Valve")
                   AddItem(Co, "Pipe", "Order_status", "Rejected")
                   ' Co + 1 gives an item of a company the main window does not open, so it must
                   ' stay out of both lists.
                   AddItem(Co + 1, "Another company's item")
                   OpenSales(Sub(s)
                                 Ui.When(Of Search)(Sub(f)
                                                        Assert.Equal({"Pipe", "Valve", "Pump"}, Shown(f.dgvData1, 1))
                                                        f.txtSearch.Text = "po-77"
                                                        Assert.Equal({"Pump"}, Shown(f.dgvData1, 1))
                                                        ' The search text differs in case from the stored
                                                        ' "PO-77" yet finds Pump, shown as 1 of the
                                                        ' company's 3 items.
                                                        Assert.Equal("1/3 items", f.lblRecordCount.Text)
                                                        f.dgvData1.CurrentCell = f.dgvData1.Rows(0).Cells(1)
                                                        f.btnOK.PerformClick()
                                                    End Sub)
                                 s.btnSearch.PerformClick()
                                 ' The summary switches to the last filter, index 11, which lists
                                 ' every item, and puts the returned name into its search box.
                                 Assert.Equal(11, s.cbxSalesStatus.SelectedIndex)
                                 Assert.Equal("Pump", s.txtSearch.Text)
                                 Assert.Equal({"Pump"}, Shown(s.dgvData1, 1))
                             End Sub)
               End Sub)
    End Sub

    ''' <summary>
    ''' Checks deletion from both the Delete button and the Delete key, and that only a Yes answer
    ''' removes a row.
    ''' </summary>
    <Fact>
    Sub DeleteRemovesTheHighlightedItemOnlyOnYes()
        Ui.Run(Sub()
                   Dim Co = AddCompany("Contoso")
                   AddItem(Co, "Pump", "Customer", "Acme")
                   AddItem(Co, "Valve")
                   OpenSales(Sub(s)
                                 ' With nothing listed, the Delete key offers nothing to delete
                                 s.cbxSalesStatus.SelectedIndex = 3
                                 ' No answer is queued here, so any message box would be cancelled
                                 ' after about 100 ticks of the 50 ms clock and fail the test.
                                 Ui.Raise(s, "OnKeyUp", New KeyEventArgs(Keys.Delete))
                                 s.cbxSalesStatus.SelectedIndex = 0
                                 Highlight(s, "Pump")
                                 ' With No, both items stay listed.
                                 Ui.Answer("No")
                                 s.btnDelete.PerformClick()
                                 Assert.Equal({"Valve", "Pump"}, Shown(s.dgvData1, 1))
                                 Ui.Answer("Yes")
                                 s.btnDelete.PerformClick()
                                 Assert.Equal({"Valve"}, Shown(s.dgvData1, 1))

                                 Highlight(s, "Valve")
                                 Ui.Answer("Cancel")
                                 ' Cancel, like No, leaves Valve in place.
                                 Ui.Raise(s, "OnKeyUp", New KeyEventArgs(Keys.Delete))
                                 Assert.Equal({"Valve"}, Shown(s.dgvData1, 1))
                                 Ui.Answer("Yes")
                                 Ui.Raise(s, "OnKeyUp", New KeyEventArgs(Keys.Delete))
                                 Assert.Equal("0 items", s.lblRecordCount.Text)
                                 ' With nothing left to delete, the Delete button is disabled.
                                 Assert.False(s.btnDelete.Enabled)
                             End Sub)
                   Assert.Equal(0, Query("Select * from Receivables").Rows.Count)
                   ' Messages(0) is the text of the first box answered, the one answered No, which
                   ' names the item and its customer.
                   Assert.Equal("Delete sales item ""Pump"" of customer ""Acme"" ?", Ui.Messages(0))
               End Sub)
    End Sub

    ''' <summary>
    ''' Comments opened from the summary show the stored History text but cannot be edited.
    ''' </summary>
    <Fact>
    Sub CommentsAreShownReadOnly()
        Ui.Run(Sub()
                   Dim Co = AddCompany("Contoso")
                   AddItem(Co, "Pump", "History", "Called the buyer")
                   OpenSales(Sub(s)
                                 Ui.When(Of frmHistory)(Sub(h)
                                                            Assert.Equal("Called the buyer", h.txtHistory.Text)
                                                            Assert.True(h.txtHistory.ReadOnly)
                                                            h.btnOK.PerformClick()
                                                        End Sub)
                                 ' Pump is the only item, and the dialog shows its History text.
                                 s.btnComments.PerformClick()
                             End Sub)
               End Sub)
    End Sub
End Class

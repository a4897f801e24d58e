''' <summary>
''' Drives the sales item details dialog, frmReceivableDetails, through the sales items summary
''' opened from the main window, each test on a new database. Each dialog step is queued with
''' Ui.When or Ui.Answer before the click that opens it, because that click blocks until the dialog
''' closes. Queued steps are consumed in order as each modal form comes on top. Once the summary
''' closes, some tests query the Receivables table, so both the forms and the stored rows are
''' checked.
''' </summary>
Public Class SalesItemDetailsTests

    ''' <summary>
    ''' Adds an item with the Add button, covering the empty-item check, customer choice from
    ''' frmListCustomers, the credit term behind the payment due date, and comments typed in
    ''' frmHistory.
    ''' </summary>
    <Fact>
    Sub AddASalesItemForACustomerFromTheList()
        Ui.Run(Sub()
                   Dim Co = AddCompany("Contoso")
                   ' Bolt's Email2 becomes DBNull while its other contact fields keep
                   ' AddCustomer's "Bolt Phone2" style defaults, and its credit term is 10 against
                   ' Acme's 45.
                   AddCustomer("Acme", "Credit_term", 45)
                   AddCustomer("Bolt", "Email2", DBNull.Value, "Credit_term", 10)
                   OpenSales(Sub(s)
                                 Ui.When(Of frmReceivableDetails)(
                                     Sub(d)
                                         ' Queued inside the dialog step, this answer becomes the
                                         ' next step, so the box from the empty save is answered
                                         ' OK and its text kept in Ui.Messages; the dialog stays
                                         ' open afterwards.
                                         Ui.Answer("OK")
                                         d.btnSave.PerformClick()
                                         Assert.Equal({"Sales item cannot be empty."}, Ui.Messages)

                                         ' Browsing the list and cancelling keeps no customer and no term
                                         Ui.When(Of frmListCustomers)(Sub(l)
                                                                          ' Rows follow insertion order here: row 0 is Acme
                                                                          ' and row 1 is Bolt.
                                                                          l.dgvData1.CurrentCell = l.dgvData1.Rows(1).Cells(1)
                                                                          l.btnCancel.PerformClick()
                                                                      End Sub)
                                         d.btnCustomer.PerformClick()
                                         ' With no customer chosen, the due date equals the
                                         ' invoice date, that is, zero credit days.
                                         Assert.Equal({"", CStr(d.dtpINdate.Value.Date)}, {d.txtCust.Text, CStr(d.dtpPayDueBy.Value.Date)})

                                         ' Bolt has no second e-mail
                                         Ui.When(Of frmListCustomers)(Sub(l)
                                                                          l.dgvData1.CurrentCell = l.dgvData1.Rows(1).Cells(1)
                                                                          l.btnSelect.PerformClick()
                                                                      End Sub)
                                         d.btnCustomer.PerformClick()
                                         ' The null Email2 arrives as an empty text box, while
                                         ' Phone2 keeps its stored text.
                                         Assert.Equal({"Bolt", "", "Bolt Phone2"}, {d.txtCust.Text, d.txtEmail2.Text, d.txtPhone2.Text})

                                         Ui.When(Of frmListCustomers)(Sub(l)
                                                                          l.dgvData1.CurrentCell = l.dgvData1.Rows(0).Cells(1)
                                                                          l.btnSelect.PerformClick()
                                                                      End Sub)
                                         d.btnCustomer.PerformClick()
                                         Assert.Equal({"Acme", "Acme Address", "Acme Phone3"}, {d.txtCust.Text, d.txtAddress.Text, d.txtPhone3.Text})
                                         d.txtSalesItem.Text = "Pump"
                                         d.txtQref.Text = "Q-1"
                                         d.cbxOrderStatus.SelectedItem = "Confirmed"
                                         d.cbxInvoiced.Checked = True
                                         d.txtINamt.Text = "1,200.00"
                                         d.dtpINdate.Value = New Date(2026, 3, 1)
                                         ' Due 45 days, the customer's credit term, after the invoice
                                         Assert.Equal(New Date(2026, 4, 15), d.dtpPayDueBy.Value.Date)
                                         Ui.When(Of frmHistory)(Sub(h)
                                                                    ' In the details dialog the comments can be edited,
                                                                    ' unlike from the summary.
                                                                    Assert.False(h.txtHistory.ReadOnly)
                                                                    h.txtHistory.Text = "First call"
                                                                    h.btnOK.PerformClick()
                                                                End Sub)
                                         d.btnComments.PerformClick()
                                         ' Saving closes the dialog, which lets the Add click
                                         ' below return.
                                         d.btnSave.PerformClick()
                                     End Sub)
                                 ' Blocks until the queued details step has saved and closed the
                                 ' dialog.
                                 s.btnAdd.PerformClick()
                                 Assert.Equal({"Pump"}, Shown(s.dgvData1, 1))
                                 ' Highlighting the row fills the summary's text boxes that the
                                 ' next assert reads.
                                 Highlight(s, "Pump")
                                 Assert.Equal({"Pump", "Acme", "Q-1", "Confirmed", "1,200.00", CStr(New Date(2026, 4, 15)), "First call"},
                                              {s.txtSalesItem.Text, s.txtCust.Text, s.txtQref.Text, s.txtQStatus.Text, s.txtINamt.Text, s.txtPayDueBy.Text, s.Comments})
                                 Assert.True(s.cbxInvoiced.Checked)
                                 ' The summary's Comments button shows them read-only again
                                 Ui.When(Of frmHistory)(Sub(h)
                                                            Assert.Equal({"First call", "True"}, {h.txtHistory.Text, CStr(h.txtHistory.ReadOnly)})
                                                            h.btnOK.PerformClick()
                                                        End Sub)
                                 s.btnComments.PerformClick()
                             End Sub)
                   ' The stored row holds the customer by ID, the company opened from the main
                   ' window and its own copy of the credit term; the first Customers row is Acme.
                   ' Each value is converted to Long, so both arrays compare element by element
                   ' whatever the column types.
                   Dim Item = Query("Select Cust_ID, CompanyID, Credit_term from Receivables").Rows(0)
                   Assert.Equal({Query("Select ID from Customers").Rows(0)(0), CLng(Co), 45L}, {CLng(Item(0)), CLng(Item(1)), CLng(Item(2))})
               End Sub)
    End Sub

    ''' <summary>
    ''' Checks that View/Edit loads the highlighted item into the dialog, that Save stores the
    ''' changed fields and that Cancel stores nothing.
    ''' </summary>
    <Fact>
    Sub ViewEditShowsTheStoredItemSavesAChangeAndCancelWritesNothing()
        Ui.Run(Sub()
                   Dim Co = AddCompany("Contoso")
                   AddItem(Co, "Valve")
                   ' Pairs after the name replace AddItem's defaults, so Pump gets a customer, a
                   ' quotation reference, a status and a quotation date while Valve keeps the
                   ' empty and None values.
                   AddItem(Co, "Pump", "Customer", "Acme", "Quotation_reference", "Q-1", "Order_status", "Pending", "Quotation_date", New Date(2026, 2, 3))
                   OpenSales(Sub(s)
                                 Highlight(s, "Pump")
                                 Ui.When(Of frmReceivableDetails)(Sub(d)
                                                                      Assert.Equal({"Pump", "Acme", "Q-1", "Pending"}, {d.txtSalesItem.Text, d.txtCust.Text, d.txtQref.Text, d.cbxOrderStatus.Text})
                                                                      Assert.Equal(New Date(2026, 2, 3), d.dtpQdate.Value.Date)
                                                                      d.txtQref.Text = "Q-2"
                                                                      d.cbxOrderStatus.SelectedItem = "Confirmed"
                                                                      d.btnSave.PerformClick()
                                                                  End Sub)
                                 ' Opens the dialog for the item highlighted just before, so the
                                 ' highlight must come first.
                                 s.btnViewEdit.PerformClick()
                                 ' Pump is highlighted again before its summary fields are read.
                                 Highlight(s, "Pump")
                                 Assert.Equal({"Pump", "Q-2", "Confirmed"}, {s.txtSalesItem.Text, s.txtQref.Text, s.txtQStatus.Text})

                                 Highlight(s, "Valve")
                                 Ui.When(Of frmReceivableDetails)(Sub(d)
                                                                      ' AddItem stored Valve's quotation reference as an
                                                                      ' empty string, so the box is empty.
                                                                      Assert.Equal({"Valve", ""}, {d.txtSalesItem.Text, d.txtQref.Text})
                                                                      d.txtQref.Text = "Q-3"
                                                                      d.btnCancel.PerformClick()
                                                                  End Sub)
                                 s.btnViewEdit.PerformClick()
                             End Sub)
                   ' Rows ordered by ID come back Valve then Pump, and Valve's reference is still
                   ' empty, so the Q-3 typed before Cancel was never stored.
                   Assert.Equal({"Valve|", "Pump|Q-2"}, Query("Select Sales_item, Quotation_reference from Receivables order by ID").Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & r(1)))
               End Sub)
    End Sub

    ''' <summary>
    ''' Attaches a quotation document through the file dialog, then opens it by double-clicking the
    ''' summary's document box.
    ''' </summary>
    <Fact>
    Sub AnAttachedDocumentOpensFromTheSalesItemsList()
        ' A GUID-named temporary folder keeps each run's files apart.
        Dim Folder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Dim Document = IO.Path.Combine(Folder, "quote.sh")
        Dim Opened = IO.Path.Combine(Folder, "opened")
        ' Mono's Process.Start runs only executable files (mono/mono#19836), so this document is a
        ' script that notes the path it was opened by.
        IO.File.WriteAllText(Document, "#!/bin/sh" & vbLf & "echo ""$0"" > """ & Opened & """" & vbLf)
        ' Waits for chmod to finish so the script is executable before the test opens it.
        Process.Start("chmod", "+x " & Document).WaitForExit()
        Ui.Run(Sub()
                   AddItem(AddCompany("Contoso"), "Pump")
                   OpenSales(Sub(s)
                                 Highlight(s, "Pump")
                                 ' AddItem stores "None" in the document columns, and the summary
                                 ' shows that text.
                                 Assert.Equal("None", s.txtQdoc.Text)
                                 Ui.When(Of frmReceivableDetails)(Sub(d)
                                                                      ' Queued inside the dialog step, this fills the file
                                                                      ' name box of the file dialog opened by btnQdoc and
                                                                      ' presses Open.
                                                                      Ui.Type(Document, "Open")
                                                                      d.btnQdoc.PerformClick()
                                                                      Assert.Equal(Document, d.txtQdoc.Text)
                                                                      d.btnSave.PerformClick()
                                                                  End Sub)
                                 s.btnViewEdit.PerformClick()
                                 Highlight(s, "Pump")
                                 ' Once a path is stored, the summary shows Available rather than
                                 ' the path.
                                 Assert.Equal("Available", s.txtQdoc.Text)
                                 ' Raises the double click through the protected OnDoubleClick,
                                 ' the same way WinForms raises it for a user.
                                 Ui.Raise(s.txtQdoc, "OnDoubleClick", EventArgs.Empty)
                             End Sub)
               End Sub)
        ' The opened script runs on its own, so the test polls up to 100 times at 50 ms, about
        ' five seconds, until the script has written a non-empty line.
        For i = 1 To 100
            If IO.File.Exists(Opened) AndAlso IO.File.ReadAllText(Opened).Trim() <> "" Then Exit For
            Threading.Thread.Sleep(50)
        Next
        ' The script wrote $0, the path it was run by, which must be the stored document path.
        Assert.Equal(Document, IO.File.ReadAllText(Opened).Trim())
    End Sub

    ''' <summary>
    ''' A confirmed order saved through the dialog, with a deliver-by date three days ago, is listed
    ''' as a late delivery and not as awaiting delivery.
    ''' </summary>
    <Fact>
    Sub AConfirmedUndeliveredOrderPastItsDeliverByDateIsOverdue()
        Ui.Run(Sub()
                   AddCompany("Contoso")
                   OpenSales(Sub(s)
                                 Ui.When(Of frmReceivableDetails)(Sub(d)
                                                                      d.txtSalesItem.Text = "Pump"
                                                                      d.cbxOrderStatus.SelectedItem = "Confirmed"
                                                                      d.dtpDeliverBy.Value = Today.AddDays(-3)
                                                                      d.btnSave.PerformClick()
                                                                  End Sub)
                                 s.btnAdd.PerformClick()
                                 ' Index 5 of the status list is late delivery and index 4 is
                                 ' awaiting delivery, the same order that SalesItemsTests steps
                                 ' through.
                                 s.cbxSalesStatus.SelectedIndex = 5
                                 Assert.Equal({"Pump"}, Shown(s.dgvData1, 1))
                                 s.cbxSalesStatus.SelectedIndex = 4
                                 ' With no search text the label reads only the visible count
                                 ' followed by " items".
                                 Assert.Equal("0 items", s.lblRecordCount.Text)
                             End Sub)
               End Sub)
    End Sub
End Class

''' <summary>
''' Drives the Customers screen from the main window against customers seeded by AddCustomer, and
''' checks which names dgvData1 lists and what the detail boxes show for the highlighted row. Each
''' test puts its steps inside OpenCustomers, so they run while frmCustomers is open and the screen
''' is always left through btnExit. The add and edit forms get their steps set up before the button
''' that opens them is clicked, and the messages the forms show are compared afterwards in the order
''' they appeared. The tests cover search, add, edit and delete.
''' </summary>
Public Class CustomersTests

    ''' <summary>
    ''' Opens the Customers screen from the main window and exits it after Act.
    ''' </summary>
    Private Sub OpenCustomers(Act As Action(Of frmCustomers))
        ' Act runs first and btnExit is clicked last, so every check happens while frmCustomers is
        ' open, and the screen always ends before OpenCustomers returns.
        Ui.When(Of frmCustomers)(Sub(c)
                                     Act(c)
                                     c.btnExit.PerformClick()
                                 End Sub)
        ' The main window shows frmCustomers with ShowDialog, so this click returns only after
        ' btnExit has ended the screen.
        Main.btnCustomers.PerformClick()
    End Sub

    ''' <summary>
    ''' The twelve boxes are in the column order that frmAddCustomer inserts, ending with the credit
    ''' term, so one array compares a whole customer.
    ''' </summary>
    Private Function Details(c As frmCustomers) As String()
        Return {c.txtName.Text, c.txtAddress.Text, c.txtName1.Text, c.txtEmail1.Text, c.txtPhone1.Text, c.txtName2.Text, c.txtEmail2.Text, c.txtPhone2.Text,
                c.txtName3.Text, c.txtEmail3.Text, c.txtPhone3.Text, c.txtTerms.Text}
    End Function

    <Fact>
    Sub TheListIsSearchedAndTheHighlightedCustomerDetailed()
        Ui.Run(Sub()
                   ' Zenith is added first but is expected last, so the grid lists customers by
                   ' name. Acme gets a term of 45 and Bolt a NULL first e-mail, which the detail
                   ' checks below rely on.
                   AddCustomer("Zenith")
                   AddCustomer("Acme", "Credit_term", 45)
                   AddCustomer("Bolt", "Email1", DBNull.Value)
                   OpenCustomers(Sub(c)
                                     ' Column 1 of dgvData1 holds the customer names.
                                     Assert.Equal({"Acme", "Bolt", "Zenith"}, Shown(c.dgvData1, 1))
                                     ' "OL" is expected to find Bolt alone: "bolt" holds "ol" when
                                     ' case is ignored, while "acme" and "zenith" do not.
                                     c.txtSearch.Text = "OL"
                                     Assert.Equal({"Bolt"}, Shown(c.dgvData1, 1))
                                     c.btnClear.PerformClick()
                                     Assert.Equal({"Acme", "Bolt", "Zenith"}, Shown(c.dgvData1, 1))
                                     ' A search that finds nothing, then Clear, lists every customer again
                                     c.txtSearch.Text = "o'"
                                     ' The apostrophe in "o'" is expected to reach the search
                                     ' without an error and to match nothing.
                                     Assert.Empty(Shown(c.dgvData1, 1))
                                     c.btnClear.PerformClick()
                                     Assert.Equal({"Acme", "Bolt", "Zenith"}, Shown(c.dgvData1, 1))
                                     ' Acme is row 0 because the list is in name order, and the
                                     ' detail boxes follow the highlighted row.
                                     c.dgvData1.CurrentCell = c.dgvData1.Rows(0).Cells(1)
                                     Assert.Equal({"Acme", "Acme Address", "Acme Name1", "Acme Email1", "Acme Phone1", "Acme Name2", "Acme Email2", "Acme Phone2",
                                                   "Acme Name3", "Acme Email3", "Acme Phone3", "45"}, Details(c))
                                     ' Bolt has no first e-mail
                                     c.dgvData1.CurrentCell = c.dgvData1.Rows(1).Cells(1)
                                     ' The NULL e-mail is shown as an empty box. The term 30 is
                                     ' what Bolt has without the Credit_term override that Acme
                                     ' got.
                                     Assert.Equal({"Bolt", "Bolt Address", "Bolt Name1", "", "Bolt Phone1", "Bolt Name2", "Bolt Email2", "Bolt Phone2",
                                                   "Bolt Name3", "Bolt Email3", "Bolt Phone3", "30"}, Details(c))
                                     ' The edit form is expected to open on the highlighted Bolt,
                                     ' with the same empty e-mail. Cancel leaves the stored row
                                     ' unchanged.
                                     Ui.When(Of frmEditCustomer)(Sub(f)
                                                                     Assert.Equal({"Bolt", "", "Bolt Phone1"}, {f.txtName.Text, f.txtEmail1.Text, f.txtPhone1.Text})
                                                                     f.btnCancel.PerformClick()
                                                                 End Sub)
                                     c.btnEdit.PerformClick()
                                 End Sub)
               End Sub)
    End Sub

    <Fact>
    Sub AddedCustomerIsListedWithAllItsDetails()
        Ui.Run(Sub()
                   OpenCustomers(Sub(c)
                                     Ui.When(Of frmAddCustomer)(Sub(a)
                                                                    ' The first Save has an empty name, so btnSave_Click
                                                                    ' gives the first message and writes nothing.
                                                                    Ui.Answer("OK")
                                                                    a.btnSave.PerformClick()
                                                                    Dim Boxes = {a.txtName, a.txtAddress, a.txtName1, a.txtEmail1, a.txtPhone1, a.txtName2, a.txtEmail2, a.txtPhone2, a.txtName3, a.txtEmail3, a.txtPhone3}
                                                                    For Each Box In Boxes
                                                                        Box.Text = "Acme " & Box.Name
                                                                    Next
                                                                    ' "soon" fails Int32.TryParse, so TermsAccepted puts
                                                                    ' back TermsBuffer, which is 0 from Load, and gives
                                                                    ' the second message.
                                                                    a.txtTerms.Text = "soon"
                                                                    Ui.Answer("OK")
                                                                    a.btnSave.PerformClick()
                                                                    Assert.Equal("0", a.txtTerms.Text)
                                                                    a.txtTerms.Text = "30"
                                                                    ' "30" parses, so the twelve @p values are inserted
                                                                    ' and DialogResult OK ends the form.
                                                                    a.btnSave.PerformClick()
                                                                End Sub)
                                     c.btnAdd.PerformClick()
                                     ' There are exactly two messages, in the order of the
                                     ' refusals above. The successful Save adds none.
                                     Assert.Equal({"Customer name cannot be empty.", "Payment term must be a number from 0 - 99999."}, Ui.Messages)
                                     Assert.Equal({"Acme txtName"}, Shown(c.dgvData1, 1))
                                     c.dgvData1.CurrentCell = c.dgvData1.Rows(0).Cells(1)
                                     Assert.Equal({"Acme txtName", "Acme txtAddress", "Acme txtName1", "Acme txtEmail1", "Acme txtPhone1", "Acme txtName2", "Acme txtEmail2", "Acme txtPhone2",
                                                   "Acme txtName3", "Acme txtEmail3", "Acme txtPhone3", "30"}, Details(c))

                                     ' The next opening starts empty, and Cancel adds nothing
                                     Ui.When(Of frmAddCustomer)(Sub(a)
                                                                    ' Load clears every TextBox on each opening, so
                                                                    ' nothing typed in the previous opening remains.
                                                                    Assert.Equal("", a.txtName.Text)
                                                                    a.txtName.Text = "Bolt"
                                                                    a.btnCancel.PerformClick()
                                                                End Sub)
                                     c.btnAdd.PerformClick()
                                     Assert.Equal({"Acme txtName"}, Shown(c.dgvData1, 1))
                                 End Sub)
               End Sub)
    End Sub

    <Fact>
    Sub EditSavesTheCustomerAndRefusesAnEmptyNameOrTerm()
        Ui.Run(Sub()
                   AddCustomer("Acme", "Credit_term", 45)
                   OpenCustomers(Sub(c)
                                     c.dgvData1.CurrentCell = c.dgvData1.Rows(0).Cells(1)
                                     Ui.When(Of frmEditCustomer)(Sub(f)
                                                                     ' The edit form is expected to load Acme's stored
                                                                     ' name and its term of 45.
                                                                     Assert.Equal({"Acme", "45"}, {f.txtName.Text, f.txtTerms.Text})
                                                                     f.txtName.Text = ""
                                                                     Ui.Answer("OK")
                                                                     f.btnSave.PerformClick()
                                                                     f.txtName.Text = "Acme Ltd"
                                                                     f.txtTerms.Text = "soon"
                                                                     Ui.Answer("OK")
                                                                     ' Leaving txtTerms with "soon" is expected to refuse
                                                                     ' it at once and put back the last accepted term,
                                                                     ' 45, as TermsAccepted does in frmAddCustomer.
                                                                     Ui.Raise(f.txtTerms, "OnLeave", EventArgs.Empty)
                                                                     Assert.Equal("45", f.txtTerms.Text)
                                                                     f.txtTerms.Text = "60"
                                                                     ' "60" is accepted on leaving, so the Save that
                                                                     ' follows writes the new name and term.
                                                                     Ui.Raise(f.txtTerms, "OnLeave", EventArgs.Empty)
                                                                     f.btnSave.PerformClick()
                                                                 End Sub)
                                     c.btnEdit.PerformClick()
                                     ' Only the empty-name and bad-term refusals give messages;
                                     ' the accepted Leave and the Save add none.
                                     Assert.Equal({"Customer name cannot be empty.", "Payment term must be a number from 0 - 99999."}, Ui.Messages)
                                     Assert.Equal({"Acme Ltd"}, Shown(c.dgvData1, 1))
                                     c.dgvData1.CurrentCell = c.dgvData1.Rows(0).Cells(1)
                                     Assert.Equal({"Acme Ltd", "Acme Address", "60"}, {c.txtName.Text, c.txtAddress.Text, c.txtTerms.Text})

                                     ' A customer deleted meanwhile is reported, not saved
                                     Call New SQLControl().ExecQuery("Delete from Customers", Main.PaymentConnectionString)
                                     ' The row was deleted under the open screen, so Save is
                                     ' expected to report this and not close the form. Cancel then
                                     ' ends it.
                                     Ui.When(Of frmEditCustomer)(Sub(f)
                                                                     Ui.Answer("OK")
                                                                     f.btnSave.PerformClick()
                                                                     f.btnCancel.PerformClick()
                                                                 End Sub)
                                     c.btnEdit.PerformClick()
                                     Assert.Equal("This customer no longer exists.", Ui.Messages.Last())
                                 End Sub)
               End Sub)
    End Sub

    <Fact>
    Sub DeleteRemovesTheHighlightedCustomerOnlyOnYes()
        Ui.Run(Sub()
                   AddCustomer("Acme")
                   AddCustomer("Bolt")
                   OpenCustomers(Sub(c)
                                     c.dgvData1.CurrentCell = c.dgvData1.Rows(0).Cells(1)
                                     ' "No" to the confirmation keeps Acme listed.
                                     Ui.Answer("No")
                                     c.btnDelete.PerformClick()
                                     Assert.Equal({"Acme", "Bolt"}, Shown(c.dgvData1, 1))
                                     Ui.Answer("Yes")
                                     c.btnDelete.PerformClick()
                                     Assert.Equal({"Bolt"}, Shown(c.dgvData1, 1))

                                     c.dgvData1.CurrentCell = c.dgvData1.Rows(0).Cells(1)
                                     ' The Delete key acts on KeyUp and asks the same question,
                                     ' and "Cancel" keeps Bolt.
                                     Ui.Answer("Cancel")
                                     Ui.Raise(c, "OnKeyUp", New KeyEventArgs(Keys.Delete))
                                     Assert.Equal({"Bolt"}, Shown(c.dgvData1, 1))
                                     Ui.Answer("Yes")
                                     ' Deleting the last customer leaves nothing highlighted, so
                                     ' btnDelete is expected to be disabled.
                                     Ui.Raise(c, "OnKeyUp", New KeyEventArgs(Keys.Delete))
                                     Assert.False(c.btnDelete.Enabled)
                                     ' With nothing listed, the Delete key offers nothing to delete
                                     Ui.Raise(c, "OnKeyUp", New KeyEventArgs(Keys.Delete))
                                 End Sub)
                   ' The table is checked after the screen has closed: both deletions reached the
                   ' database, and the third Delete-key press removed nothing more.
                   Assert.Equal(0, Query("Select * from Customers").Rows.Count)
                   ' Messages(0) is the prompt answered "No". Messages(1) is the prompt for the
                   ' same customer that was answered "Yes".
                   Assert.Equal("Delete ""Acme"". Are you sure?", Ui.Messages(1))
               End Sub)
    End Sub
End Class

''' <summary>
''' Exercises the main window on a fresh database. It covers startup through the program's own entry
''' point, the Settings button that inserts companies, and the Sales button, whose company prompt
''' depends on how many companies exist.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Sub TheProgramStartsAndShowsItsMainWindowOnANewDatabase()
        Ui.Start(Sub()
                     Dim ShownVisible As Boolean
                     Dim Items As DataTable = Nothing
                     ' The Shown handler records visibility and reads Receivables while the window
                     ' is up. It then closes the window through BeginInvoke, after the handler has
                     ' returned, so Application.Run ends.
                     AddHandler Main.Shown, Sub()
                                                ShownVisible = Main.Visible
                                                ' The 42 columns checked below are the ID plus the
                                                ' 41 names in frmReceivableDetails.Columns. This
                                                ' matches the Load of frmReceivableDetails, which
                                                ' reads up to Row(41).
                                                Items = Query("Select * from Receivables")
                                                Main.BeginInvoke(Sub() Main.Close())
                                            End Sub
                     PaymentTracker.My.MyProject.Application.Run({})
                     Assert.True(ShownVisible)
                     ' The database was created from the schema, with every column the forms read
                     Assert.Equal(42, Items.Columns.Count)
                 End Sub)
    End Sub

    <Fact>
    Sub SettingsAddsACompanyAndRefusesAnEmptyName()
        Ui.Run(Sub()
                   Ui.Type("Contoso", "OK")
                   Main.btnSettings.PerformClick()
                   ' The second Settings click gets an empty name, so btnSettings_Click shows its
                   ' message and inserts nothing. The Company table keeps one row.
                   Ui.Type("", "OK")
                   Ui.Answer("OK")
                   Main.btnSettings.PerformClick()
                   Assert.Equal({"Contoso"}, Query("Select Company_name from Company").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                   Assert.Equal({"Company name cannot be empty."}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Sub SalesAsksForACompanyOnlyWhenThereAreSeveral()
        Ui.Run(Sub()
                   ' No company: the message, and back to the main window
                   Ui.Answer("OK")
                   ' With no company, Sales is expected to show a single message and not open the
                   ' summary.
                   Main.btnSales.PerformClick()
                   Assert.Contains("Go to ""Settings"" to create a company", Ui.Messages.Single())

                   ' One company: straight to its sales items
                   Ui.Type("Contoso", "OK")
                   ' With one company, frmSelectCompany returns OK at once, so no step is set up
                   ' for it and the summary opens on Contoso.
                   Main.btnSettings.PerformClick()
                   Ui.When(Of frmReceivablesSummary)(Sub(s)
                                                         Assert.Equal("Contoso", s.lblCompanyName.Text)
                                                         s.btnExit.PerformClick()
                                                     End Sub)
                   Main.btnSales.PerformClick()

                   ' Several: the chosen one
                   Ui.Type("Fabrikam", "OK")
                   ' A second company makes frmSelectCompany show its list, and the chosen company
                   ' is passed to the summary.
                   Main.btnSettings.PerformClick()
                   Ui.When(Of frmSelectCompany)(Sub(f)
                                                    f.cbxCompany.SelectedItem = "Fabrikam"
                                                    f.btnOk.PerformClick()
                                                End Sub)
                   Ui.When(Of frmReceivablesSummary)(Sub(s)
                                                         Assert.Equal("Fabrikam", s.lblCompanyName.Text)
                                                         s.btnExit.PerformClick()
                                                     End Sub)
                   Main.btnSales.PerformClick()
                   ' The ID is read back as a 64-bit integer, so CompanyID, an Integer, is widened
                   ' with CLng. Otherwise the boxed values would differ in type and not compare
                   ' equal.
                   Assert.Equal(Query("Select ID from Company where Company_name = 'Fabrikam'").Rows(0)(0), CLng(Main.CompanyID))
               End Sub)
    End Sub
End Class

Imports System.Data.SqlServerCe

''' <summary>
''' Main window, from which the user reaches Sales, Customers and Settings. The other forms read the
''' connection string and the company chosen for Sales from it.
''' </summary>
Public Class frmPTMain

    ''' <summary>
    ''' The database file, in the program's folder unless set before the form loads. It is created
    ''' from Schema.sql when missing.
    ''' </summary>
    Public DatabasePath As String = IO.Path.Combine(Application.StartupPath, "PaymentTracker.sdf")
    Public PaymentConnectionString As String

    ' Set by frmSelectCompany
    Public CompanyID As Integer
    Public Co_Name As String

    Private SQL1 As New SQLControl

    Private Sub frmPTMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PaymentConnectionString = "Data Source=" & DatabasePath
        If Not IO.File.Exists(DatabasePath) Then
            Dim Engine As New SqlCeEngine(PaymentConnectionString)
            Engine.CreateDatabase()
            ' Schema.sql is embedded in the program; its statements end with a semicolon.
            Using Schema As New IO.StreamReader(GetType(frmPTMain).Assembly.GetManifestResourceStream("PaymentTracker.Schema.sql"))
                For Each Statement In Schema.ReadToEnd.Split(";"c)
                    If Statement.Trim <> "" Then SQL1.ExecQuery(Statement, PaymentConnectionString)
                Next
            End Using
        End If
    End Sub

    Private Sub btnSales_Click(sender As Object, e As EventArgs) Handles btnSales.Click
        ' frmSelectCompany sets CompanyID and Co_Name, and returns OK at once when there is only one
        ' company.
        If frmSelectCompany.ShowDialog(Me) = DialogResult.OK Then
            frmReceivablesSummary.ShowDialog(Me)
        End If
    End Sub

    Private Sub btnCustomers_Click(sender As Object, e As EventArgs) Handles btnCustomers.Click
        frmCustomers.ShowDialog(Me)
    End Sub

    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
        Dim CompanyName As String = InputBox("Name of the company to create:", "Settings")
        If CompanyName.Length = 0 Then
            MsgBox("Company name cannot be empty.")
        Else
            SQL1.AddParam("@Name", CompanyName)
            SQL1.ExecQuery("Insert into Company (Company_name) values (@Name)", PaymentConnectionString)
        End If
    End Sub
End Class

' Lets the user choose which company the main form works with, by writing the chosen company's ID
' and name into frmPTMain.CompanyID and Co_Name. All companies are loaded into a grid. Their names
' fill the combo box, and their IDs and names go into two arrays in the same order, so a combo
' index also indexes both arrays. A single company is accepted without input. When there are none,
' a message is shown and the form closes. Left-button dragging moves the window.
Imports System.Data.SqlServerCe
Public Class frmSelectCompany
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    Dim SQL1 As New SQLControl

    Dim DGV1 As New DGVControl
    Dim RecordID(0) As Integer
    Dim RecordName(0) As String
    Private Sub frmSelectCompany_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim strSQL As String = "Select * from Company"
        SQL1.ExecQuery(strSQL, frmPTMain.PaymentConnectionString)

        DGV1.LoadGrid(dgvData1, SQL1)

        If SQL1.RecordCount > 0 Then
            cbxCompany.Items.Clear()
            ' ReDim takes an upper bound. Only indexes 0 to RecordCount-1 are filled, one for each
            ' grid row.
            ReDim RecordID(SQL1.RecordCount)
            ReDim RecordName(SQL1.RecordCount)
            For n = 0 To SQL1.RecordCount - 1
                cbxCompany.Items.Add(dgvData1(1, n).Value)
                ' Column 0 is taken as the ID and column 1 as the name.
                RecordID(n) = dgvData1(0, n).Value
                RecordName(n) = dgvData1(1, n).Value
            Next
            cbxCompany.SelectedIndex = 0
            ' The first company is written out at once, so the main form holds a valid choice even
            ' if the user never changes the selection.
            frmPTMain.CompanyID = RecordID(cbxCompany.SelectedIndex)
            frmPTMain.Co_Name = RecordName(cbxCompany.SelectedIndex)
            If SQL1.RecordCount = 1 Then
                ' With exactly one company, setting the result during Load ends the dialog with OK
                ' before the user has to choose.
                Me.DialogResult = DialogResult.OK
            End If
        Else
            'No company has been created, please create one first in Settings before adding sales
            MsgBox("You need to have at least one company created. Go to ""Settings"" to create a company.", vbOKOnly, "Contoso Sales Invoice Tracker")
            Me.Close()
        End If

    End Sub

    Private Sub cbxCompany_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxCompany.SelectedIndexChanged
        ' The combo index lines up with the arrays because all three were filled in the same loop.
        frmPTMain.CompanyID = RecordID(cbxCompany.SelectedIndex)
        frmPTMain.Co_Name = RecordName(cbxCompany.SelectedIndex)
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub frmSelectCompany_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub frmSelectCompany_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        If IsFormBeingDragged Then
            Dim point As New Point
            ' The window moves by how far the pointer has travelled since the button was pressed,
            ' in the same way as the search form.
            point.X = Me.Location.X + (e.X - MouseDownX)
            point.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = point
        End If
    End Sub

    Private Sub frmSelectCompany_MouseUp(sender As Object, e As MouseEventArgs) Handles MyBase.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

End Class

' Loads the receivables rows for the company whose ID is held on the main form into a grid,
' filters them as the user types, and lets the user pick a row whose ID and sales item are stored
' on the form. Moving the current cell updates the stored selection, and either the OK button or a
' double-click on a row closes the dialog with OK, so the caller reads whichever row was entered
' last through the public SalesItem. Holding the left mouse button on the form body drags the
' window.
Imports System.Data.SqlServerCe
Imports System.Runtime.InteropServices
Public Class Search
    Dim dtData As DataTable
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    Dim DGV1 As New DGVControl
    Dim SQL1 As New SQLControl

    Dim recordID As Integer
    Public SalesItem As String

    Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr,
ByVal msg As Integer,
ByVal wParam As Integer,
<MarshalAs(UnmanagedType.LPWStr)> ByVal lParam As String) As Int32

    Private Sub Search_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SalesItem = ""
        txtSearch.Clear()
        ' The hint text is sent to the text box's window handle as a Unicode string. This happens
        ' after the box is cleared, on an empty box.
        SendMessage(txtSearch.Handle, &H1501,
                    0,
            "Type here to search")
        LoadReceivables()
    End Sub

    Private Sub LoadReceivables()
        ' Because every column is selected, the grid's column positions below follow the table's
        ' own column order.
        Dim strSQL As String = "Select * from receivables where CompanyID = " & frmPTMain.CompanyID
        SQL1.ExecQuery(strSQL, frmPTMain.PaymentConnectionString)
        lblRecordCount.Text = SQL1.RecordCount & " items"
        If SQL1.RecordCount > 0 Then
            btnOK.Enabled = True
            txtSearch.Enabled = True
            DGV1.LoadGrid(dgvData1, SQL1)
            ' Sorts on the first column, highest value first.
            dgvData1.Sort(dgvData1.Columns(0), System.ComponentModel.ListSortDirection.Descending)
            ' Hides every column, then shows a fixed set by position, so a change to the table's
            ' column order changes what is shown.
            For h = 0 To dgvData1.ColumnCount - 1
                dgvData1.Columns(h).Visible = False
            Next
            dgvData1.Columns(0).Visible = True
            dgvData1.Columns(1).Visible = True
            dgvData1.Columns(2).Visible = True
            dgvData1.Columns(15).Visible = True
            dgvData1.Columns(20).Visible = True
            dgvData1.Columns(21).Visible = True
            dgvData1.Columns(24).Visible = True
            dgvData1.Columns(25).Visible = True
            dgvData1.Columns(28).Visible = True
            dgvData1.Columns(32).Visible = True
            dgvData1.Columns(33).Visible = True
            dgvData1.Columns(37).Visible = True
            dgvData1.Columns(40).Visible = True
        Else
            btnOK.Enabled = False
            txtSearch.Enabled = False
            ' The grid is still bound when no rows come back, so it shows none; searching and OK
            ' stay disabled.
            DGV1.LoadGrid(dgvData1, SQL1)
            For h = 0 To dgvData1.ColumnCount - 1
                dgvData1.Columns(h).Visible = False
            Next
        End If

    End Sub
    Private Sub Search_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            ' Mouse coordinates are relative to the form. They are kept so the move handler can
            ' offset the window by the distance dragged.
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub Search_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        If IsFormBeingDragged Then
            Dim point As New Point
            ' Example: form at (100,100), pressed at (10,10), pointer now at (15,12), so the form
            ' moves to (105,102).
            point.X = Me.Location.X + (e.X - MouseDownX)
            point.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = point
        End If
    End Sub

    Private Sub Search_MouseUp(sender As Object, e As MouseEventArgs) Handles MyBase.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        ' Assumes the grid was bound to a DataTable by LoadReceivables.
        dtData = dgvData1.DataSource
        ' Quotes are doubled and [ ] * % bracketed, so the typed text is matched as typed.
        Dim Pattern As String = DGVControl.LikeText(txtSearch.Text)
        ' Each pattern is wrapped in % so it matches anywhere in any of the eight columns, e.g.
        ' "INV" matches "AB-INV-7". A filter that throws is ignored, and the previous filter stays
        ' in place.
        Try
            'Filter the data with like statement 
            dtData.DefaultView.RowFilter = "sales_item Like '%" & Pattern & "%' or customer like '%" & Pattern & "%' or Quotation_reference Like '%" & Pattern & "%' or PO_reference Like '%" & Pattern & "%' or DO_reference Like '%" & Pattern _
                                           & "%' or Invoice_reference Like '%" & Pattern & "%' or Payment_reference Like '%" & Pattern & "%' or History Like '%" & Pattern & "%'"
        Catch ex As Exception

        End Try

        'Show the number of records that matches the  filter 
        lblRecordCount.Text = dtData.DefaultView.Count & "/" & SQL1.RecordCount & " items"
    End Sub

    Private Sub dgvData1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData1.CellContentClick

    End Sub

    Private Sub dgvData1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData1.CellEnter
        ' Runs on each cell change and records the row's ID and its second column. A null ID or a
        ' failed conversion leaves the earlier selection unchanged.
        Dim cell0 = dgvData1.Rows(e.RowIndex).Cells(0).Value
        Try
            If IsDBNull(cell0) Then
                Exit Sub
            Else
                recordID = CType(cell0, Integer)
                SalesItem = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(1).Value)

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgvData1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData1.CellContentDoubleClick
        ' Row index -1 is the header row.
        If e.RowIndex < 0 Then Exit Sub
        Dim cell0 = dgvData1.Rows(e.RowIndex).Cells(0).Value
        Try
            If IsDBNull(cell0) Then
                Exit Sub
            Else
                recordID = CType(cell0, Integer)
                SalesItem = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(1).Value)

                ' Setting DialogResult closes the form when it was shown as a dialog.
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnClearSearch_Click(sender As Object, e As EventArgs) Handles btnClearSearch.Click
        ' Clearing raises TextChanged, which resets the filter and the count label.
        txtSearch.Clear()
    End Sub
End Class

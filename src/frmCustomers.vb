' Lists customers in a grid and lets the user search, add, edit and delete them. LoadCustTable
' queries the Customers table through SQL1, binds the result to dgvData1 sorted by name, and
' enables Edit and Delete only when rows come back. Entering a grid cell copies that row into the
' detail boxes and into recordID and CustName, which both delete paths (the Delete key and the
' button) then use. Add and edit open modal dialogs and reload the list afterwards. Typing in the
' search box filters the bound table's default view.
Imports System.Runtime.InteropServices
Public Class frmCustomers

    ''' <summary>
    ''' Win32 SendMessage with a wide-string lParam, used once on load to give the search box its
    ''' hint text.
    ''' </summary>
    Private Declare Auto Function SendMessage Lib "user32.dll" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, <MarshalAs(UnmanagedType.LPWStr)> ByVal lParam As String) As Integer

    'Move form by dragging it
    Private IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' Client coordinates of the left-button press, kept while dragging so each move shifts the
    ''' form by the pointer's offset from this point.
    ''' </summary>
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    Private dtData As DataTable
    ''' <summary>
    ''' SQL1 and DGV1 serve the grid, while SQLTemp runs the delete statements apart from SQL1,
    ''' which holds the grid's query results.
    ''' </summary>
    Private SQL1 As New SQLControl
    Private DGV1 As New DGVControl

    Private SQLTemp As New SQLControl
    Private DGVTemp As New DGVControl

    ''' <summary>
    ''' Set by clicking or double-clicking cell content, and by Edit to the current row.
    ''' </summary>
    Private Rowlastselected As Integer = 0

    ''' <summary>
    ''' Database ID of the last grid row entered, read from column 0, and both delete paths build
    ''' their WHERE clause from it. It keeps its old value when an entered row's ID is null.
    ''' </summary>
    Public recordID As Integer

    Public CustName As String = ""

    Private Sub frmCustomers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClearTextBoxes()

        SendMessage(txtSearch.Handle, &H1501, 0, "Type here to search") 'Cue banner for the search box
        LoadCustTable()


    End Sub

    ''' <summary>
    ''' Bound to KeyUp. KeyPreview is on, so this runs for every control; it prompts only while
    ''' btnDelete is enabled and the search box, where Delete edits the text, does not have the focus.
    ''' </summary>
    Private Sub frmCustomers_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Delete AndAlso btnDelete.Enabled AndAlso Not txtSearch.Focused Then
            Dim Ans As DialogResult
            Dim query As String = ""
            Ans = MsgBox("Delete " + Chr(34) + CustName + Chr(34) + ". Are you sure?", MsgBoxStyle.YesNoCancel, "KT Payment Tracker")
            If Ans = DialogResult.Yes Then
                query = "Delete from Customers where ID = " & recordID
                SQLTemp.ExecQuery(query, frmPTMain.PaymentConnectionString)

                ClearTextBoxes()

                ' SQL1's dataset is emptied before reloading on both delete paths, while the add
                ' and edit paths reload without this step.
                SQL1.SQLDS.Clear()
                LoadCustTable()
            End If
        End If
    End Sub

    Private Sub LoadCustTable()
        Dim query As String = "Select * from Customers"
        SQL1.ExecQuery(query, frmPTMain.PaymentConnectionString)
        If SQL1.RecordCount > 0 Then
            btnDelete.Enabled = True
            btnEdit.Enabled = True
            DGV1.LoadGrid(dgvData1, SQL1)
            ' The grid is sorted first, then every column is hidden except column 1, the customer
            ' name, so the grid reads as a plain name list.
            dgvData1.Sort(dgvData1.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

            For i As Integer = 0 To dgvData1.ColumnCount - 1
                dgvData1.Columns(i).Visible = False
            Next
            dgvData1.Columns(1).Visible = True
        Else
            ' With no rows nothing is rebound, and Edit and Delete are turned off, which also
            ' stops the Delete key handling in KeyUp.
            btnDelete.Enabled = False
            btnEdit.Enabled = False
        End If


    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        ' Whatever the add dialog returns, the boxes are cleared and the list is reloaded, so a
        ' new customer appears in name order.
        frmAddCustomer.ShowDialog()
        ClearTextBoxes()
        LoadCustTable()
    End Sub

    Private Sub ClearTextBoxes()
        ' When the search box held text, clearing it raises TextChanged, which resets the row
        ' filter so every name shows.
        txtSearch.Clear()

        txtName.Clear()
        txtAddress.Clear()

        txtName1.Clear()
        txtName2.Clear()
        txtName3.Clear()

        txtEmail1.Clear()
        txtEmail2.Clear()
        txtEmail3.Clear()

        txtPhone1.Clear()
        txtPhone2.Clear()
        txtPhone3.Clear()

        txtTerms.Clear()


    End Sub

    ''' <summary>
    ''' Fills the detail boxes by column position, so the Customers column order must stay ID, name,
    ''' address, three name/e-mail/phone groups, then terms. A null cell shows as an empty box.
    ''' </summary>
    Private Sub dgvData1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData1.CellEnter
        ' Any exception, such as an ID that will not cast to Integer, is swallowed, and whatever
        ' was already written stays in the boxes.
        Try
            Dim tempID As Object
            tempID = dgvData1.Rows(e.RowIndex).Cells(0).Value

            ' For a null ID, the detail boxes, recordID and CustName keep the previous row's
            ' values.
            If IsDBNull(tempID) Then
            Else

                recordID = CType(tempID, Integer)

                CustName = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(1).Value) 'Cust name for confirmation message

                txtName.Text = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(1).Value)
                txtAddress.Text = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(2).Value)

                txtName1.Text = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(3).Value)
                txtEmail1.Text = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(4).Value)
                txtPhone1.Text = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(5).Value)

                txtName2.Text = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(6).Value)
                txtEmail2.Text = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(7).Value)
                txtPhone2.Text = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(8).Value)

                txtName3.Text = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(9).Value)
                txtEmail3.Text = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(10).Value)
                txtPhone3.Text = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(11).Value)

                txtTerms.Text = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(12).Value)

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim Ans As DialogResult
        Dim query As String = ""
        Ans = MsgBox("Delete " + Chr(34) + CustName + Chr(34) + ". Are you sure?", MsgBoxStyle.YesNoCancel, "KT Payment Tracker")
        If Ans = DialogResult.Yes Then
            query = "Delete from Customers where ID = " & recordID
            SQLTemp.ExecQuery(query, frmPTMain.PaymentConnectionString)
            ClearTextBoxes()
            SQL1.SQLDS.Clear()

            LoadCustTable()
        End If
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click

        Dim result As DialogResult
        ' CurrentCellAddress.Y is -1 when there is no current cell. The later Rows(-1) lookup then
        ' throws, and the exception is swallowed.
        Rowlastselected = dgvData1.CurrentCellAddress.Y

        result = frmEditCustomer.ShowDialog(Me)

        If result = DialogResult.OK Then
            ClearTextBoxes()
            LoadCustTable()

            dgvData1.ClearSelection()

            Try
                ' The row is restored by index, not by ID. Because the reload sorts by name,
                ' renaming row 3 so it sorts first leaves another customer at index 3. Setting
                ' CurrentCell raises CellEnter, which refills the boxes just cleared.
                dgvData1.CurrentCell = dgvData1.Rows(Rowlastselected).Cells(1)
            Catch ex As Exception

            End Try

        End If

    End Sub

    Private Sub dgvData1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData1.CellContentClick
        Rowlastselected = e.RowIndex
    End Sub

    Private Sub dgvData1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData1.CellContentDoubleClick

        ' Same flow as btnEdit_Click, except that the row comes from the double-clicked cell
        ' rather than the current cell address.
        Rowlastselected = e.RowIndex

        Dim result As DialogResult

        result = frmEditCustomer.ShowDialog(Me)

        If result = DialogResult.OK Then
            ClearTextBoxes()
            LoadCustTable()

            dgvData1.ClearSelection()

            Try
                dgvData1.CurrentCell = dgvData1.Rows(Rowlastselected).Cells(1)
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub txtSearch_Click(sender As Object, e As EventArgs) Handles txtSearch.Click
        ' Selecting all the text on click lets the next keystroke replace the previous search.
        txtSearch.SelectionStart = 0
        txtSearch.SelectionLength = txtSearch.TextLength
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        ' The grid's data source is taken as a DataTable so its DefaultView can be filtered. An
        ' empty box gives Like '%%', which shows every row again.
        dtData = dgvData1.DataSource
        Try
            ' Quotes are doubled for the filter literal, so O'Brien becomes 'O''Brien', and
            ' [ ] * % are bracketed so they match as typed.
            dtData.DefaultView.RowFilter = "Customer_name Like '%" & DGVControl.LikeText(txtSearch.Text) & "%'"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtSearch.Clear()
    End Sub

    Private Sub frmCustomers_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        ' Only presses on the form's own surface arrive here, not presses on its child controls.
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub frmCustomers_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point
            ' Example: after a press at (10, 5), the pointer reaches (14, 2), so the form moves 4
            ' right and 3 up and the pointer is again at (10, 5) inside it.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
        End If
    End Sub

    Private Sub frmCustomers_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        If e.Button = MouseButtons.Left Then
            ' Only the left button ends a drag, matching the button that starts one.
            IsFormBeingDragged = False
        End If
    End Sub
End Class

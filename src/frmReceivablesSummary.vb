' Lists a company's sales items from the Receivables table in a grid, filtered by the stage chosen
' in cbxSalesStatus, and shows the selected row's quote, order, delivery, invoice and payment
' details in text boxes. ConstructCommandString turns the combo index into a query,
' LoadReceivables runs it through SQL1 and binds dgvData1, and dgvData1_CellEnter copies the
' entered row into the detail boxes, recordID and the document-path fields. Add, edit, delete and
' search all end by calling LoadReceivables again with the current combo index, so the grid
' reflects the database. Delete and document opening act on the values CellEnter last read.
Imports System.Runtime.InteropServices

Public Class frmReceivablesSummary
    ''' <summary>
    ''' True from a left-button press on the form until the left button is released; MouseMove moves
    ''' the form only while it is set.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' Cursor position within the form at the press, used as the fixed offset while dragging.
    ''' </summary>
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' The grid's bound table, read again on every search keystroke so the row filter applies to
    ''' the data currently loaded.
    ''' </summary>
    Dim dtData As DataTable
    ''' <summary>
    ''' Each flag is set only while frmReceivableDetails is shown modally from this form, and it is
    ''' reset right after, whatever the dialog returns; AddMode is set by btnAdd, EditMode by
    ''' View/Edit and by double-click.
    ''' </summary>
    Public EditMode As Boolean = False
    Public AddMode As Boolean = False
    ''' <summary>
    ''' ID from column 0 of the row last entered in the grid, which the delete command uses; it
    ''' keeps its old value when the entered row's ID is DBNull.
    ''' </summary>
    Public recordID As Integer = 0
    Public Comments As String
    Private DGV1 As New DGVControl
    Private SQL1 As New SQLControl
    ''' <summary>
    ''' Runs the delete commands, so SQL1 keeps the query the grid was loaded from.
    ''' </summary>
    Private SQLtemp As New SQLControl
    ''' <summary>
    ''' Grid row index to select again after an edit reloads the grid.
    ''' </summary>
    Private RowLastSelected As Integer = 0
    Private cbxLastSelectedIndex As Integer = 0
    ''' <summary>
    ''' Document paths read from the entered row; the literal text "None" means there is no
    ''' document, and the double-click handlers pass these paths to Process.Start.
    ''' </summary>
    Private QdocPath As String
    Private POdocPath As String
    Private DOdocPath As String
    Private INdocPath As String

    ''' <summary>
    ''' Win32 SendMessage with a Unicode string as lParam; it is used once, in Load, on the search
    ''' box.
    ''' </summary>
    Private Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, <MarshalAs(UnmanagedType.LPWStr)> ByVal lParam As String) As Int32

    Private Sub frmReceivablesSummary_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Passes the prompt text to the search box's window through SendMessage; the message
        ' number is used as given.
        SendMessage(txtSearch.Handle, &H1501, 0, "Search sales item here")
        ' Setting the index raises SelectedIndexChanged, which reloads only when the index
        ' actually changes; the next line loads with index 0 either way.
        cbxSalesStatus.SelectedIndex = 0
        LoadReceivables(cbxSalesStatus.SelectedIndex)
        lblCompanyName.Text = frmPTMain.Co_Name

    End Sub
    ''' <summary>
    ''' Maps the status combo index to a SELECT on Receivables for the current company. Indexes 0 to
    ''' 10 each add status conditions; 11 and any other value, such as -1 when nothing is selected,
    ''' keep the initial command with no status filter. The date cases compare Deliverby or
    ''' Payment_Due_Date with the server's getdate(), so a row moves from index 4 to index 5 once
    ''' its deliver-by moment passes.
    ''' </summary>
    Private Function ConstructCommandString(SelectedIndex As Integer) As String
        Dim cmd As String = "Select * from Receivables where CompanyID = " & frmPTMain.CompanyID

        Select Case SelectedIndex
            Case 0
                ' All active sales items (active if payment status is not received or bad debt and order status is not rejected)
                cmd = "Select * from Receivables where CompanyID = '" & frmPTMain.CompanyID & "' and Payment_Status != 'Received' and Payment_Status != 'Bad debt' and Order_status != 'Rejected'"
            Case 1
                ' Order status = no quote
                cmd = "Select * from Receivables where CompanyID = '" & frmPTMain.CompanyID & "' and Order_status = 'None'"
            Case 2
                ' Quoted but not confirmed order
                cmd = "Select * from Receivables where CompanyID = '" & frmPTMain.CompanyID & "' and Order_status = 'Pending'"
            Case 3
                ' Rejected quote
                cmd = "Select * from Receivables where CompanyID = '" & frmPTMain.CompanyID & "' and Order_status = 'Rejected'"
            Case 4
                ' Confirmed order but not delivered (pending delivery), deliver-by date not yet passed
                cmd = "Select * from Receivables where CompanyID = '" & frmPTMain.CompanyID & "' and Order_status = 'Confirmed' and Delivered = 'No' and Deliverby >= getdate()"
            Case 5
                ' Delivery date overdue (order confirmed but not delivered by the deliver-by date)
                cmd = "Select * from Receivables where CompanyID = '" & frmPTMain.CompanyID & "' and Order_status = 'Confirmed' and Delivered = 'No' and Deliverby < getdate()"
            Case 6
                '  Delivered but not invoiced
                cmd = "Select * from Receivables where CompanyID = '" & frmPTMain.CompanyID & "' and Order_status = 'Confirmed' and Delivered = 'Yes' and Invoiced = 'No'"
            Case 7
                '  Invoiced but not paid - not yet received and not yet written off
                cmd = "Select * from Receivables where CompanyID = '" & frmPTMain.CompanyID & "' and Invoiced = 'Yes' and Payment_status != 'Received' and Payment_status != 'Bad debt'"
            ' Every row matched here also meets index 7's conditions; this case narrows them to
            ' rows whose due date has passed.
            Case 8
                ' Payment overdue
                cmd = "Select * from Receivables where CompanyID = '" & frmPTMain.CompanyID & "' and invoiced = 'Yes' and Payment_status != 'Received' and Payment_status != 'Bad debt' and Payment_Due_Date < getdate()"
            Case 9
                ' Payment received
                cmd = "Select * from Receivables where CompanyID = '" & frmPTMain.CompanyID & "' and Payment_status = 'Received'"
            Case 10
                ' Bad debt
                cmd = "Select * from Receivables where CompanyID = '" & frmPTMain.CompanyID & "' and Payment_status = 'Bad debt'"
            Case 11
                ' All sales items (active and inactive)
                cmd = "Select * from Receivables where CompanyID = " & frmPTMain.CompanyID
        End Select
        Return cmd
    End Function
    ''' <summary>
    ''' Runs the query for the given combo index, binds the result to dgvData1 and shows the count.
    ''' With rows, it sorts by column 0 descending and shows only columns 0 and 1; with none, it
    ''' hides all columns, clears the detail boxes and disables Delete, View/Edit and Comments,
    ''' which also turns off the Delete key in KeyUp.
    ''' </summary>
    Private Sub LoadReceivables(ByVal cbxSelectedIndex As Integer)
        ' Placeholder until the query returns; two lines on it becomes SQL1.RecordCount, such as
        ' "12 items".
        lblRecordCount.Text = "0 item"
        Dim cmd As String = ConstructCommandString(cbxSelectedIndex)
        SQL1.ExecQuery(cmd, frmPTMain.PaymentConnectionString)
        lblRecordCount.Text = SQL1.RecordCount & " items"
        If SQL1.RecordCount > 0 Then
            btnDelete.Enabled = True
            btnViewEdit.Enabled = True
            btnComments.Enabled = True
            DGV1.LoadGrid(dgvData1, SQL1)
            ' Column 0 is the value CellEnter stores in recordID, which the delete command matches
            ' against ID.
            dgvData1.Sort(dgvData1.Columns(0), ComponentModel.ListSortDirection.Descending)
            Dim i As Integer
            ' Hides every column, then shows only column 0 (narrow) and column 1 again; the other
            ' columns stay in the grid so CellEnter can read them by index.
            For i = 0 To dgvData1.ColumnCount - 1
                dgvData1.Columns(i).Visible = False
            Next
            dgvData1.Columns(0).Visible = True
            dgvData1.Columns(0).Width = 38
            dgvData1.Columns(1).Visible = True
            dgvData1.Columns(1).Width = 400

        Else
            ' Binds the empty result as well, so the grid follows the new query.
            DGV1.LoadGrid(dgvData1, SQL1)
            Dim i As Integer
            For i = 0 To dgvData1.ColumnCount - 1
                dgvData1.Columns(i).Visible = False
            Next
            ' No row will be entered, so CellEnter cannot replace the old details; they are
            ' cleared here instead.
            ClearAllTextBoxes()
            btnDelete.Enabled = False
            btnViewEdit.Enabled = False
            btnComments.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Empties every detail box and unticks both check boxes; the path fields and recordID keep
    ''' their values.
    ''' </summary>
    Private Sub ClearAllTextBoxes()
        txtSalesPerson.Clear()
        txtCust.Clear()
        txtSalesItem.Clear()
        txtQamt.Clear()
        txtQdate.Clear()
        txtQdoc.Clear()
        txtQexpiry.Clear()
        txtQref.Clear()
        txtQStatus.Clear()
        txtPOdate.Clear()
        txtPOdoc.Clear()
        txtPOref.Clear()
        txtDeliveyByDate.Clear()
        txtDOdate.Clear()
        txtDOdoc.Clear()
        txtDOref.Clear()
        cbxDelivered.Checked = False
        txtINamt.Clear()
        txtINdate.Clear()
        txtINdoc.Clear()
        txtINref.Clear()
        cbxInvoiced.Checked = False
        txtPayamt.Clear()
        txtPayDueBy.Clear()
        txtPayref.Clear()
        txtPayRx.Clear()
        txtPayStatus.Clear()

    End Sub

    ''' <summary>
    ''' Shows the details form in add mode; the grid is reloaded only when the dialog returns OK.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        AddMode = True
        Dim Result As DialogResult = frmReceivableDetails.ShowDialog(Me)
        If Result = DialogResult.OK Then
            LoadReceivables(cbxSalesStatus.SelectedIndex)
        End If
        AddMode = False
    End Sub

    Private Sub btnViewEdit_Click(sender As Object, e As EventArgs) Handles btnViewEdit.Click
        ' Remembers the current row so it can be selected again after the reload;
        ' CurrentCellAddress.Y is -1 when there is no current cell.
        RowLastSelected = dgvData1.CurrentCellAddress.Y
        EditMode = True
        Dim Result As DialogResult = frmReceivableDetails.ShowDialog(Me)
        If Result = DialogResult.OK Then
            LoadReceivables(cbxSalesStatus.SelectedIndex)
            dgvData1.ClearSelection()
            Try
                ' If that index no longer exists, for example -1 or past the last row, the
                ' exception is ignored and the grid is left with no selection.
                dgvData1.CurrentCell = dgvData1.Rows(RowLastSelected).Cells(1)
            Catch ex As Exception

            End Try
        End If
        EditMode = False
    End Sub

    ''' <summary>
    ''' Clicks on cell content record the row, and View/Edit records the current row.
    ''' </summary>
    Private Sub dgvData1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData1.CellContentClick
        RowLastSelected = e.RowIndex
    End Sub

    ''' <summary>
    ''' Same flow as View/Edit, except that the row comes from the double-clicked cell.
    ''' </summary>
    Private Sub dgvData1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData1.CellContentDoubleClick
        RowLastSelected = e.RowIndex
        EditMode = True
        Dim Result As DialogResult = frmReceivableDetails.ShowDialog(Me)
        If Result = DialogResult.OK Then
            LoadReceivables(cbxSalesStatus.SelectedIndex)
            dgvData1.ClearSelection()
            Try
                dgvData1.CurrentCell = dgvData1.Rows(RowLastSelected).Cells(1)
            Catch ex As Exception

            End Try
        End If
        EditMode = False
    End Sub

    ''' <summary>
    ''' Copies the entered row into the detail boxes by fixed column position, so the positions must
    ''' match the column order that Select * returns from Receivables. Any failed conversion, such
    ''' as a DBNull in a cell assigned to a text box, jumps to the empty Catch and leaves the
    ''' remaining boxes showing the previous row.
    ''' </summary>
    Private Sub dgvData1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData1.CellEnter
        Dim tempID As Object
        Try
            tempID = dgvData1.Rows(e.RowIndex).Cells(0).Value
            ' A DBNull ID leaves recordID and all the boxes unchanged.
            If IsDBNull(tempID) Then
                Exit Sub
            End If

            ' The cell value is converted implicitly to Integer here.
            recordID = tempID
            ' Display sales item detail for this row
            txtSalesPerson.Text = dgvData1.Rows(e.RowIndex).Cells(14).Value     ' Sales_Person
            txtSalesItem.Text = dgvData1.Rows(e.RowIndex).Cells(1).Value    'Sales Item
            txtCust.Text = dgvData1.Rows(e.RowIndex).Cells(2).Value         'Cust
            txtQref.Text = dgvData1.Rows(e.RowIndex).Cells(15).Value        'Quotation_Ref
            QdocPath = dgvData1.Rows(e.RowIndex).Cells(16).Value          'Quote doc path
            ' The stored text "None" marks a missing document; any other value shows as Available
            ' and can be double-clicked.
            If QdocPath = "None" Then
                txtQdoc.Text = "None"
            Else
                txtQdoc.Text = "Available"
            End If
            txtQStatus.Text = dgvData1.Rows(e.RowIndex).Cells(20).Value   'Q_OrderStatus
            ' Quote amount, date and expiry are filled only for Pending or Confirmed, and None or
            ' Rejected show "None"; any other status text leaves those three boxes as they were
            ' for the previous row.
            Select Case txtQStatus.Text
                Case "None"
                    txtQamt.Text = "None"
                    txtQdate.Text = "None"
                    txtQexpiry.Text = "None"
                Case "Rejected"
                    txtQamt.Text = "None"
                    txtQdate.Text = "None"
                    txtQexpiry.Text = "None"
                Case "Pending"
                    txtQamt.Text = dgvData1.Rows(e.RowIndex).Cells(17).Value       ' Quote_amt
                    txtQdate.Text = dgvData1.Rows(e.RowIndex).Cells(18).Value      ' Quote_date
                    txtQexpiry.Text = dgvData1.Rows(e.RowIndex).Cells(19).Value    ' Quote_expiry_date
                Case "Confirmed"
                    txtQamt.Text = dgvData1.Rows(e.RowIndex).Cells(17).Value
                    txtQdate.Text = dgvData1.Rows(e.RowIndex).Cells(18).Value
                    txtQexpiry.Text = dgvData1.Rows(e.RowIndex).Cells(19).Value
            End Select
            txtPOref.Text = dgvData1.Rows(e.RowIndex).Cells(21).Value            'Purchase_order_ref
            POdocPath = dgvData1.Rows(e.RowIndex).Cells(22).Value              '  PO_doc_path
            If POdocPath = "None" Then
                txtPOdoc.Text = "None"
            Else
                txtPOdoc.Text = "Available"
            End If
            ' PO date and deliver-by date come from the row only when the quote status is
            ' Confirmed.
            If txtQStatus.Text = "Confirmed" Then
                txtPOdate.Text = dgvData1.Rows(e.RowIndex).Cells(23).Value       '  PO_date
                txtDeliveyByDate.Text = dgvData1.Rows(e.RowIndex).Cells(24).Value
            Else
                txtPOdate.Text = "None"
                txtDeliveyByDate.Text = "None"
            End If
            txtDOref.Text = dgvData1.Rows(e.RowIndex).Cells(26).Value          ' DO_ref
            DOdocPath = dgvData1.Rows(e.RowIndex).Cells(27).Value            '  DO_path
            If DOdocPath = "None" Then
                txtDOdoc.Text = "None"
            Else
                txtDOdoc.Text = "Available"
            End If
            ' Column 25 is the delivered flag. Delivered rows also fill the invoice date here, and
            ' the invoiced branch below sets it again.
            If dgvData1.Rows(e.RowIndex).Cells(25).Value = "Yes" Then
                cbxDelivered.Checked = True
                txtDOdate.Text = dgvData1.Rows(e.RowIndex).Cells(28).Value       ' DO_date
                txtINdate.Text = dgvData1.Rows(e.RowIndex).Cells(32).Value       ' invoice date
            Else
                cbxDelivered.Checked = False
                txtDOdate.Text = "None"
                txtINdate.Text = "None"
            End If
            ' Column 33 is the invoiced flag, and invoice amount, date, payment due date and
            ' payment amount are shown only for invoiced rows. The invoice document path is read
            ' in both branches, so a row that is not yet invoiced can still show its document as
            ' Available.
            If dgvData1.Rows(e.RowIndex).Cells(33).Value = "Yes" Then
                cbxInvoiced.Checked = True
                txtINref.Text = dgvData1.Rows(e.RowIndex).Cells(29).Value        ' IN_ref
                INdocPath = dgvData1.Rows(e.RowIndex).Cells(30).Value           ' IN_doc_path
                If INdocPath = "None" Then
                    txtINdoc.Text = "None"
                Else
                    txtINdoc.Text = "Available"
                End If
                txtINamt.Text = dgvData1.Rows(e.RowIndex).Cells(31).Value        '  IN_amt
                txtINdate.Text = dgvData1.Rows(e.RowIndex).Cells(32).Value       ' invoice date
                txtPayDueBy.Text = dgvData1.Rows(e.RowIndex).Cells(36).Value     ' pay_due_by
                txtPayamt.Text = dgvData1.Rows(e.RowIndex).Cells(35).Value       ' pay_amt
            Else
                cbxInvoiced.Checked = False
                txtINref.Text = "None"
                INdocPath = dgvData1.Rows(e.RowIndex).Cells(30).Value          ' IN_doc_path
                If INdocPath = "None" Then
                    txtINdoc.Text = "None"
                Else
                    txtINdoc.Text = "Available"
                End If
                txtINamt.Text = "None"
                txtINdate.Text = "None"
                txtPayDueBy.Text = "None"
                txtPayamt.Text = "None"
            End If
            txtPayref.Text = dgvData1.Rows(e.RowIndex).Cells(34).Value     ' Pay_ref
            txtPayStatus.Text = dgvData1.Rows(e.RowIndex).Cells(38).Value
            ' Column 37 is shown only when it equals "Received", while column 38 supplies the
            ' status box.
            If dgvData1.Rows(e.RowIndex).Cells(37).Value = "Received" Then
                txtPayRx.Text = dgvData1.Rows(e.RowIndex).Cells(37).Value
            Else
                txtPayRx.Text = "None"
            End If

            ' Kept in a public field; this form does not display it.
            Comments = dgvData1.Rows(e.RowIndex).Cells(41).Value
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' KeyPreview is on, so this runs when Delete is released in any control on the form. It acts
    ''' on the key-up, not the key-down, and only while btnDelete is enabled and the search box,
    ''' where Delete edits the text, does not have the focus.
    ''' </summary>
    Private Sub frmReceivablesSummary_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Delete AndAlso btnDelete.Enabled AndAlso Not txtSearch.Focused Then
            Dim result As DialogResult = MsgBox("Delete sales item """ & txtSalesItem.Text & """ of customer """ & txtCust.Text & """ ?", MsgBoxStyle.YesNoCancel, "XY Sales Invoice Tracker")
            ' Only Yes deletes; No and Cancel leave the row in place.
            If result = DialogResult.Yes Then
                ' Deletes by recordID, the ID read by the last CellEnter.
                Dim cmd As String = "Delete from Receivables where ID = " & recordID
                SQLtemp.ExecQuery(cmd, frmPTMain.PaymentConnectionString)
                ' Empties SQL1's dataset before the reload refills it.
                SQL1.SQLDS.Clear()
                LoadReceivables(cbxSalesStatus.SelectedIndex)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same confirmation and delete as the Delete key in KeyUp.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click

        Dim result As DialogResult = MsgBox("Delete sales item """ & txtSalesItem.Text & """ of customer """ & txtCust.Text & """ ?", MsgBoxStyle.YesNoCancel, "XY Sales Invoice Tracker")
        If result = DialogResult.Yes Then
            Dim cmd As String = "Delete from Receivables where ID = " & recordID
            SQLtemp.ExecQuery(cmd, frmPTMain.PaymentConnectionString)
            SQL1.SQLDS.Clear()
            LoadReceivables(cbxSalesStatus.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when the box shows "None"; otherwise it hands the stored path to Process.Start
    ''' and reports any exception with the path and its message.
    ''' </summary>
    Private Sub txtQdoc_DoubleClick(sender As Object, e As EventArgs) Handles txtQdoc.DoubleClick
        If txtQdoc.Text = "None" Then Exit Sub
        Try
            Process.Start(QdocPath)
        Catch ex As Exception
            MsgBox("An error has occurred while trying to open " & QdocPath & ". Reason :" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the quote document handler, using the purchase order path.
    ''' </summary>
    Private Sub txtPOdoc_DoubleClick(sender As Object, e As EventArgs) Handles txtPOdoc.DoubleClick
        If txtPOdoc.Text = "None" Then Exit Sub
        Try
            Process.Start(POdocPath)
        Catch ex As Exception
            MsgBox("An error has occurred while trying to open " & POdocPath & ". Reason :" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the quote document handler, using the delivery order path.
    ''' </summary>
    Private Sub txtDOdoc_DoubleClick(sender As Object, e As EventArgs) Handles txtDOdoc.DoubleClick
        If txtDOdoc.Text = "None" Then Exit Sub
        Try
            Process.Start(DOdocPath)
        Catch ex As Exception
            MsgBox("An error has occurred while trying to open " & DOdocPath & ". Reason :" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the quote document handler, using the invoice path.
    ''' </summary>
    Private Sub txtINdoc_DoubleClick(sender As Object, e As EventArgs) Handles txtINdoc.DoubleClick
        If txtINdoc.Text = "None" Then Exit Sub
        Try
            Process.Start(INdocPath)
        Catch ex As Exception
            MsgBox("An error has occurred while trying to open " & INdocPath & ". Reason :" & ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        SQL1.SQLDS.Clear()
        SQL1.SQLDS.Dispose()
    End Sub

    ''' <summary>
    ''' Every change of status filter queries the database again, including the changes made in Load
    ''' and in btnSearch.
    ''' </summary>
    Private Sub cbxSalesStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxSalesStatus.SelectedIndexChanged
        LoadReceivables(cbxSalesStatus.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Clearing the box raises TextChanged, which resets the filter so it matches every row.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtSearch.Clear()
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        ' Assumes the grid's DataSource is a DataTable; the filter acts on its DefaultView, which
        ' is the view the bound grid displays.
        dtData = dgvData1.DataSource
        Try
            ' Single quotes are doubled so the text stays inside the filter's string literal, and
            ' [ ] * % are bracketed so DataView LIKE matches them as typed.
            dtData.DefaultView.RowFilter = "Sales_item Like '%" & DGVControl.LikeText(txtSearch.Text) & "%'"
        Catch ex As Exception

        End Try

        ' Shows matches over the total loaded, for example "3/12 items" when 3 of 12 loaded rows
        ' contain the text.
        lblRecordCount.Text = dtData.DefaultView.Count & "/" & SQL1.RecordCount & " items"
    End Sub

    Private Sub txtSearch_Enter(sender As Object, e As EventArgs) Handles txtSearch.Enter

    End Sub

    Private Sub txtSearch_Click(sender As Object, e As EventArgs) Handles txtSearch.Click
        ' Selects the whole search text on click so that typing replaces it.
        txtSearch.SelectionStart = 0
        txtSearch.SelectionLength = txtSearch.TextLength
    End Sub

    Private Sub frmReceivablesSummary_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        ' Clicking on form, in between items, allows user drag the form by holding down the left mousebutton
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to the form, so moving the form by their change since the press
    ''' keeps the grabbed point under the cursor. For example, a press at (100, 50) with the cursor
    ''' now at (130, 45) moves the form 30 right and 5 up.
    ''' </summary>
    Private Sub frmReceivablesSummary_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If IsFormBeingDragged Then
            Dim pos As New Point
            pos.X = Me.Location.X + (e.X - MouseDownX)
            pos.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = pos
        End If
    End Sub
    Private Sub frmReceivablesSummary_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    ''' <summary>
    ''' Index 11 is set first so that its SelectedIndexChanged reloads all items before the text
    ''' filter is applied. If 11 is already selected, no reload happens and the filter applies to
    ''' the rows already loaded.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim Result As DialogResult = Search.ShowDialog(Me)
        If Result = DialogResult.OK Then
            cbxSalesStatus.SelectedIndex = 11
            txtSearch.Text = Search.SalesItem
        End If
    End Sub

    ''' <summary>
    ''' Shows the open-file hint only on document boxes that read Available, matching the
    ''' double-click handlers, which do nothing on "None".
    ''' </summary>
    Private Sub TextBox_MouseHover(sender As Object, e As EventArgs) Handles txtINdoc.MouseHover, txtPOdoc.MouseHover, txtQdoc.MouseHover, txtDOdoc.MouseHover
        Dim txtbox As TextBox = sender
        If txtbox.Text = "Available" Then
            ToolTip1.SetToolTip(txtbox, "Double click to open and view file")
        Else
            ToolTip1.SetToolTip(txtbox, String.Empty)
        End If
    End Sub
    ''' <summary>
    ''' Removes the hint when the cursor leaves, so it does not carry over to the next hover.
    ''' </summary>
    Private Sub TextBox_MouseLeave(sender As Object, e As EventArgs) Handles txtINdoc.MouseLeave, txtPOdoc.MouseLeave, txtQdoc.MouseLeave, txtDOdoc.MouseLeave
        Dim txtbox As TextBox = sender
        ToolTip1.SetToolTip(txtbox, String.Empty)
    End Sub

    ''' <summary>
    ''' Shows frmHistory modally without passing this form as owner; Comments holds the selected
    ''' row's column 41 value.
    ''' </summary>
    Private Sub btnComments_Click(sender As Object, e As EventArgs) Handles btnComments.Click

        frmHistory.ShowDialog()


    End Sub

End Class

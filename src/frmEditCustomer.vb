''' <summary>
''' Loads the customer whose ID is held in frmCustomers.recordID, shows that row in dgvData1 and
''' copies its columns 1 to 12 into the text boxes. On save it writes the boxes back into the same
''' DataSet row and hands SQL1 to UpdateData. Load must run before save, because save reads the
''' record count and DataSet that SQL1 filled during load. TermsBuffer keeps the last integer
''' accepted for the terms box, so bad input can be reverted when the user leaves it. The form can
''' also be dragged by its body, and Enter moves focus the way Tab does.
''' </summary>
Public Class frmEditCustomer
    ' Dragging of form by user
    Dim IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' Cursor position inside the form when the left button went down. MouseMove subtracts it from
    ''' each new position to get the drag distance.
    ''' </summary>
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    ' CONTROLS
    ' ==============================================================================================================
    Private DGV1 As New DGVControl
    Private SQL1 As New SQLControl
    ' ==============================================================================================================

    Private Commandstring As String
    ''' <summary>
    ''' Starts as the loaded terms value and changes only when txtTerms_Leave parses a new integer.
    ''' </summary>
    Private TermsBuffer As Integer             ' used to check that entered value in this control is valid

    Private Sub frmEditCustomer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The ID is joined into the query text. Only row 0 of the result is used later.
        Commandstring = "Select * from Customers where ID = " & frmCustomers.recordID
        SQL1.ExecQuery(Commandstring, frmPTMain.PaymentConnectionString)

        ' Load grid
        If SQL1.RecordCount > 0 Then
            ' Cells are read by position because the query uses Select *. Column 0 is not shown in
            ' any box, so a change in the table's column order would shift every field.
            DGV1.LoadGrid(dgvData1, SQL1)

            ' Add data from the selected customer's row
            txtName.Text = Convert.ToString(dgvData1.Item(1, 0).Value)
            txtAddress.Text = Convert.ToString(dgvData1.Item(2, 0).Value)
            txtName1.Text = Convert.ToString(dgvData1.Item(3, 0).Value)
            txtEmail1.Text = Convert.ToString(dgvData1.Item(4, 0).Value)
            txtPhone1.Text = Convert.ToString(dgvData1.Item(5, 0).Value)
            txtName2.Text = Convert.ToString(dgvData1.Item(6, 0).Value)
            txtEmail2.Text = Convert.ToString(dgvData1.Item(7, 0).Value)
            txtPhone2.Text = Convert.ToString(dgvData1.Item(8, 0).Value)
            txtName3.Text = Convert.ToString(dgvData1.Item(9, 0).Value)
            txtEmail3.Text = Convert.ToString(dgvData1.Item(10, 0).Value)
            txtPhone3.Text = Convert.ToString(dgvData1.Item(11, 0).Value)
            txtTerms.Text = CType(dgvData1.Item(12, 0).Value, String)

            ' Capture txtTerms text
            TermsBuffer = CInt(txtTerms.Text)
        End If

    End Sub

    ''' <summary>
    ''' Clears the contact and address boxes but leaves txtName and txtTerms as they are.
    ''' </summary>
    Private Sub ClearTextBoxes()

        txtAddress.Clear()
        txtName1.Clear()
        txtEmail1.Clear()
        txtPhone1.Clear()
        txtName2.Clear()
        txtEmail2.Clear()
        txtPhone2.Clear()
        txtName3.Clear()
        txtEmail3.Clear()
        txtPhone3.Clear()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The row is written only when the name is not empty and load found a record. Setting
        ' DialogResult to OK then closes the form if it was shown as a dialog.
        If txtName.TextLength = 0 Then
            MsgBox("Customer name cannot be empty.")
            txtName.Focus()
        ElseIf SQL1.RecordCount = 0 Then
            ' The customer was deleted before this form loaded, so there is no row to update
            MsgBox("This customer no longer exists.")
        Else
            UpdateDataOnTable()
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Writes to the same column positions that the load step read from, always in row 0 of the
    ''' first table.
    ''' </summary>
    Private Sub UpdateDataOnTable()

        ' Update underlying Data table for a successful data entry operation
        '====================================================================
        SQL1.SQLDS.Tables(0).Rows(0).Item(1) = txtName.Text
        SQL1.SQLDS.Tables(0).Rows(0).Item(2) = txtAddress.Text
        SQL1.SQLDS.Tables(0).Rows(0).Item(3) = txtName1.Text
        SQL1.SQLDS.Tables(0).Rows(0).Item(4) = txtEmail1.Text
        SQL1.SQLDS.Tables(0).Rows(0).Item(5) = txtPhone1.Text
        SQL1.SQLDS.Tables(0).Rows(0).Item(6) = txtName2.Text
        SQL1.SQLDS.Tables(0).Rows(0).Item(7) = txtEmail2.Text
        SQL1.SQLDS.Tables(0).Rows(0).Item(8) = txtPhone2.Text
        SQL1.SQLDS.Tables(0).Rows(0).Item(9) = txtName3.Text
        SQL1.SQLDS.Tables(0).Rows(0).Item(10) = txtEmail3.Text
        SQL1.SQLDS.Tables(0).Rows(0).Item(11) = txtPhone3.Text
        SQL1.SQLDS.Tables(0).Rows(0).Item(12) = txtTerms.Text
        ' The row must be fully assigned before this call, so that the update sees every edited
        ' field.
        SQL1.UpdateData(SQL1)
    End Sub

    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtName.TextChanged

    End Sub

    Private Sub txtTerms_TextChanged(sender As Object, e As EventArgs) Handles txtTerms.TextChanged

    End Sub

    Private Sub txtTerms_Leave(sender As Object, e As EventArgs) Handles txtTerms.Leave
        Dim OutValue As Integer

        ' Any text that parses as an Int32, for example "45", becomes the new fallback value. Text
        ' such as "4x" restores the buffer, for example "30", and warns the user.
        If Int32.TryParse(txtTerms.Text, OutValue) Then
            TermsBuffer = OutValue
        Else
            ' Error trap if user inputs a incorrect number
            ' ============================================
            txtTerms.Text = CStr(TermsBuffer)
            MsgBox("Payment term must be a number from 0 - 99999.")
            ' Focus goes back to the box and its text is selected, so the user can type a
            ' replacement at once.
            txtTerms.Focus()

            ' Highlight text in txtTerms for user to key in a new value
            txtTerms.SelectionStart = 0
            txtTerms.SelectionLength = txtTerms.TextLength
        End If
    End Sub

    Private Sub frmEditCustomer_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub frmEditCustomer_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        If IsFormBeingDragged Then
            Dim temp = New Point
            ' The offset is added to the form's current location. For example, a press at (10,5)
            ' followed by a move to (25,5) shifts the form 15 pixels right.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
        End If
    End Sub
    Private Sub frmEditCustomer_MouseUp(sender As Object, e As MouseEventArgs) Handles MyBase.MouseUp
        If e.Button = MouseButtons.Left Then
            ' Only a left-button release ends the drag, matching the button that started it in
            ' MouseDown.
            IsFormBeingDragged = False
        End If
    End Sub


    ' On Pressing "Enter" key control focus moves to next tab ordered textbox
    '=========================================================================
    Private Sub frmEditCustomer_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' Enter is ignored while txtAddress has focus, so that box keeps its own Enter handling.
        ' Shift+Enter passes False to ProcessTabKey, which moves focus backward through the tab
        ' order.
        If e.KeyCode = Keys.Enter And e.Alt = False And e.Control = False And txtAddress.Focused = False Then

            ' Exceptions:  if the active control is a multi-lined textbox
            '            then ignore the ENTER KEY action

            If Me.ActiveControl.GetType Is GetType(TextBox) Or Me.ActiveControl.GetType Is GetType(CheckBox) Or Me.ActiveControl.GetType Is GetType(DateTimePicker) Then

                'Exclude any multi-lined textboxes from firing the ENTER KEY key function

                If e.Shift Then
                    'ENTER+SHIFT key pressed
                    Me.ProcessTabKey(False)
                Else
                    'ENTER key pressed
                    Me.ProcessTabKey(True)
                End If
            End If
        End If
    End Sub

End Class

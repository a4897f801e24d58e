''' <summary>
''' Adds a sales item (frmReceivablesSummary.AddMode) or shows and edits the item
''' frmReceivablesSummary.recordID (EditMode). Save writes it and returns OK; Cancel writes nothing.
''' </summary>
Public Class frmReceivableDetails

    ' Set by frmListCustomers: the chosen customer's ID and credit term in days
    Public Cust_ID As Integer
    Public CreditTerm As Integer
    ' Set by frmHistory
    Public Comments As String = ""

    Private SQL1 As New SQLControl

    ''' <summary>
    ''' The columns that Save writes, in the order of Receivables (column 0, the ID, is left out).
    ''' </summary>
    Private ReadOnly Columns() As String = {"Sales_item", "Customer", "Cust_ID", "Address", "Name1", "Email1", "Phone1", "Name2", "Email2", "Phone2", "Name3", "Email3", "Phone3",
        "Sales_person", "Quotation_reference", "Quotation_doc", "Quotation_amount", "Quotation_date", "Quotation_expiry_date", "Order_status",
        "PO_reference", "PO_doc", "PO_date", "Deliverby", "Delivered", "DO_reference", "DO_doc", "DO_date",
        "Invoice_reference", "Invoice_doc", "Invoice_amount", "Invoice_date", "Invoiced",
        "Payment_reference", "Payment_amount", "Payment_Due_Date", "Payment_received", "Payment_Status", "CompanyID", "Credit_term", "History"}

    Private Sub frmReceivableDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If frmReceivablesSummary.EditMode Then
            SQL1.ExecQuery("Select * from Receivables where ID = " & frmReceivablesSummary.recordID, frmPTMain.PaymentConnectionString)
            ' Read by column position, as in frmReceivablesSummary's detail panel
            Dim Row As DataRow = SQL1.SQLDS.Tables(0).Rows(0)
            txtSalesItem.Text = Row(1)
            txtCust.Text = Row(2)
            Cust_ID = Row(3)
            txtAddress.Text = Row(4)
            txtName1.Text = Row(5)
            txtEmail1.Text = Row(6)
            txtPhone1.Text = Row(7)
            txtName2.Text = Row(8)
            txtEmail2.Text = Row(9)
            txtPhone2.Text = Row(10)
            txtName3.Text = Row(11)
            txtEmail3.Text = Row(12)
            txtPhone3.Text = Row(13)
            txtSalesPerson.Text = Row(14)
            txtQref.Text = Row(15)
            txtQdoc.Text = Row(16)
            txtQamt.Text = Row(17)
            dtpQdate.Value = Row(18)
            dtpQexpiry.Value = Row(19)
            cbxOrderStatus.SelectedItem = Row(20)
            txtPOref.Text = Row(21)
            txtPOdoc.Text = Row(22)
            dtpPOdate.Value = Row(23)
            dtpDeliverBy.Value = Row(24)
            cbxDelivered.Checked = (Row(25) = "Yes")
            txtDOref.Text = Row(26)
            txtDOdoc.Text = Row(27)
            dtpDOdate.Value = Row(28)
            txtINref.Text = Row(29)
            txtINdoc.Text = Row(30)
            txtINamt.Text = Row(31)
            ' The credit term comes before the invoice date, whose change recomputes the due date;
            ' the stored due date is shown after both.
            CreditTerm = Row(40)
            dtpINdate.Value = Row(32)
            cbxInvoiced.Checked = (Row(33) = "Yes")
            txtPayref.Text = Row(34)
            txtPayamt.Text = Row(35)
            dtpPayDueBy.Value = Row(36)
            cbxReceived.Checked = (Row(37) = "Received")
            cbxPayStatus.SelectedItem = Row(38)
            Comments = Row(41)
        Else
            ' The form is reused, so a new item starts with empty fields.
            Cust_ID = 0
            CreditTerm = 0
            Comments = ""
            For Each Field As Control In Controls
                If TypeOf Field Is TextBox Then Field.Text = ""
                If TypeOf Field Is CheckBox Then CType(Field, CheckBox).Checked = False
                If TypeOf Field Is DateTimePicker Then CType(Field, DateTimePicker).Value = Today
            Next
            txtQdoc.Text = "None"
            txtPOdoc.Text = "None"
            txtDOdoc.Text = "None"
            txtINdoc.Text = "None"
            cbxOrderStatus.SelectedIndex = 0
            cbxPayStatus.SelectedIndex = 0
            UpdateDueDate()
        End If
        txtSalesItem.Focus()
    End Sub

    Private Sub btnCustomer_Click(sender As Object, e As EventArgs) Handles btnCustomer.Click
        ' frmListCustomers fills the customer boxes, Cust_ID and CreditTerm.
        frmListCustomers.ShowDialog(Me)
        UpdateDueDate()
    End Sub

    Private Sub dtpINdate_ValueChanged(sender As Object, e As EventArgs) Handles dtpINdate.ValueChanged
        UpdateDueDate()
    End Sub

    ''' <summary>
    ''' Payment is due CreditTerm days after the invoice date.
    ''' </summary>
    Private Sub UpdateDueDate()
        dtpPayDueBy.Value = dtpINdate.Value.Date.AddDays(CreditTerm)
    End Sub

    ''' <summary>
    ''' The Choose buttons btnQdoc, btnPOdoc, btnDOdoc and btnINdoc put the chosen file's path in the
    ''' box of the same name, txtQdoc and so on.
    ''' </summary>
    Private Sub btnDoc_Click(sender As Object, e As EventArgs) Handles btnQdoc.Click, btnPOdoc.Click, btnDOdoc.Click, btnINdoc.Click
        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            Controls("txt" & sender.Name.Substring(3)).Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' frmHistory shows frmReceivablesSummary.Comments and, with its box editable, writes the edited
    ''' text back to Comments on OK.
    ''' </summary>
    Private Sub btnComments_Click(sender As Object, e As EventArgs) Handles btnComments.Click
        frmReceivablesSummary.Comments = Comments
        frmHistory.txtHistory.ReadOnly = False
        frmHistory.ShowDialog(Me)
        ' Read-only again for the summary's Comments button
        frmHistory.txtHistory.ReadOnly = True
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If txtSalesItem.TextLength = 0 Then
            MsgBox("Sales item cannot be empty.")
            txtSalesItem.Focus()
            Exit Sub
        End If

        ' In the order of Columns; no column is left NULL, and a document left empty is "None".
        Dim Values() As Object = {txtSalesItem.Text, txtCust.Text, Cust_ID, txtAddress.Text, txtName1.Text, txtEmail1.Text, txtPhone1.Text, txtName2.Text, txtEmail2.Text, txtPhone2.Text, txtName3.Text, txtEmail3.Text, txtPhone3.Text,
            txtSalesPerson.Text, txtQref.Text, DocPath(txtQdoc), txtQamt.Text, dtpQdate.Value.Date, dtpQexpiry.Value.Date, cbxOrderStatus.Text,
            txtPOref.Text, DocPath(txtPOdoc), dtpPOdate.Value.Date, dtpDeliverBy.Value.Date, If(cbxDelivered.Checked, "Yes", "No"), txtDOref.Text, DocPath(txtDOdoc), dtpDOdate.Value.Date,
            txtINref.Text, DocPath(txtINdoc), txtINamt.Text, dtpINdate.Value.Date, If(cbxInvoiced.Checked, "Yes", "No"),
            txtPayref.Text, txtPayamt.Text, dtpPayDueBy.Value.Date, If(cbxReceived.Checked, "Received", "No"), cbxPayStatus.Text, frmPTMain.CompanyID, CreditTerm, Comments}
        Dim Names As New List(Of String)
        For i = 0 To Columns.Length - 1
            SQL1.AddParam("@p" & i, Values(i))
            Names.Add("@p" & i)
        Next

        If frmReceivablesSummary.AddMode Then
            SQL1.ExecQuery("Insert into Receivables (" & String.Join(", ", Columns) & ") values (" & String.Join(", ", Names) & ")", frmPTMain.PaymentConnectionString)
        Else
            SQL1.AddParam("@ID", frmReceivablesSummary.recordID)
            SQL1.ExecQuery("Update Receivables set " & String.Join(", ", Columns.Zip(Names, Function(c, n) c & " = " & n)) & " where ID = @ID", frmPTMain.PaymentConnectionString)
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Function DocPath(Box As TextBox) As String
        Return If(Box.TextLength = 0, "None", Box.Text)
    End Function

    ' On Pressing "Enter" key control focus moves to next tab ordered field, except in the
    ' multi-lined txtAddress. Shift+Enter moves backwards.
    Private Sub frmReceivableDetails_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter And e.Alt = False And e.Control = False And txtAddress.Focused = False Then
            If TypeOf ActiveControl Is TextBox Or TypeOf ActiveControl Is CheckBox Or TypeOf ActiveControl Is DateTimePicker Then
                Me.ProcessTabKey(Not e.Shift)
            End If
        End If
    End Sub

End Class

''' <summary>
''' Adds a customer to Customers, with the same fields as frmEditCustomer. Cancel and Exit close it
''' without writing anything.
''' </summary>
Public Class frmAddCustomer

    Private SQL1 As New SQLControl

    ''' <summary>
    ''' Holds the last accepted term, so an invalid entry can be put back in txtTerms.
    ''' </summary>
    Private TermsBuffer As Integer

    Private Sub frmAddCustomer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form is reused, so each opening starts with empty fields and a credit term of 0 days.
        For Each Box In Controls.OfType(Of TextBox)()
            Box.Clear()
        Next
        TermsBuffer = 0
        txtTerms.Text = "0"
        txtName.Focus()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If txtName.TextLength = 0 Then
            MsgBox("Customer name cannot be empty.")
            txtName.Focus()
        ElseIf TermsAccepted() Then
            ' In the column order of Customers; no column is left NULL.
            Dim Boxes() As TextBox = {txtName, txtAddress, txtName1, txtEmail1, txtPhone1, txtName2, txtEmail2, txtPhone2, txtName3, txtEmail3, txtPhone3, txtTerms}
            For i = 0 To Boxes.Length - 1
                SQL1.AddParam("@p" & i, Boxes(i).Text)
            Next
            SQL1.ExecQuery("Insert into Customers (Customer_name, Address, Name1, Email1, Phone1, Name2, Email2, Phone2, Name3, Email3, Phone3, Credit_term) " &
                           "values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11)", frmPTMain.PaymentConnectionString)
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub txtTerms_Leave(sender As Object, e As EventArgs) Handles txtTerms.Leave
        TermsAccepted()
    End Sub

    ''' <summary>
    ''' As in frmEditCustomer, a term that is not a whole number is refused and the last accepted
    ''' one is put back for the user to key in a new value.
    ''' </summary>
    Private Function TermsAccepted() As Boolean
        Dim OutValue As Integer
        If Int32.TryParse(txtTerms.Text, OutValue) Then
            TermsBuffer = OutValue
            Return True
        End If
        txtTerms.Text = CStr(TermsBuffer)
        MsgBox("Payment term must be a number from 0 - 99999.")
        txtTerms.Focus()
        txtTerms.SelectAll()
        Return False
    End Function

    ' On Pressing "Enter" key control focus moves to next tab ordered field, except in the
    ' multi-lined txtAddress. Shift+Enter moves backwards.
    Private Sub frmAddCustomer_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter And e.Alt = False And e.Control = False And txtAddress.Focused = False Then
            If TypeOf ActiveControl Is TextBox Or TypeOf ActiveControl Is CheckBox Or TypeOf ActiveControl Is DateTimePicker Then
                Me.ProcessTabKey(Not e.Shift)
            End If
        End If
    End Sub

End Class

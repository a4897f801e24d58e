''' <summary>
''' Lists the Customers table in a grid, sorted by its second column, with every other column
''' hidden, so the user can pick the customer for frmReceivableDetails. Entering a cell caches that
''' row's thirteen columns in form fields. Select, or a double-click on cell content, copies the
''' cached fields into frmReceivableDetails and closes the form. The fields are the only link
''' between those steps, so whichever row was last entered successfully is the one copied. A
''' left-button drag on the form body moves the window.
''' </summary>
Public Class frmListCustomers

    ' ==============================================================================================================================
    ' Form to list all customers on master table.
    ' frmReceivableDetails opens it to pick the customer of a sales item.
    ' ==============================================================================================================================

    ' For form drag
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' Holds the result of the last query. RecordCount and LoadGrid both read from it.
    ''' </summary>
    Dim SQL1 As New SQLControl
    Dim DGV1 As New DGVControl
    ''' <summary>
    ''' These fields are set only in CellEnter and read only in PopulateCustDetails. They keep the
    ''' last successfully entered row until another overwrites them.
    ''' </summary>
    Dim CustID As Integer
    Dim Cust As String
    Dim Address As String
    Dim Name1 As String
    Dim Email1 As String
    Dim Phone1 As String
    Dim Name2 As String
    Dim Email2 As String
    Dim Phone2 As String
    Dim Name3 As String
    Dim Email3 As String
    Dim Phone3 As String
    Dim CreditTerm As Integer

#Region "Actions"

    Private Sub frmListCustomers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadCustomers()


    End Sub

    Private Sub LoadCustomers()
        Dim sqlQuery As String = "Select * from Customers" ' Returns all customers

        ' The connection string is taken from frmPTMain.
        SQL1.ExecQuery(sqlQuery, frmPTMain.PaymentConnectionString)
        ' With no rows the grid is not loaded and Select stays disabled.
        If SQL1.RecordCount > 0 Then
            ' Customers found then load to grid.
            DGV1.LoadGrid(dgvData1, SQL1)
            ' Index 1 is also the column CellEnter shows in Label1 and copies into Cust.
            dgvData1.Sort(dgvData1.Columns(1), System.ComponentModel.ListSortDirection.Ascending) ' Sort grid in ascending/alphabetical order

            ' Hiding columns leaves their values in the grid, so CellEnter can still read all
            ' thirteen by index.
            For fld As Integer = 0 To dgvData1.ColumnCount - 1
                dgvData1.Columns.Item(fld).Visible = False
            Next

            dgvData1.Columns.Item(1).Visible = True

            ' Enable selection button
            btnSelect.Enabled = True
        Else
            btnSelect.Enabled = False
        End If
    End Sub

    Private Sub dgvData1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData1.CellContentClick

    End Sub

    ''' <summary>
    ''' Caches the entered row, credit term included, for Select.
    ''' </summary>
    Private Sub dgvData1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData1.CellEnter

        Try
            Dim tempID As Object
            ' Cell 0 holds the ID. A DBNull ID skips caching, so the previously entered row stays
            ' selected.
            tempID = dgvData1.Rows(e.RowIndex).Cells(0).Value
            If IsDBNull(tempID) Then

            Else
                ' A null text cell becomes an empty string. CInt on a null term throws; the Catch
                ' then shows the empty-list text, and the fields set before it keep their new values.
                CustID = CInt(dgvData1.Rows(e.RowIndex).Cells(0).Value)
                ' Indexes 0 to 12 follow the table's column order because the query uses Select *.
                ' Adding or reordering table columns shifts every field read here.
                Cust = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(1).Value)
                Address = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(2).Value)
                Name1 = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(3).Value)
                Email1 = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(4).Value)
                Phone1 = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(5).Value)
                Name2 = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(6).Value)
                Email2 = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(7).Value)
                Phone2 = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(8).Value)
                Name3 = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(9).Value)
                Email3 = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(10).Value)
                Phone3 = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(11).Value)
                CreditTerm = CInt(dgvData1.Rows(e.RowIndex).Cells(12).Value)
                Label1.Text = Convert.ToString(dgvData1.Rows(e.RowIndex).Cells(1).Value)

            End If
        Catch ex As Exception
            ' Any failure in the block ends here, including a CInt on a non-numeric ID or term.
            Label1.Text = "List of customers is empty"
        End Try

    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        ' The details are copied before Close, while the cached fields still hold the chosen row.
        PopulateCustDetails()
        Close()
    End Sub

    ''' <summary>
    ''' Copies the cached row; if no row was entered, Cust_ID and the term become 0 and the boxes
    ''' become empty.
    ''' </summary>
    Private Sub PopulateCustDetails()
        ' Cust_ID and CreditTerm are set as members of frmReceivableDetails, and the other values
        ' go straight into its text boxes.
        frmReceivableDetails.Cust_ID = CustID
        frmReceivableDetails.txtCust.Text = Cust
        frmReceivableDetails.txtAddress.Text = Address
        frmReceivableDetails.txtName1.Text = Name1
        frmReceivableDetails.txtEmail1.Text = Email1
        frmReceivableDetails.txtPhone1.Text = Phone1
        frmReceivableDetails.txtName2.Text = Name2
        frmReceivableDetails.txtEmail2.Text = Email2
        frmReceivableDetails.txtPhone2.Text = Phone2
        frmReceivableDetails.txtName3.Text = Name3
        frmReceivableDetails.txtEmail3.Text = Email3
        frmReceivableDetails.txtPhone3.Text = Phone3
        frmReceivableDetails.CreditTerm = CreditTerm

    End Sub

    Private Sub dgvData1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData1.CellContentDoubleClick
        ' Acts like Select, copying the last row entered through CellEnter.
        PopulateCustDetails()

        Close()
    End Sub

    Private Sub frmListCustomers_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub frmListCustomers_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        If IsFormBeingDragged = True Then
            Dim temp As Point = Me.Location
            ' Uses the same offset arithmetic as frmHistory: press at Y=8 and move to Y=20, and
            ' the form drops 12 px.
            temp.X += e.X - MouseDownX
            temp.Y += e.Y - MouseDownY
            Me.Location = temp
        End If
    End Sub

    Private Sub frmListCustomers_MouseUp(sender As Object, e As MouseEventArgs) Handles MyBase.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Only a left-button release ends the drag, matching the left-only start in MouseDown.
            IsFormBeingDragged = False
        End If
    End Sub

#End Region

End Class

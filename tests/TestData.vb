''' <summary>
''' Rows put straight into the test's database, with the values the program's own forms store.
''' </summary>
Friend Module TestData

    Function AddCompany(Name As String) As Integer
        Insert("Company", New Dictionary(Of String, Object) From {{"Company_name", Name}})
        Return CInt(Query("Select max(ID) from Company").Rows(0)(0))
    End Function

    ''' <summary>
    ''' Adds a customer; Fields are pairs of column name and value.
    ''' </summary>
    Sub AddCustomer(Name As String, ParamArray Fields() As Object)
        Dim Row As New Dictionary(Of String, Object) From {{"Customer_name", Name}, {"Credit_term", 30}}
        For Each Column In {"Address", "Name1", "Email1", "Phone1", "Name2", "Email2", "Phone2", "Name3", "Email3", "Phone3"}
            Row(Column) = Name & " " & Column
        Next
        Insert("Customers", Row, Fields)
    End Sub

    ''' <summary>
    ''' Adds a sales item of the company as a new item of frmReceivableDetails would be stored;
    ''' Fields are pairs of column name and value that replace those.
    ''' </summary>
    Sub AddItem(CompanyID As Integer, SalesItem As String, ParamArray Fields() As Object)
        Dim Row As New Dictionary(Of String, Object)
        For Each Column As DataColumn In Query("Select * from Receivables").Columns.Cast(Of DataColumn).Skip(1)
            Row(Column.ColumnName) = If(Column.DataType Is GetType(DateTime), CObj(Today), If(Column.DataType Is GetType(String), "", 0))
        Next
        For Each Column In {"Quotation_doc", "PO_doc", "DO_doc", "Invoice_doc"}
            Row(Column) = "None"
        Next
        Row("Sales_item") = SalesItem
        Row("Order_status") = "None"
        Row("Delivered") = "No"
        Row("Invoiced") = "No"
        Row("Payment_received") = "No"
        Row("Payment_Status") = "Pending"
        Row("CompanyID") = CompanyID
        Insert("Receivables", Row, Fields)
    End Sub

    Private Sub Insert(Table As String, Row As Dictionary(Of String, Object), ParamArray Fields() As Object)
        For i = 0 To Fields.Length - 1 Step 2
            Row(CStr(Fields(i))) = Fields(i + 1)
        Next
        Dim SQL1 As New SQLControl
        For Each Column In Row
            SQL1.AddParam("@" & Column.Key, Column.Value)
        Next
        SQL1.ExecQuery("Insert into " & Table & " (" & String.Join(", ", Row.Keys) & ") values (@" & String.Join(", @", Row.Keys) & ")", Main.PaymentConnectionString)
    End Sub
End Module

Imports System.Data.SqlServerCe

''' <summary>
''' Runs SQL on the SQL Server Compact database. The results of the last query stay in SQLDS, which
''' the grids bind to, and SQLDA, the adapter that filled it, writes edits of SQLDS back.
''' </summary>
Public Class SQLControl
    Public SQLDA As SqlCeDataAdapter
    Public SQLDS As New DataSet
    Public RecordCount As Integer

    ' Values for the @names of the next query
    Private Params As New Dictionary(Of String, Object)

    ''' <summary>
    ''' Gives the next query a value for Name (for example "@Name"); ExecQuery uses it once.
    ''' </summary>
    Public Sub AddParam(Name As String, Value As Object)
        Params.Add(Name, Value)
    End Sub

    ''' <summary>
    ''' Runs any statement. A SELECT fills a new SQLDS and RecordCount holds its number of rows;
    ''' other statements leave SQLDS empty and RecordCount at 0.
    ''' </summary>
    Public Sub ExecQuery(Query As String, ConnectionString As String)
        Dim SQLCmd As New SqlCeCommand(Query, New SqlCeConnection(ConnectionString))
        For Each p In Params
            SQLCmd.Parameters.AddWithValue(p.Key, p.Value)
        Next
        Params.Clear()
        SQLDS = New DataSet
        SQLDA = New SqlCeDataAdapter(SQLCmd)
        RecordCount = SQLDA.Fill(SQLDS)
    End Sub

    ''' <summary>
    ''' Writes the edited rows of SQ.SQLDS back through SQ.SQLDA.
    ''' </summary>
    Public Sub UpdateData(SQ As SQLControl)
        SQ.SQLDA.Update(SQ.SQLDS)
    End Sub
End Class

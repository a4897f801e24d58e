' Binds a filled SqlServerCe result set to a DataGridView, aligns cell and header text, escapes
' user text for DataView RowFilter LIKE patterns, and shows only chosen columns by index. LoadGrid
' takes the first table of SQ.SQLDS as the grid's source and gives SQ.SQLDA an update command, so
' edits in the grid can later be written back through that adapter. The column helpers only act on
' columns that already exist. Call them after LoadGrid has bound the data, or the loops find
' nothing to change.
Imports System.Data.SqlServerCe

Public Class DGVControl
#Region "Grid Procedures"
    ''' <summary>
    ''' Does nothing when RecordCount is zero or less. The grid then keeps whatever DataSource it
    ''' had before, so a query with no results leaves the old rows on screen.
    ''' </summary>
    Public Sub LoadGrid(ByRef Grid As DataGridView, ByRef SQ As SQLControl)
        If SQ.RecordCount > 0 Then
            ' Binds to the live DataTable rather than a copy, so cell edits change SQLDS directly
            ' and are what the adapter's update command later sends.
            Grid.DataSource = SQ.SQLDS.Tables(0)
            ' Rows(0) must exist here. This relies on RecordCount matching the rows in Tables(0),
            ' since the guard above is the only check before this index.
            Grid.Rows(0).Selected = True
            ' SqlCeCommandBuilder derives an UPDATE statement from the adapter's SelectCommand.
            ' That needs a single-table select that returns a primary key or unique column, or
            ' GetUpdateCommand throws. A new builder is made on every load, so each load gets an
            ' update command that matches the select used for that load.
            SQ.SQLDA.UpdateCommand = New SqlCeCommandBuilder(SQ.SQLDA).GetUpdateCommand
        End If
    End Sub

    ''' <summary>
    ''' Centers all headers, but sets cells to MiddleLeft only for columns 1 to ColCount - 1. Column
    ''' 0 keeps its own alignment. With ColCount = 4, columns 1, 2 and 3 change. ColCount of 0 or 1
    ''' runs no iterations. A ColCount larger than the grid's column count fails on Grid.Columns(c).
    ''' </summary>
    Public Sub ContentMiddleAligned(ByRef Grid As DataGridView, ColCount As Integer)
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Starts at 1 on purpose, which is why column 0 is never touched.
        For c = 1 To ColCount - 1
            Grid.Columns(c).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Next
    End Sub

    ''' <summary>
    ''' Text for a RowFilter LIKE literal that matches Text as typed: quotes are doubled and [ ] * %
    ''' bracketed, so O'Brien 50% becomes O''Brien 50[%].
    ''' </summary>
    Public Shared Function LikeText(Text As String) As String
        ' Runs in two steps: first each ' is doubled, then each [, ], * or % is wrapped in
        ' brackets ($0 is the whole matched character). Neither step creates a character the other
        ' one targets, and inserted brackets are not rescanned, so each input character is escaped
        ' exactly once. For example, "a]b*" becomes "a[]]b[*]". The caller still supplies the
        ' surrounding quotes and any wildcards, as in "Name LIKE '*" & LikeText(x) & "*'". A
        ' Nothing argument throws on Text.Replace.
        Return System.Text.RegularExpressions.Regex.Replace(Text.Replace("'", "''"), "[\[\]*%]", "[$0]")
    End Function

#Region "Show Grid Columns"

#Region "Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer)"
    ''' <summary>
    ''' Visits every column and makes it visible only if its index equals Col1 or Col2; every other
    ''' column is hidden. On a 5-column grid, Col1 = 0 and Col2 = 3 leave columns 0 and 3 showing
    ''' and hide 1, 2 and 4. An index outside 0 to ColumnCount - 1 simply never matches, so it is
    ''' ignored without an error.
    ''' </summary>
    Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer)
        '----------------------------------------------------------------------------------------------------------------------------------------
        'Rules:
        'Use for showing Two Columns section.
        '----------------------------------------------------------------------------------------------------------------------------------------
        For c = 0 To Grid.ColumnCount - 1
            ' Select Case runs only the first matching case. All the matching cases do the same
            ' thing, so duplicate indexes such as Col1 = Col2 = 2 just show one column.
            Select Case c
                Case Col1
                    Grid.Columns(c).Visible = True
                Case Col2
                    Grid.Columns(c).Visible = True
                Case Else
                    ' Visibility is set on every pass rather than only turned on, so a column
                    ' shown by an earlier call is hidden again unless it is listed this time.
                    Grid.Columns(c).Visible = False
            End Select
        Next
    End Sub
#End Region

#Region "Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer)"
    ''' <summary>
    ''' Same whole-grid rule with three indexes. Negative values never equal a loop index, so
    ''' passing -1 in a slot shows fewer columns.
    ''' </summary>
    Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer)
        '----------------------------------------------------------------------------------------------------------------------------------------
        'Rules:
        'Use for showing Three Columns section.
        '----------------------------------------------------------------------------------------------------------------------------------------
        For c = 0 To Grid.ColumnCount - 1
            ' Compared against c in order Col1, Col2, Col3. The order of the arguments does not
            ' affect the result, only which columns are named.
            Select Case c
                Case Col1
                    Grid.Columns(c).Visible = True
                Case Col2
                    Grid.Columns(c).Visible = True
                Case Col3
                    Grid.Columns(c).Visible = True
                Case Else
                    Grid.Columns(c).Visible = False
            End Select
        Next
    End Sub
#End Region

#Region "Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer, Col4 As Integer)"
    ''' <summary>
    ''' Four-index form. On a grid with no columns the loop runs zero times and nothing changes.
    ''' </summary>
    Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer, Col4 As Integer)
        '----------------------------------------------------------------------------------------------------------------------------------------
        'Rules:
        'Use for showing Four Columns section.
        '----------------------------------------------------------------------------------------------------------------------------------------
        For c = 0 To Grid.ColumnCount - 1
            ' The loop bound is read from Grid.ColumnCount at the start, so every existing column
            ' gets an explicit Visible value.
            Select Case c
                Case Col1
                    Grid.Columns(c).Visible = True
                Case Col2
                    Grid.Columns(c).Visible = True
                Case Col3
                    Grid.Columns(c).Visible = True
                Case Col4
                    Grid.Columns(c).Visible = True
                Case Else
                    Grid.Columns(c).Visible = False
            End Select
        Next
    End Sub
#End Region

#Region "Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer, Col4 As Integer, Col5 As Integer)"
    ''' <summary>
    ''' Five-index form of the same show-listed, hide-the-rest rule.
    ''' </summary>
    Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer, Col4 As Integer, Col5 As Integer)
        '----------------------------------------------------------------------------------------------------------------------------------------
        'Rules:
        'Use for showing Five Columns section.
        '----------------------------------------------------------------------------------------------------------------------------------------
        For c = 0 To Grid.ColumnCount - 1
            Select Case c
                Case Col1
                    Grid.Columns(c).Visible = True
                Case Col2
                    Grid.Columns(c).Visible = True
                Case Col3
                    Grid.Columns(c).Visible = True
                Case Col4
                    Grid.Columns(c).Visible = True
                Case Col5
                    Grid.Columns(c).Visible = True
                ' Any column not named among Col1 to Col5, including generated ones the caller did
                ' not expect, ends up hidden.
                Case Else
                    Grid.Columns(c).Visible = False
            End Select
        Next
    End Sub
#End Region

#Region "Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer, Col4 As Integer, Col5 As Integer, Col6 As Integer)"
    ''' <summary>
    ''' Six-index form. Listing fewer distinct columns than slots is allowed by repeating an index.
    ''' </summary>
    Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer, Col4 As Integer, Col5 As Integer, Col6 As Integer)
        '----------------------------------------------------------------------------------------------------------------------------------------
        'Rules:
        'Use for showing Six Columns section.
        '----------------------------------------------------------------------------------------------------------------------------------------
        For c = 0 To Grid.ColumnCount - 1
            Select Case c
                Case Col1
                    Grid.Columns(c).Visible = True
                Case Col2
                    Grid.Columns(c).Visible = True
                Case Col3
                    Grid.Columns(c).Visible = True
                Case Col4
                    Grid.Columns(c).Visible = True
                Case Col5
                    Grid.Columns(c).Visible = True
                Case Col6
                    Grid.Columns(c).Visible = True
                ' Hides unlisted columns.
                Case Else
                    Grid.Columns(c).Visible = False
            End Select
        Next
    End Sub
#End Region

#Region "Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer, Col4 As Integer, Col5 As Integer, Col6 As Integer, Col7 As Integer)"
    ''' <summary>
    ''' Seven-index form. Results depend only on which indexes appear, not on their order.
    ''' </summary>
    Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer, Col4 As Integer, Col5 As Integer, Col6 As Integer, Col7 As Integer)
        '----------------------------------------------------------------------------------------------------------------------------------------
        'Rules:
        'Use for showing Seven Columns section.
        '----------------------------------------------------------------------------------------------------------------------------------------
        For c = 0 To Grid.ColumnCount - 1
            Select Case c
                Case Col1
                    Grid.Columns(c).Visible = True
                Case Col2
                    Grid.Columns(c).Visible = True
                Case Col3
                    Grid.Columns(c).Visible = True
                Case Col4
                    Grid.Columns(c).Visible = True
                Case Col5
                    Grid.Columns(c).Visible = True
                Case Col6
                    Grid.Columns(c).Visible = True
                Case Col7
                    Grid.Columns(c).Visible = True
                ' Hides unlisted columns.
                Case Else
                    Grid.Columns(c).Visible = False
            End Select
        Next
    End Sub
#End Region

#Region "Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer, Col4 As Integer, Col5 As Integer, Col6 As Integer, Col7 As Integer, Col8 As Integer)"
    ''' <summary>
    ''' Eight-index form of the same rule.
    ''' </summary>
    Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer, Col4 As Integer, Col5 As Integer, Col6 As Integer, Col7 As Integer, Col8 As Integer)
        '----------------------------------------------------------------------------------------------------------------------------------------
        'Rules:
        'Use for showing Eight Columns section.
        '----------------------------------------------------------------------------------------------------------------------------------------
        For c = 0 To Grid.ColumnCount - 1
            Select Case c
                Case Col1
                    Grid.Columns(c).Visible = True
                Case Col2
                    Grid.Columns(c).Visible = True
                Case Col3
                    Grid.Columns(c).Visible = True
                Case Col4
                    Grid.Columns(c).Visible = True
                Case Col5
                    Grid.Columns(c).Visible = True
                Case Col6
                    Grid.Columns(c).Visible = True
                Case Col7
                    Grid.Columns(c).Visible = True
                Case Col8
                    Grid.Columns(c).Visible = True
                ' Hides unlisted columns.
                Case Else
                    Grid.Columns(c).Visible = False
            End Select
        Next
    End Sub
#End Region

#Region "Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer, Col4 As Integer, Col5 As Integer, Col6 As Integer, Col7 As Integer, Col8 As Integer, Col9 As Integer)"
    ''' <summary>
    ''' Nine-index form of the same rule.
    ''' </summary>
    Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer, Col4 As Integer, Col5 As Integer, Col6 As Integer, Col7 As Integer, Col8 As Integer, Col9 As Integer)
        '----------------------------------------------------------------------------------------------------------------------------------------
        'Rules:
        'Use for showing Nine Columns section.
        '----------------------------------------------------------------------------------------------------------------------------------------
        For c = 0 To Grid.ColumnCount - 1
            Select Case c
                Case Col1
                    Grid.Columns(c).Visible = True
                Case Col2
                    Grid.Columns(c).Visible = True
                Case Col3
                    Grid.Columns(c).Visible = True
                Case Col4
                    Grid.Columns(c).Visible = True
                Case Col5
                    Grid.Columns(c).Visible = True
                Case Col6
                    Grid.Columns(c).Visible = True
                Case Col7
                    Grid.Columns(c).Visible = True
                Case Col8
                    Grid.Columns(c).Visible = True
                Case Col9
                    Grid.Columns(c).Visible = True
                ' Hides unlisted columns.
                Case Else
                    Grid.Columns(c).Visible = False
            End Select
        Next
    End Sub
#End Region

#Region "Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer, Col4 As Integer, Col5 As Integer, Col6 As Integer, Col7 As Integer, Col8 As Integer, Col9 As Integer, Col10 As Integer)"
    ''' <summary>
    ''' Ten-index form and the largest one. Showing more than ten columns by index needs another
    ''' call pattern, since each call hides everything it does not name.
    ''' </summary>
    Public Sub GridColumnShow(ByRef Grid As DataGridView, Col1 As Integer, Col2 As Integer, Col3 As Integer, Col4 As Integer, Col5 As Integer, Col6 As Integer, Col7 As Integer, Col8 As Integer, Col9 As Integer, Col10 As Integer)
        '----------------------------------------------------------------------------------------------------------------------------------------
        'Rules:
        'Use for showing Ten Columns section.
        '----------------------------------------------------------------------------------------------------------------------------------------
        For c = 0 To Grid.ColumnCount - 1
            Select Case c
                Case Col1
                    Grid.Columns(c).Visible = True
                Case Col2
                    Grid.Columns(c).Visible = True
                Case Col3
                    Grid.Columns(c).Visible = True
                Case Col4
                    Grid.Columns(c).Visible = True
                Case Col5
                    Grid.Columns(c).Visible = True
                Case Col6
                    Grid.Columns(c).Visible = True
                Case Col7
                    Grid.Columns(c).Visible = True
                Case Col8
                    Grid.Columns(c).Visible = True
                Case Col9
                    Grid.Columns(c).Visible = True
                Case Col10
                    Grid.Columns(c).Visible = True
                ' Hides unlisted columns, as in every overload.
                Case Else
                    Grid.Columns(c).Visible = False
            End Select
        Next
    End Sub
#End Region

#End Region

#End Region

End Class

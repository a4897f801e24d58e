''' <summary>
''' Checks DGVControl's two grid helpers on a plain six-column DataGridView, with no form or
''' database.
''' </summary>
Public Class DGVControlTests

    <Fact>
    Sub GridColumnShowShowsJustTheListedColumnsAndContentMiddleAlignedAlignsColumnsFromOne()
        Dim Grid As New DataGridView
        For c = 0 To 5
            Grid.Columns.Add("Column" & c, "Column" & c)
        Next
        Dim DGV As New DGVControl

        ' Only columns 0 and 3 become visible.
        DGV.GridColumnShow(Grid, 0, 3)
        Assert.Equal({True, False, False, True, False, False}, Grid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Visible))
        ' A later call hides what an earlier one showed
        DGV.GridColumnShow(Grid, 1, 2, 5)
        ' Columns 0 and 3 are hidden again, so each call sets the visibility of every column.
        Assert.Equal({False, True, True, False, False, True}, Grid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Visible))

        ' With 4, the headers are centred, columns 1 to 3 become MiddleLeft, and columns 0, 4 and
        ' 5 stay NotSet. The range therefore starts at 1 and stops before the given index.
        DGV.ContentMiddleAligned(Grid, 4)
        Assert.Equal(DataGridViewContentAlignment.MiddleCenter, Grid.ColumnHeadersDefaultCellStyle.Alignment)
        Assert.Equal({DataGridViewContentAlignment.NotSet, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.NotSet, DataGridViewContentAlignment.NotSet},
                     Grid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.DefaultCellStyle.Alignment).ToArray())
    End Sub
End Class

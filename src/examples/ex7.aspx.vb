' Example 7: a summary row for each phase spans the tasks under it.
Partial Class Example7
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The second argument counts the weeks before the bar, so a phase spans its tasks: Phase 1
        ' at 0 for 4 covers Plan (0 for 1) and Build (1 for 3), which ends with week 4.
        AddRow("Phase 1", 0, 4, System.Drawing.Color.Black)
        AddRow("  Plan", 0, 1, System.Drawing.Color.SteelBlue)
        AddRow("  Build", 1, 3, System.Drawing.Color.SteelBlue)
        AddRow("Phase 2", 4, 2, System.Drawing.Color.Black)
        AddRow("  Test", 4, 2, System.Drawing.Color.SteelBlue)
    End Sub

    Private Sub AddRow(ByVal name As String, ByVal before As Integer, ByVal weeks As Integer, ByVal colour As System.Drawing.Color)
        Dim row As New TableRow
        row.Cells.Add(New TableCell With {.Text = name})
        ' The filler is added only when weeks come before the bar, which leaves the rows that
        ' start at 0 with the bar right after the name.
        If before > 0 Then row.Cells.Add(New TableCell With {.ColumnSpan = before})
        row.Cells.Add(New TableCell With {.ColumnSpan = weeks, .BackColor = colour})
        GanttTable.Rows.Add(row)
    End Sub
End Class

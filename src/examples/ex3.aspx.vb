' Example 3: tasks and milestones; a milestone has no length and shows as a diamond in its week.
Partial Class Example3
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' name, first week, weeks (0 for a milestone)
        Dim tasks(,) As Object = {{"Design", 1, 2}, {"Review", 3, 0}, {"Build", 3, 3}, {"Launch", 6, 0}}
        For i As Integer = 0 To tasks.GetUpperBound(0)
            Dim row As New TableRow
            row.Cells.Add(New TableCell With {.Text = tasks(i, 0)})
            For week As Integer = 1 To 6
                Dim cell As New TableCell
                If tasks(i, 2) = 0 AndAlso week = tasks(i, 1) Then
                    cell.Text = "&#9670;"
                ElseIf week >= tasks(i, 1) AndAlso week < tasks(i, 1) + tasks(i, 2) Then
                    cell.BackColor = System.Drawing.Color.SteelBlue
                End If
                row.Cells.Add(cell)
            Next
            GanttTable.Rows.Add(row)
        Next
    End Sub
End Class

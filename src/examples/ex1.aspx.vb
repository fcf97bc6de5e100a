' Example 1: a bar for each task of a small project, on a scale of six weeks.
Partial Class Example1
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' name, first week, weeks
        Dim tasks(,) As Object = {{"Plan", 1, 2}, {"Build", 3, 3}, {"Test", 6, 1}}
        For i As Integer = 0 To tasks.GetUpperBound(0)
            Dim row As New TableRow
            row.Cells.Add(New TableCell With {.Text = tasks(i, 0)})
            For week As Integer = 1 To 6
                Dim cell As New TableCell
                If week >= tasks(i, 1) AndAlso week < tasks(i, 1) + tasks(i, 2) Then cell.BackColor = System.Drawing.Color.SteelBlue
                row.Cells.Add(cell)
            Next
            GanttTable.Rows.Add(row)
        Next
    End Sub
End Class

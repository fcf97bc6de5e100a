' Example 4: each bar shows how much of its task is done.
Partial Class Example4
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' name, first week, weeks, percent done
        Dim tasks(,) As Object = {{"Survey", 1, 2, 100}, {"Draft", 3, 2, 50}, {"Publish", 5, 1, 0}}
        For i As Integer = 0 To tasks.GetUpperBound(0)
            Dim row As New TableRow
            row.Cells.Add(New TableCell With {.Text = tasks(i, 0)})
            If tasks(i, 1) > 1 Then row.Cells.Add(New TableCell With {.ColumnSpan = tasks(i, 1) - 1})
            row.Cells.Add(New TableCell With {.ColumnSpan = tasks(i, 2), .Text = tasks(i, 3) & "%", .BackColor = System.Drawing.Color.Khaki})
            GanttTable.Rows.Add(row)
        Next
    End Sub
End Class

' Example 8: a year on a scale of months, headed by the months' names.
Partial Class Example8
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim header As New TableRow
        header.Cells.Add(New TableHeaderCell With {.Text = "Task"})
        For month As Integer = 1 To 12
            ' MonthName with True gives the abbreviated name of the month in the current culture,
            ' one header cell per month column.
            header.Cells.Add(New TableHeaderCell With {.Text = MonthName(month, True)})
        Next
        GanttTable.Rows.Add(header)
        ' name, first month, last month
        Dim tasks(,) As Object = {{"Research", 1, 3}, {"Develop", 4, 9}, {"Release", 10, 12}}
        For i As Integer = 0 To tasks.GetUpperBound(0)
            Dim row As New TableRow
            row.Cells.Add(New TableCell With {.Text = tasks(i, 0)})
            ' The filler spans the months before the first month, so Develop (4) gets a span of 3,
            ' and Research (1) gets none.
            If tasks(i, 1) > 1 Then row.Cells.Add(New TableCell With {.ColumnSpan = tasks(i, 1) - 1})
            ' The last month is inclusive, so the span is last − first + 1: Develop 4 to 9 covers
            ' 6 months, and Release 10 to 12 covers 3.
            row.Cells.Add(New TableCell With {.ColumnSpan = tasks(i, 2) - tasks(i, 1) + 1, .BackColor = System.Drawing.Color.MediumPurple})
            GanttTable.Rows.Add(row)
        Next
    End Sub
End Class

' Example 6: each task starts when the one before it ends, so only the lengths are given.
Partial Class Example6
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim names() As String = {"Dig", "Pour", "Frame", "Roof"}
        Dim weeks() As Integer = {2, 1, 3, 1}
        Dim start As Integer = 0
        For i As Integer = 0 To names.Length - 1
            Dim row As New TableRow
            row.Cells.Add(New TableCell With {.Text = names(i)})
            If start > 0 Then row.Cells.Add(New TableCell With {.ColumnSpan = start})
            row.Cells.Add(New TableCell With {.ColumnSpan = weeks(i), .BackColor = System.Drawing.Color.IndianRed})
            GanttTable.Rows.Add(row)
            start += weeks(i)
        Next
    End Sub
End Class

' Example 5: bars coloured by the person who does the task.
Partial Class Example5
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim colours As New Dictionary(Of String, System.Drawing.Color)
        colours.Add("Ann", System.Drawing.Color.SteelBlue)
        colours.Add("Bob", System.Drawing.Color.Orange)
        ' name, person, first week, weeks
        Dim tasks(,) As Object = {{"Spec", "Ann", 1, 1}, {"Code", "Bob", 2, 3}, {"Docs", "Ann", 3, 2}}
        For i As Integer = 0 To tasks.GetUpperBound(0)
            Dim row As New TableRow
            ' The label carries the person in brackets, as in "Code (Bob)".
            row.Cells.Add(New TableCell With {.Text = tasks(i, 0) & " (" & tasks(i, 1) & ")"})
            ' The first week is one-based here, so the filler spans the weeks before it: Code
            ' starts in week 2 and gets a filler of 1.
            If tasks(i, 2) > 1 Then row.Cells.Add(New TableCell With {.ColumnSpan = tasks(i, 2) - 1})
            ' The colour is looked up by the person's name, so every person in tasks needs an
            ' entry in colours, or the Dictionary lookup throws KeyNotFoundException.
            row.Cells.Add(New TableCell With {.ColumnSpan = tasks(i, 3), .BackColor = colours(tasks(i, 1))})
            GanttTable.Rows.Add(row)
        Next
    End Sub
End Class

' Example 2: an office move over the days of one week, with the days named in a header row.
Partial Class Example2
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim days() As String = {"Mon", "Tue", "Wed", "Thu", "Fri"}
        Dim header As New TableRow
        header.Cells.Add(New TableHeaderCell With {.Text = "Task"})
        For Each day As String In days
            header.Cells.Add(New TableHeaderCell With {.Text = day})
        Next
        GanttTable.Rows.Add(header)
        ' AddTask takes a zero-based first day, so Pack starts on Mon at 0, Move on Wed at 2, and
        ' Unpack on Thu at 3, where its 2 days run to Fri.
        AddTask("Pack", 0, 2)
        AddTask("Move", 2, 1)
        AddTask("Unpack", 3, 2)
    End Sub

    Private Sub AddTask(ByVal name As String, ByVal firstDay As Integer, ByVal days As Integer)
        Dim row As New TableRow
        row.Cells.Add(New TableCell With {.Text = name})
        ' A blank cell spanning the days before the task pushes the bar under its first day, so
        ' Move (2) gets a two-day filler under Mon and Tue. At 0 no filler is added, and the bar
        ' sits right after the name.
        If firstDay > 0 Then row.Cells.Add(New TableCell With {.ColumnSpan = firstDay})
        row.Cells.Add(New TableCell With {.ColumnSpan = days, .BackColor = System.Drawing.Color.SeaGreen})
        GanttTable.Rows.Add(row)
    End Sub
End Class

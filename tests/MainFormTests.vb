' The forms share one display, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainFormTests

    ' Runs the program as it starts, through My.MyApplication, and hands its main form to check
    ' once it shows; Run returns when the program ends. A failed check closes the form and is
    ' raised here.
    Friend Shared Sub RunProgram(check As Action(Of IXRORIO.MainForm))
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   Dim form = Application.OpenForms.OfType(Of IXRORIO.MainForm).Single()
                                   Try
                                       check(form)
                                   Catch ex As Exception
                                       failure = ex
                                       form.Close()
                                   End Try
                               End Sub
        timer.Start()
        Call New Global.IXRORIO.My.MyApplication().Run({})
        If failure IsNot Nothing Then Throw failure
    End Sub

    <Fact>
    Public Sub StartShowsToolbarTabsAndExamplesAndExitEndsIt()
        Dim form As IXRORIO.MainForm = Nothing
        Dim toolbar As String() = Nothing, tabs As String() = Nothing, examples As String() = Nothing
        RunProgram(Sub(f)
                       form = f
                       toolbar = f.ToolStrip.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray()
                       tabs = f.Tabs.TabPages.Cast(Of TabPage).Select(Function(t) t.Text).ToArray()
                       examples = f.tsbExamples.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray()
                       f.tsbExit.PerformClick()
                   End Sub)
        Assert.Equal("IXRORIO WebGantt.NET", form.Text)
        Assert.Equal({"Copy DLL...", "Examples", "Help", "Exit"}, toolbar)
        Assert.Equal({"Code", "Chart", "Description"}, tabs)
        Assert.Equal(Enumerable.Range(1, 8).Select(Function(n) "Example " & n), examples)
        Assert.True(form.IsDisposed)
    End Sub

End Class

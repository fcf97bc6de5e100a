' The forms share one display, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests start the whole program through its startup code and check the main form while its
''' message loop runs, using timers to act from inside that loop.
''' </summary>
Public Class MainFormTests

    ' Runs the program as it starts, through My.MyApplication, and hands its main form to check
    ' once it shows; Run returns when the program ends. A failed check closes the form and is
    ' raised here.
    Private Shared Sub RunProgram(check As Action(Of IXRORIO.MainForm))
        ' The check runs inside the message loop, so its exception is kept here and rethrown once
        ' Run returns.
        Dim failure As Exception = Nothing
        ' The Windows Forms timer ticks on the UI thread only once Run pumps messages, so the
        ' check sees the main form already open.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' The timer is stopped first so that the check runs once, even
                                   ' if it pumps messages itself by showing a dialog.
                                   timer.Stop()
                                   Dim form = Application.OpenForms.OfType(Of IXRORIO.MainForm).Single()
                                   Try
                                       check(form)
                                   Catch ex As Exception
                                       failure = ex
                                       ' Closing the main form ends Run; without it, a failed
                                       ' check would leave the test waiting forever.
                                       form.Close()
                                   End Try
                               End Sub
        timer.Start()
        ' Run starts with no arguments and blocks until the program ends.
        Call New Global.IXRORIO.My.MyApplication().Run({})
        If failure IsNot Nothing Then Throw failure
    End Sub

    <Fact>
    Public Sub StartShowsToolbarTabsAndExamplesAndExitEndsIt()
        Dim form As IXRORIO.MainForm = Nothing
        Dim toolbar As String() = Nothing, tabs As String() = Nothing, examples As String() = Nothing
        RunProgram(Sub(f)
                       form = f
                       ' The texts are read while the form is alive and asserted after Run
                       ' returns, so these assertions need no form close on failure.
                       toolbar = f.ToolStrip.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray()
                       tabs = f.Tabs.TabPages.Cast(Of TabPage).Select(Function(t) t.Text).ToArray()
                       examples = f.tsbExamples.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray()
                       ' Exit must end the program, or Run never returns.
                       f.tsbExit.PerformClick()
                   End Sub)
        Assert.Equal("IXRORIO WebGantt.NET", form.Text)
        Assert.Equal({"Copy DLL...", "Examples", "Help", "Exit"}, toolbar)
        Assert.Equal({"Code", "Chart", "Description"}, tabs)
        ' The expected items are the names "Example 1" to "Example 8", in that order.
        Assert.Equal(Enumerable.Range(1, 8).Select(Function(n) "Example " & n), examples)
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExamplesFillCodeAndDescriptionAndMoveTheCheck()
        ' The program looks for the examples beside itself; a test run starts from the test host.
        Dim shipped = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "examples")
        ' Application.StartupPath is the test host's folder, which is where the program looks, so
        ' the files are copied there from the set beside the test assembly.
        Dim folder = IO.Path.Combine(Application.StartupPath, "examples")
        IO.Directory.CreateDirectory(folder)
        ' Only examples 2 and 5 are copied, which leaves example 7 without files.
        For Each name In {"ex2.aspx.vb", "desc2.txt", "ex5.aspx.vb", "desc5.txt"}
            IO.File.Copy(IO.Path.Combine(shipped, name), IO.Path.Combine(folder, name), True)
        Next
        Try
            RunProgram(Sub(f)
                           Dim items = f.tsbExamples.DropDownItems.Cast(Of ToolStripMenuItem).ToArray()
                           For Each n In {2, 5}
                               ' The items are zero-based, so Example n is items(n − 1).
                               items(n - 1).PerformClick()
                               Assert.Equal(IO.File.ReadAllText(IO.Path.Combine(shipped, "ex" & n & ".aspx.vb")), f.rtfCode.Text)
                               Assert.Equal(IO.File.ReadAllText(IO.Path.Combine(shipped, "desc" & n & ".txt")), f.txtDesc.Text)
                               ' Exactly one item is checked: the one just clicked.
                               Assert.Equal({n}, Enumerable.Range(1, 8).Where(Function(i) items(i - 1).Checked))
                               ' The files are closed once read: nothing holds them open.
                               For Each name In {"ex" & n & ".aspx.vb", "desc" & n & ".txt"}
                                   ' Opening with FileShare.None fails if any handle on the file
                                   ' is still open.
                                   IO.File.Open(IO.Path.Combine(folder, name), IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None).Dispose()
                               Next
                           Next
                           ' Example 7's files are not there: its tabs stay empty.
                           items(6).PerformClick()
                           ' An empty concatenation means both tabs are empty.
                           Assert.Equal("", f.rtfCode.Text & f.txtDesc.Text)
                           Assert.Equal({7}, Enumerable.Range(1, 8).Where(Function(i) items(i - 1).Checked))
                           f.Close()
                       End Sub)
        Finally
            ' The folder is removed even when an assertion fails, so the next run starts from the
            ' shipped files again.
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

    ' Answers the next dialog that the program shows over its main form, from a timer, since
    ' the dialog holds the program until it closes.
    Private Shared Sub Answer(act As Action(Of Form))
        ' The dialog blocks the click that opened it, but it pumps messages, so this timer still
        ' ticks every 200 ms until a dialog appears.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   ' The dialog sought is the first form that is both visible and
                                   ' modal; the main form is neither modal nor matched.
                                   Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(d) d.Visible AndAlso d.Modal)
                                   If dialog IsNot Nothing Then
                                       ' The timer stops before acting, so each Answer handles one
                                       ' dialog only.
                                       timer.Stop()
                                       act(dialog)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    <Fact>
    Public Sub CopyDllCopiesOnceThenReportsAndCancelCopiesNothing()
        ' A stub DLL ships beside the test assembly and is placed where the program copies from.
        Dim stub = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebGantt.dll")
        Dim source = IO.Path.Combine(Application.StartupPath, "WebGantt.dll")
        ' A random name under the temp folder gives each run an empty target of its own.
        Dim target = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.File.Copy(stub, source, True)
        IO.Directory.CreateDirectory(target)
        Try
            RunProgram(Sub(f)
                           f.FolderDialog.SelectedPath = target
                           ' The answer is set up before the click, since the click does not
                           ' return until the dialog closes.
                           Answer(Sub(d) d.CancelButton.PerformClick())
                           f.tsbCopy.PerformClick()
                           Assert.Empty(IO.Directory.GetFiles(target))

                           Answer(Sub(d) d.AcceptButton.PerformClick())
                           f.tsbCopy.PerformClick()
                           Dim copied = IO.Path.Combine(target, "WebGantt.dll")
                           ' The copy must match the stub byte for byte.
                           Assert.Equal(IO.File.ReadAllBytes(stub), IO.File.ReadAllBytes(copied))

                           ' The second copy finds the file there, says so and leaves it.
                           IO.File.WriteAllText(copied, "first copy")
                           Dim caption As String = Nothing
                           Answer(Sub(d)
                                      ' The inner Answer starts before the folder dialog is
                                      ' accepted, so it is already polling when the message box
                                      ' appears.
                                      Answer(Sub(m)
                                                 caption = m.Text
                                                 m.Close()
                                             End Sub)
                                      d.AcceptButton.PerformClick()
                                  End Sub)
                           f.tsbCopy.PerformClick()
                           ' The message box carries the caption "Copy DLL", and the marker proves
                           ' the file was left as it was.
                           Assert.Equal("Copy DLL", caption)
                           Assert.Equal("first copy", IO.File.ReadAllText(copied))
                           f.Close()
                       End Sub)
        Finally
            IO.File.Delete(source)
            IO.Directory.Delete(target, True)
        End Try
    End Sub

    <Fact>
    Public Sub HelpStartsTheHelpFileBesideTheProgram()
        Dim help = IO.Path.Combine(Application.StartupPath, "WebGanttNET.chm")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebGanttNET.chm"), help, True)
        Try
            RunProgram(Sub(f)
                           ' The test passes when clicking Help raises no exception while the help
                           ' file is present.
                           f.tsbHelp.PerformClick()
                           f.Close()
                       End Sub)
        Finally
            IO.File.Delete(help)
        End Try
    End Sub

End Class

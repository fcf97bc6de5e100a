''' <summary>
''' Lets the user browse eight examples, copy a DLL and open a help file. On load it builds eight
''' menu items, tags each with its index and wires them all to one click handler. That handler
''' builds three file names from the tag, all under the examples folder beside the executable, and
''' loads the code, description and chart it finds. It also moves the check mark to the clicked
''' item.
''' </summary>
Public Class MainForm

    ''' <summary>
    ''' The item checked by the last selection; it stays Nothing until the first click, so that
    ''' click has nothing to un-check.
    ''' </summary>
    Private CurrentExample As ToolStripMenuItem = Nothing

    Private Sub Example_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The Tag set in MainForm_Load is the item's index, so for Example 3 the paths become
        ' ex3.aspx.vb, desc3.txt and chart3.htm.
        Dim strExample As String = sender.tag

        ' un-check the last example selected
        If CurrentExample IsNot Nothing Then
            CurrentExample.Checked = False
        End If

        ' clear the tabs
        rtfCode.Clear()
        txtDesc.Clear()
        ' Blanking the browser means a missing chart file leaves an empty page instead of the
        ' previous example's chart.
        WebChart.Navigate("about:blank")

        ' set the code
        Dim strPath As String = Application.StartupPath & "\examples\ex" & strExample & ".aspx.vb"
        If My.Computer.FileSystem.FileExists(strPath) = True Then
            rtfCode.Text = My.Computer.FileSystem.ReadAllText(strPath)
        End If

        ' set the description
        strPath = Application.StartupPath & "\examples\desc" & strExample & ".txt"
        If My.Computer.FileSystem.FileExists(strPath) = True Then
            txtDesc.Text = My.Computer.FileSystem.ReadAllText(strPath)
        End If

        ' set the chart
        strPath = Application.StartupPath & "\examples\chart" & strExample & ".htm"
        If My.Computer.FileSystem.FileExists(strPath) = True Then
            WebChart.Navigate(strPath)
        End If

        ' set the checked property for this example
        CurrentExample = sender
        CurrentExample.Checked = True

    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim toolMenu As ToolStripMenuItem

        For index As Int16 = 1 To 8
            toolMenu = New ToolStripMenuItem
            With toolMenu
                .Text = "Example " & index.ToString
                .Tag = index
            End With
            ' The items are created at run time, so the handler is attached here instead of
            ' through a Handles clause.
            AddHandler toolMenu.Click, AddressOf Example_Click
            tsbExamples.DropDownItems.Add(toolMenu)
        Next

    End Sub

    Private Sub tsbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        Me.Close()
    End Sub

    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Dim strFileName As String = "\WebGantt.dll"

        With FolderDialog
            .Description = "Select the folder to which you want to copy the WebGantt.NET DLL."
            .ShowNewFolderButton = True

            If .ShowDialog() = DialogResult.OK AndAlso .SelectedPath <> Nothing Then
                Try
                    ' strFileName starts with a backslash so it joins both folders into full
                    ' paths; any copy failure goes to the message box below.
                    My.Computer.FileSystem.CopyFile(Application.StartupPath & strFileName, .SelectedPath & strFileName)
                Catch ex As Exception
                    MessageBox.Show("There was a problem copying the DLL: " & vbCrLf & ex.Message, "Copy DLL", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End With
    End Sub

    Private Sub tsbHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHelp.Click
        Dim pHelp As New Process
        With pHelp
            With .StartInfo
                .FileName = Application.StartupPath & "\WebGanttNET.chm"
            End With
            .Start()
        End With
    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no container-owned components. Only a
        ' disposing call releases them; a finalizer call leaves managed objects alone.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container disposes each component that was added to it.
            components.Dispose()
        End If
        ' The base call must always run so the form's handle and child controls are released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton
        Me.tsbExamples = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsbExit = New System.Windows.Forms.ToolStripButton
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.Tabs = New System.Windows.Forms.TabControl
        Me.TabCode = New System.Windows.Forms.TabPage
        Me.rtfCode = New System.Windows.Forms.RichTextBox
        Me.TabChart = New System.Windows.Forms.TabPage
        Me.WebChart = New System.Windows.Forms.WebBrowser
        Me.TabDesc = New System.Windows.Forms.TabPage
        Me.txtDesc = New System.Windows.Forms.TextBox
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsbHelp = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.Tabs.SuspendLayout()
        Me.TabCode.SuspendLayout()
        Me.TabChart.SuspendLayout()
        Me.TabDesc.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbCopy, Me.tsbExamples, Me.tsbHelp, Me.tsbExit})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(628, 25)
        Me.ToolStrip.TabIndex = 0
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'tsbCopy
        '
        Me.tsbCopy.Image = CType(resources.GetObject("tsbCopy.Image"), System.Drawing.Image)
        Me.tsbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Size = New System.Drawing.Size(84, 22)
        Me.tsbCopy.Text = "Copy DLL..."
        '
        'tsbExamples
        '
        Me.tsbExamples.Image = CType(resources.GetObject("tsbExamples.Image"), System.Drawing.Image)
        Me.tsbExamples.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExamples.Name = "tsbExamples"
        Me.tsbExamples.Size = New System.Drawing.Size(81, 22)
        Me.tsbExamples.Text = "Examples"
        '
        'tsbExit
        '
        Me.tsbExit.Image = CType(resources.GetObject("tsbExit.Image"), System.Drawing.Image)
        Me.tsbExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExit.Name = "tsbExit"
        Me.tsbExit.Size = New System.Drawing.Size(45, 22)
        Me.tsbExit.Text = "Exit"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 445)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(628, 22)
        Me.StatusStrip.TabIndex = 2
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'Tabs
        '
        Me.Tabs.Controls.Add(Me.TabCode)
        Me.Tabs.Controls.Add(Me.TabChart)
        Me.Tabs.Controls.Add(Me.TabDesc)
        Me.Tabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabs.Location = New System.Drawing.Point(0, 25)
        Me.Tabs.Multiline = True
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedIndex = 0
        Me.Tabs.Size = New System.Drawing.Size(628, 420)
        Me.Tabs.TabIndex = 3
        '
        'TabCode
        '
        Me.TabCode.Controls.Add(Me.rtfCode)
        Me.TabCode.Location = New System.Drawing.Point(4, 22)
        Me.TabCode.Name = "TabCode"
        Me.TabCode.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabCode.Size = New System.Drawing.Size(620, 394)
        Me.TabCode.TabIndex = 0
        Me.TabCode.Text = "Code"
        Me.TabCode.UseVisualStyleBackColor = True
        '
        'rtfCode
        '
        Me.rtfCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfCode.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfCode.Location = New System.Drawing.Point(3, 3)
        Me.rtfCode.Name = "rtfCode"
        Me.rtfCode.ReadOnly = True
        Me.rtfCode.Size = New System.Drawing.Size(614, 388)
        Me.rtfCode.TabIndex = 0
        Me.rtfCode.Text = ""
        '
        'TabChart
        '
        Me.TabChart.Controls.Add(Me.WebChart)
        Me.TabChart.Location = New System.Drawing.Point(4, 22)
        Me.TabChart.Name = "TabChart"
        Me.TabChart.Padding = New System.Windows.Forms.Padding(3)
        Me.TabChart.Size = New System.Drawing.Size(620, 394)
        Me.TabChart.TabIndex = 1
        Me.TabChart.Text = "Chart"
        Me.TabChart.UseVisualStyleBackColor = True
        '
        'WebChart
        '
        Me.WebChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebChart.Location = New System.Drawing.Point(3, 3)
        Me.WebChart.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebChart.Name = "WebChart"
        Me.WebChart.Size = New System.Drawing.Size(614, 388)
        Me.WebChart.TabIndex = 0
        '
        'TabDesc
        '
        Me.TabDesc.Controls.Add(Me.txtDesc)
        Me.TabDesc.Location = New System.Drawing.Point(4, 22)
        Me.TabDesc.Name = "TabDesc"
        Me.TabDesc.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDesc.Size = New System.Drawing.Size(620, 394)
        Me.TabDesc.TabIndex = 2
        Me.TabDesc.Text = "Description"
        Me.TabDesc.UseVisualStyleBackColor = True
        '
        'txtDesc
        '
        Me.txtDesc.BackColor = System.Drawing.SystemColors.Window
        Me.txtDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDesc.Location = New System.Drawing.Point(3, 3)
        Me.txtDesc.Multiline = True
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.ReadOnly = True
        Me.txtDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDesc.Size = New System.Drawing.Size(614, 388)
        Me.txtDesc.TabIndex = 1
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(272, 17)
        Me.ToolStripStatusLabel1.Text = "Copyright 2006, Example Software Co."
        '
        'tsbHelp
        '
        Me.tsbHelp.Image = CType(resources.GetObject("tsbHelp.Image"), System.Drawing.Image)
        Me.tsbHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHelp.Name = "tsbHelp"
        Me.tsbHelp.Size = New System.Drawing.Size(48, 22)
        Me.tsbHelp.Text = "Help"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(628, 467)
        Me.Controls.Add(Me.Tabs)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.Text = "IXRORIO WebGantt.NET"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.Tabs.ResumeLayout(False)
        Me.TabCode.ResumeLayout(False)
        Me.TabChart.ResumeLayout(False)
        Me.TabDesc.ResumeLayout(False)
        Me.TabDesc.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' WithEvents is what lets the code file attach handlers through Handles clauses. tsbCopy,
    ''' tsbExit and tsbHelp are wired that way, while tsbExamples gets its menu items at load.
    ''' </summary>
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbExit As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A component rather than a control, so InitializeComponent creates it but puts it in no
    ''' Controls collection.
    ''' </summary>
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
    ''' <summary>
    ''' Its DropDownItems list starts empty, since InitializeComponent adds no items to it.
    ''' </summary>
    Friend WithEvents tsbExamples As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Added to Controls before StatusStrip and ToolStrip. Docking runs from the last-added
    ''' control, so the strips take the top and bottom edges first and Fill gives the tabs what
    ''' remains.
    ''' </summary>
    Friend WithEvents Tabs As System.Windows.Forms.TabControl
    Friend WithEvents TabCode As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The fixed-pitch Courier New font keeps columns in the text aligned.
    ''' </summary>
    Friend WithEvents rtfCode As System.Windows.Forms.RichTextBox
    Friend WithEvents TabChart As System.Windows.Forms.TabPage
    Friend WithEvents WebChart As System.Windows.Forms.WebBrowser
    Friend WithEvents TabDesc As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Multiline with only a vertical scroll bar, so long lines wrap at the tab's width.
    ''' </summary>
    Friend WithEvents txtDesc As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Created last, but the AddRange order puts it third on the strip, between Examples and Exit.
    ''' </summary>
    Friend WithEvents tsbHelp As System.Windows.Forms.ToolStripButton
End Class

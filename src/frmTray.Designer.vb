<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTray
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTray))
        Me.ntiTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmsTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuShow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAddTask = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSep = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.tmrTasks = New System.Windows.Forms.Timer(Me.components)
        Me.cmsTray.SuspendLayout()
        Me.SuspendLayout()
        '
        'ntiTray
        '
        Me.ntiTray.ContextMenuStrip = Me.cmsTray
        Me.ntiTray.Text = "FastShoutDownTimer"
        Me.ntiTray.Visible = True
        '
        'cmsTray
        '
        Me.cmsTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuShow, Me.mnuAddTask, Me.mnuSettings, Me.mnuSep, Me.mnuExit})
        Me.cmsTray.Name = "cmsTray"
        Me.cmsTray.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsTray.Size = New System.Drawing.Size(192, 98)
        '
        'mnuShow
        '
        Me.mnuShow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuShow.Image = My.Resources.Resources.Arrow
        Me.mnuShow.Name = "mnuShow"
        Me.mnuShow.Size = New System.Drawing.Size(191, 22)
        Me.mnuShow.Text = "Göster ( Çift Tıkla )"
        '
        'mnuAddTask
        '
        Me.mnuAddTask.Image = My.Resources.Resources.Arrow
        Me.mnuAddTask.Name = "mnuAddTask"
        Me.mnuAddTask.Size = New System.Drawing.Size(191, 22)
        Me.mnuAddTask.Text = "Görev Ekle"
        '
        'mnuSettings
        '
        Me.mnuSettings.Image = My.Resources.Resources.Arrow
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.Size = New System.Drawing.Size(191, 22)
        Me.mnuSettings.Text = "Ayarlar"
        '
        'mnuSep
        '
        Me.mnuSep.Name = "mnuSep"
        Me.mnuSep.Size = New System.Drawing.Size(188, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(191, 22)
        Me.mnuExit.Text = "Çıkış"
        '
        'tmrTasks
        '
        Me.tmrTasks.Interval = 60000
        '
        'frmTray
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(197, 61)
        Me.ControlBox = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTray"
        Me.Opacity = 0
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmTray"
        Me.cmsTray.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ntiTray As System.Windows.Forms.NotifyIcon
    Friend WithEvents tmrTasks As System.Windows.Forms.Timer
    Friend WithEvents cmsTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAddTask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSep As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetTraceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EMIPreTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsRemoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingEMailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LimitLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PeakTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutomaticToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SettingToolStripMenuItem, Me.PeakTableToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1278, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetTraceToolStripMenuItem, Me.EMIPreTestToolStripMenuItem, Me.RemoteToolStripMenuItem, Me.SaveAsRemoteToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'GetTraceToolStripMenuItem
        '
        Me.GetTraceToolStripMenuItem.Name = "GetTraceToolStripMenuItem"
        Me.GetTraceToolStripMenuItem.Text = "&Get Trace"
        '
        'EMIPreTestToolStripMenuItem
        '
        Me.EMIPreTestToolStripMenuItem.Name = "EMIPreTestToolStripMenuItem"
        Me.EMIPreTestToolStripMenuItem.Text = "&EMI Pre-test"
        '
        'RemoteToolStripMenuItem
        '
        Me.RemoteToolStripMenuItem.Name = "RemoteToolStripMenuItem"
        Me.RemoteToolStripMenuItem.Text = "&Remote"
        '
        'SaveAsRemoteToolStripMenuItem
        '
        Me.SaveAsRemoteToolStripMenuItem.Enabled = False
        Me.SaveAsRemoteToolStripMenuItem.Name = "SaveAsRemoteToolStripMenuItem"
        Me.SaveAsRemoteToolStripMenuItem.Text = "&Save Remote Image As..."
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'SettingToolStripMenuItem
        '
        Me.SettingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingEMailToolStripMenuItem, Me.LimitLineToolStripMenuItem})
        Me.SettingToolStripMenuItem.Name = "SettingToolStripMenuItem"
        Me.SettingToolStripMenuItem.Text = "&Setting"
        '
        'SettingEMailToolStripMenuItem
        '
        Me.SettingEMailToolStripMenuItem.Name = "SettingEMailToolStripMenuItem"
        Me.SettingEMailToolStripMenuItem.Text = "&E-Mail"
        '
        'LimitLineToolStripMenuItem
        '
        Me.LimitLineToolStripMenuItem.Name = "LimitLineToolStripMenuItem"
        Me.LimitLineToolStripMenuItem.Text = "&Limit Line"
        '
        'PeakTableToolStripMenuItem
        '
        Me.PeakTableToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutomaticToolStripMenuItem, Me.ManualToolStripMenuItem})
        Me.PeakTableToolStripMenuItem.Name = "PeakTableToolStripMenuItem"
        Me.PeakTableToolStripMenuItem.Text = "&Peak Table"
        '
        'AutomaticToolStripMenuItem
        '
        Me.AutomaticToolStripMenuItem.Name = "AutomaticToolStripMenuItem"
        Me.AutomaticToolStripMenuItem.Text = "&Automatic"
        '
        'ManualToolStripMenuItem
        '
        Me.ManualToolStripMenuItem.Name = "ManualToolStripMenuItem"
        Me.ManualToolStripMenuItem.Text = "&Manual"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'MainForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1278, 670)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MineVia"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetTraceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EMIPreTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsRemoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingEMailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LimitLineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PeakTableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutomaticToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class

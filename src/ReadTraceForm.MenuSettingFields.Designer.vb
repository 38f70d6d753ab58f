Partial Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ConductionMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddRadiationMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddConductionMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddRadiationMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddConductionMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddRadiationMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddConductionMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddRadiationMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddConductionMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EN55012MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EN55014MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EN55032MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddEN55012MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddEN55014MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddEN55032MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents CWRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents MaxHoldRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents WirelessGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents WirelessRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents IPPoint3Label As System.Windows.Forms.Label
    Friend WithEvents IP4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IPPoint1Label As System.Windows.Forms.Label
    Friend WithEvents IPPoint2Label As System.Windows.Forms.Label
    Friend WithEvents IP1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IP2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IP3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SettingTabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents SettingCustomTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SettingRBtnCustom As System.Windows.Forms.RadioButton
    Friend WithEvents SettingRBtnDefault As System.Windows.Forms.RadioButton
    Friend WithEvents SettingTabControl As System.Windows.Forms.TabControl
    Friend WithEvents SettingOkButton As System.Windows.Forms.Button
    Friend WithEvents SettingDefaultLabel As System.Windows.Forms.Label
    Friend WithEvents SettingOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents SettingLogoCustomOpenBtn As System.Windows.Forms.Button

End Class

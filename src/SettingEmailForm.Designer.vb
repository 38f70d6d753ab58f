<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingEmailForm
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.IntervalNumericUpDown = New System.Windows.Forms.NumericUpDown
        Me.IntervalLabel = New System.Windows.Forms.Label
        Me.MinuteLabel = New System.Windows.Forms.Label
        Me.PasswordTextBox = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.AccountNumberTextBox = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.CarbonCopiesTextBox = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.SMTPServerTextBox = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.PortTextBox = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.RecipientTextBox = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.SenderTextBox = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.MessagebodyTextBox = New System.Windows.Forms.TextBox
        Me.SubjectTextBox = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.SendModeRepeatRadioButton = New System.Windows.Forms.RadioButton
        Me.SendModeSingleRadioButton = New System.Windows.Forms.RadioButton
        Me.EmailSettingButton = New System.Windows.Forms.Button
        Me.SendemailCheckBox = New System.Windows.Forms.CheckBox
        Me.GroupBox2.SuspendLayout()
        CType(Me.IntervalNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox2.Controls.Add(Me.IntervalNumericUpDown)
        Me.GroupBox2.Controls.Add(Me.IntervalLabel)
        Me.GroupBox2.Controls.Add(Me.MinuteLabel)
        Me.GroupBox2.Controls.Add(Me.PasswordTextBox)
        Me.GroupBox2.Controls.Add(Me.Label79)
        Me.GroupBox2.Controls.Add(Me.AccountNumberTextBox)
        Me.GroupBox2.Controls.Add(Me.Label78)
        Me.GroupBox2.Controls.Add(Me.CarbonCopiesTextBox)
        Me.GroupBox2.Controls.Add(Me.Label77)
        Me.GroupBox2.Controls.Add(Me.SMTPServerTextBox)
        Me.GroupBox2.Controls.Add(Me.Label76)
        Me.GroupBox2.Controls.Add(Me.PortTextBox)
        Me.GroupBox2.Controls.Add(Me.Label73)
        Me.GroupBox2.Controls.Add(Me.RecipientTextBox)
        Me.GroupBox2.Controls.Add(Me.Label72)
        Me.GroupBox2.Controls.Add(Me.SenderTextBox)
        Me.GroupBox2.Controls.Add(Me.Label71)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 55)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(542, 243)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "General"
        '
        'IntervalNumericUpDown
        '
        Me.IntervalNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "EMailInterval", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IntervalNumericUpDown.Enabled = False
        Me.IntervalNumericUpDown.Location = New System.Drawing.Point(95, 210)
        Me.IntervalNumericUpDown.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.IntervalNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.IntervalNumericUpDown.Name = "IntervalNumericUpDown"
        Me.IntervalNumericUpDown.Size = New System.Drawing.Size(66, 22)
        Me.IntervalNumericUpDown.TabIndex = 23
        Me.IntervalNumericUpDown.Value = My.MySettings.Default.EMailInterval
        '
        'IntervalLabel
        '
        Me.IntervalLabel.AutoSize = True
        Me.IntervalLabel.Location = New System.Drawing.Point(49, 212)
        Me.IntervalLabel.Name = "IntervalLabel"
        Me.IntervalLabel.Size = New System.Drawing.Size(44, 12)
        Me.IntervalLabel.TabIndex = 22
        Me.IntervalLabel.Text = "Interval:"
        '
        'MinuteLabel
        '
        Me.MinuteLabel.AutoSize = True
        Me.MinuteLabel.Location = New System.Drawing.Point(165, 212)
        Me.MinuteLabel.Name = "MinuteLabel"
        Me.MinuteLabel.Size = New System.Drawing.Size(38, 12)
        Me.MinuteLabel.TabIndex = 20
        Me.MinuteLabel.Text = "Minute"
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "password", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PasswordTextBox.Location = New System.Drawing.Point(95, 178)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextBox.Size = New System.Drawing.Size(436, 22)
        Me.PasswordTextBox.TabIndex = 7
        Me.PasswordTextBox.Text = My.MySettings.Default.password
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(42, 181)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(51, 12)
        Me.Label79.TabIndex = 17
        Me.Label79.Text = "Password:"
        '
        'AccountNumberTextBox
        '
        Me.AccountNumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "accountnumber", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.AccountNumberTextBox.Location = New System.Drawing.Point(95, 151)
        Me.AccountNumberTextBox.Name = "AccountNumberTextBox"
        Me.AccountNumberTextBox.Size = New System.Drawing.Size(436, 22)
        Me.AccountNumberTextBox.TabIndex = 6
        Me.AccountNumberTextBox.Text = My.MySettings.Default.accountnumber
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(6, 154)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(86, 12)
        Me.Label78.TabIndex = 15
        Me.Label78.Text = "Account number:"
        '
        'CarbonCopiesTextBox
        '
        Me.CarbonCopiesTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "carboncopies", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CarbonCopiesTextBox.Location = New System.Drawing.Point(95, 70)
        Me.CarbonCopiesTextBox.Name = "CarbonCopiesTextBox"
        Me.CarbonCopiesTextBox.Size = New System.Drawing.Size(436, 22)
        Me.CarbonCopiesTextBox.TabIndex = 3
        Me.CarbonCopiesTextBox.Text = My.MySettings.Default.carboncopies
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(18, 73)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(75, 12)
        Me.Label77.TabIndex = 13
        Me.Label77.Text = "Carbon copies:"
        '
        'SMTPServerTextBox
        '
        Me.SMTPServerTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SMTPserver", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SMTPServerTextBox.Location = New System.Drawing.Point(95, 97)
        Me.SMTPServerTextBox.Name = "SMTPServerTextBox"
        Me.SMTPServerTextBox.Size = New System.Drawing.Size(436, 22)
        Me.SMTPServerTextBox.TabIndex = 4
        Me.SMTPServerTextBox.Text = My.MySettings.Default.SMTPserver
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(22, 100)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(70, 12)
        Me.Label76.TabIndex = 11
        Me.Label76.Text = "SMTP Server:"
        '
        'PortTextBox
        '
        Me.PortTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "port", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PortTextBox.Location = New System.Drawing.Point(95, 124)
        Me.PortTextBox.MaxLength = 5
        Me.PortTextBox.Name = "PortTextBox"
        Me.PortTextBox.Size = New System.Drawing.Size(66, 22)
        Me.PortTextBox.TabIndex = 5
        Me.PortTextBox.Text = My.MySettings.Default.port
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(65, 126)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(27, 12)
        Me.Label73.TabIndex = 5
        Me.Label73.Text = "Port:"
        '
        'RecipientTextBox
        '
        Me.RecipientTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "recipient", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RecipientTextBox.Location = New System.Drawing.Point(95, 43)
        Me.RecipientTextBox.Name = "RecipientTextBox"
        Me.RecipientTextBox.Size = New System.Drawing.Size(436, 22)
        Me.RecipientTextBox.TabIndex = 2
        Me.RecipientTextBox.Text = My.MySettings.Default.recipient
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(41, 46)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(52, 12)
        Me.Label72.TabIndex = 3
        Me.Label72.Text = "Recipient:"
        '
        'SenderTextBox
        '
        Me.SenderTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "sender", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SenderTextBox.Location = New System.Drawing.Point(95, 16)
        Me.SenderTextBox.Name = "SenderTextBox"
        Me.SenderTextBox.Size = New System.Drawing.Size(436, 22)
        Me.SenderTextBox.TabIndex = 1
        Me.SenderTextBox.Text = My.MySettings.Default.sender
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(52, 20)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(40, 12)
        Me.Label71.TabIndex = 1
        Me.Label71.Text = "Sender:"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox6.Controls.Add(Me.MessagebodyTextBox)
        Me.GroupBox6.Controls.Add(Me.SubjectTextBox)
        Me.GroupBox6.Controls.Add(Me.Label75)
        Me.GroupBox6.Controls.Add(Me.Label74)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 304)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(542, 246)
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Message"
        '
        'MessagebodyTextBox
        '
        Me.MessagebodyTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "messagebody", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MessagebodyTextBox.Location = New System.Drawing.Point(11, 68)
        Me.MessagebodyTextBox.Multiline = True
        Me.MessagebodyTextBox.Name = "MessagebodyTextBox"
        Me.MessagebodyTextBox.Size = New System.Drawing.Size(521, 169)
        Me.MessagebodyTextBox.TabIndex = 2
        Me.MessagebodyTextBox.Text = My.MySettings.Default.messagebody
        '
        'SubjectTextBox
        '
        Me.SubjectTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "subject", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SubjectTextBox.Location = New System.Drawing.Point(53, 17)
        Me.SubjectTextBox.Name = "SubjectTextBox"
        Me.SubjectTextBox.Size = New System.Drawing.Size(479, 22)
        Me.SubjectTextBox.TabIndex = 1
        Me.SubjectTextBox.Text = My.MySettings.Default.subject
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(9, 48)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(74, 12)
        Me.Label75.TabIndex = 13
        Me.Label75.Text = "Message body:"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(9, 20)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(42, 12)
        Me.Label74.TabIndex = 12
        Me.Label74.Text = "Subject:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.SendModeRepeatRadioButton)
        Me.GroupBox5.Controls.Add(Me.SendModeSingleRadioButton)
        Me.GroupBox5.Location = New System.Drawing.Point(192, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(149, 37)
        Me.GroupBox5.TabIndex = 19
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Send Mode"
        '
        'SendModeRepeatRadioButton
        '
        Me.SendModeRepeatRadioButton.AutoCheck = False
        Me.SendModeRepeatRadioButton.AutoSize = True
        Me.SendModeRepeatRadioButton.Checked = My.MySettings.Default.sendmoderepeat
        Me.SendModeRepeatRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "sendmoderepeat", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SendModeRepeatRadioButton.Location = New System.Drawing.Point(84, 15)
        Me.SendModeRepeatRadioButton.Name = "SendModeRepeatRadioButton"
        Me.SendModeRepeatRadioButton.Size = New System.Drawing.Size(55, 16)
        Me.SendModeRepeatRadioButton.TabIndex = 3
        Me.SendModeRepeatRadioButton.Text = "Repeat"
        Me.SendModeRepeatRadioButton.UseVisualStyleBackColor = True
        '
        'SendModeSingleRadioButton
        '
        Me.SendModeSingleRadioButton.Checked = My.MySettings.Default.sendmodesingle
        Me.SendModeSingleRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "sendmodesingle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SendModeSingleRadioButton.Location = New System.Drawing.Point(14, 15)
        Me.SendModeSingleRadioButton.Name = "SendModeSingleRadioButton"
        Me.SendModeSingleRadioButton.Size = New System.Drawing.Size(52, 16)
        Me.SendModeSingleRadioButton.TabIndex = 2
        Me.SendModeSingleRadioButton.TabStop = True
        Me.SendModeSingleRadioButton.Text = "Single"
        Me.SendModeSingleRadioButton.UseVisualStyleBackColor = True
        '
        'EmailSettingButton
        '
        Me.EmailSettingButton.Location = New System.Drawing.Point(479, 567)
        Me.EmailSettingButton.Name = "EmailSettingButton"
        Me.EmailSettingButton.Size = New System.Drawing.Size(75, 23)
        Me.EmailSettingButton.TabIndex = 6
        Me.EmailSettingButton.Text = "OK"
        Me.EmailSettingButton.UseVisualStyleBackColor = True
        '
        'SendemailCheckBox
        '
        Me.SendemailCheckBox.AutoSize = True
        Me.SendemailCheckBox.Enabled = False
        Me.SendemailCheckBox.Location = New System.Drawing.Point(12, 27)
        Me.SendemailCheckBox.Name = "SendemailCheckBox"
        Me.SendemailCheckBox.Size = New System.Drawing.Size(160, 16)
        Me.SendemailCheckBox.TabIndex = 1
        Me.SendemailCheckBox.Text = "Open the send email function"
        Me.SendemailCheckBox.UseVisualStyleBackColor = True
        '
        'SettingEmailForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(563, 599)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.EmailSettingButton)
        Me.Controls.Add(Me.SendemailCheckBox)
        Me.Controls.Add(Me.GroupBox5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SettingEmailForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setting Email"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.IntervalNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CarbonCopiesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents RecipientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents SenderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents SendModeRepeatRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SendModeSingleRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents MessagebodyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SubjectTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents EmailSettingButton As System.Windows.Forms.Button
    Friend WithEvents IntervalLabel As System.Windows.Forms.Label
    Friend WithEvents MinuteLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents AccountNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents SMTPServerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents PortTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents IntervalNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents SendemailCheckBox As System.Windows.Forms.CheckBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SaveTypeForm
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
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.SelectSaveOkButton = New System.Windows.Forms.Button
    Me.SaveTonerRadioButton = New System.Windows.Forms.RadioButton
    Me.NormalRadioButton = New System.Windows.Forms.RadioButton
    Me.SuspendLayout()
    '
    'SelectSaveOkButton
    '
    Me.SelectSaveOkButton.ForeColor = System.Drawing.Color.White
    Me.SelectSaveOkButton.Image = My.Resources.Resources.blueback
    Me.SelectSaveOkButton.Location = New System.Drawing.Point(61, 45)
    Me.SelectSaveOkButton.Name = "SelectSaveOkButton"
    Me.SelectSaveOkButton.Size = New System.Drawing.Size(75, 23)
    Me.SelectSaveOkButton.TabIndex = 2
    Me.SelectSaveOkButton.Text = "OK"
    Me.SelectSaveOkButton.UseVisualStyleBackColor = True
    '
    'SaveTonerRadioButton
    '
    Me.SaveTonerRadioButton.AutoCheck = False
    Me.SaveTonerRadioButton.AutoSize = True
    Me.SaveTonerRadioButton.Checked = My.MySettings.Default.selectsavetoner
    Me.SaveTonerRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "selectsavetoner", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
    Me.SaveTonerRadioButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
    Me.SaveTonerRadioButton.Location = New System.Drawing.Point(114, 23)
    Me.SaveTonerRadioButton.Name = "SaveTonerRadioButton"
    Me.SaveTonerRadioButton.Size = New System.Drawing.Size(76, 16)
    Me.SaveTonerRadioButton.TabIndex = 1
    Me.SaveTonerRadioButton.Text = "Save Toner"
    Me.SaveTonerRadioButton.UseVisualStyleBackColor = True
    '
    'NormalRadioButton
    '
    Me.NormalRadioButton.AutoCheck = False
    Me.NormalRadioButton.AutoSize = True
    Me.NormalRadioButton.Checked = My.MySettings.Default.selectnormal
    Me.NormalRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "selectnormal", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
    Me.NormalRadioButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer))
    Me.NormalRadioButton.Location = New System.Drawing.Point(26, 23)
    Me.NormalRadioButton.Name = "NormalRadioButton"
    Me.NormalRadioButton.Size = New System.Drawing.Size(58, 16)
    Me.NormalRadioButton.TabIndex = 0
    Me.NormalRadioButton.TabStop = True
    Me.NormalRadioButton.Text = "Normal"
    Me.NormalRadioButton.UseVisualStyleBackColor = True
    '
    'SaveTypeForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Silver
    Me.ClientSize = New System.Drawing.Size(211, 79)
    Me.ControlBox = False
    Me.Controls.Add(Me.NormalRadioButton)
    Me.Controls.Add(Me.SelectSaveOkButton)
    Me.Controls.Add(Me.SaveTonerRadioButton)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "SaveTypeForm"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Select Save Type"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
    Friend WithEvents NormalRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SaveTonerRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SelectSaveOkButton As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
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
        Me.components = New System.ComponentModel.Container
        Me.AboutOKButton = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.VersionLabel = New System.Windows.Forms.Label
        Me.StartButton = New System.Windows.Forms.Button
        Me.bmpTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'AboutOKButton
        '
        Me.AboutOKButton.Location = New System.Drawing.Point(81, 108)
        Me.AboutOKButton.Name = "AboutOKButton"
        Me.AboutOKButton.Size = New System.Drawing.Size(75, 23)
        Me.AboutOKButton.TabIndex = 0
        Me.AboutOKButton.Text = "OK"
        Me.AboutOKButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Copyright ©  2016 "
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Location = New System.Drawing.Point(23, 66)
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.Size = New System.Drawing.Size(13, 12)
        Me.VersionLabel.TabIndex = 4
        Me.VersionLabel.Text = "--"
        '
        'StartButton
        '
        Me.StartButton.Location = New System.Drawing.Point(163, 108)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(53, 23)
        Me.StartButton.TabIndex = 5
        Me.StartButton.Text = "Start"
        Me.StartButton.UseVisualStyleBackColor = True
        Me.StartButton.Visible = False
        '
        'bmpTimer
        '
        Me.bmpTimer.Interval = 1000
        '
        'AboutForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(219, 140)
        Me.ControlBox = False
        Me.Controls.Add(Me.StartButton)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AboutOKButton)
        Me.Name = "AboutForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About Spectrum Shot Software"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AboutOKButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents StartButton As System.Windows.Forms.Button
    Friend WithEvents bmpTimer As System.Windows.Forms.Timer

End Class

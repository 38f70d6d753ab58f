<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LimitEditForm
    Inherits System.Windows.Forms.Form

    'Form overrides Dispose to clean up the component list.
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
        Me.FileNameLabel = New System.Windows.Forms.Label()
        Me.FileNameTextBox = New System.Windows.Forms.TextBox()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.LimitDataGridView = New System.Windows.Forms.DataGridView()
        Me.FrequencyColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevelColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PairLabel = New System.Windows.Forms.Label()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.CancelEditButton = New System.Windows.Forms.Button()
        CType(Me.LimitDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FileNameLabel
        '
        Me.FileNameLabel.AutoSize = True
        Me.FileNameLabel.Location = New System.Drawing.Point(12, 15)
        Me.FileNameLabel.Name = "FileNameLabel"
        Me.FileNameLabel.Size = New System.Drawing.Size(56, 12)
        Me.FileNameLabel.TabIndex = 0
        Me.FileNameLabel.Text = "File Name:"
        '
        'FileNameTextBox
        '
        Me.FileNameTextBox.Location = New System.Drawing.Point(90, 12)
        Me.FileNameTextBox.MaxLength = 200
        Me.FileNameTextBox.Name = "FileNameTextBox"
        Me.FileNameTextBox.Size = New System.Drawing.Size(300, 22)
        Me.FileNameTextBox.TabIndex = 1
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(12, 43)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(63, 12)
        Me.DescriptionLabel.TabIndex = 2
        Me.DescriptionLabel.Text = "Description:"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.Location = New System.Drawing.Point(90, 40)
        Me.DescriptionTextBox.MaxLength = 300
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.Size = New System.Drawing.Size(380, 22)
        Me.DescriptionTextBox.TabIndex = 3
        '
        'LimitDataGridView
        '
        Me.LimitDataGridView.AllowUserToResizeRows = False
        Me.LimitDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LimitDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LimitDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FrequencyColumn, Me.LevelColumn})
        Me.LimitDataGridView.Location = New System.Drawing.Point(12, 72)
        Me.LimitDataGridView.Name = "LimitDataGridView"
        Me.LimitDataGridView.RowTemplate.Height = 24
        Me.LimitDataGridView.Size = New System.Drawing.Size(378, 400)
        Me.LimitDataGridView.TabIndex = 4
        '
        'FrequencyColumn
        '
        Me.FrequencyColumn.HeaderText = "Frequency (MHz)"
        Me.FrequencyColumn.Name = "FrequencyColumn"
        Me.FrequencyColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FrequencyColumn.Width = 150
        '
        'LevelColumn
        '
        Me.LevelColumn.HeaderText = "Level (dBuV)"
        Me.LevelColumn.Name = "LevelColumn"
        Me.LevelColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LevelColumn.Width = 150
        '
        'PairLabel
        '
        Me.PairLabel.Location = New System.Drawing.Point(12, 480)
        Me.PairLabel.Name = "PairLabel"
        Me.PairLabel.Size = New System.Drawing.Size(458, 28)
        Me.PairLabel.TabIndex = 5
        Me.PairLabel.Text = "Points are sorted by frequency and taken in pairs: segment start, segment end. " & _
            "0.009 to 3000 MHz, -20 to 150 dBuV."
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(398, 72)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(75, 23)
        Me.SaveButton.TabIndex = 6
        Me.SaveButton.Text = "Save"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'CancelEditButton
        '
        Me.CancelEditButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelEditButton.Location = New System.Drawing.Point(398, 110)
        Me.CancelEditButton.Name = "CancelEditButton"
        Me.CancelEditButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelEditButton.TabIndex = 7
        Me.CancelEditButton.Text = "Cancel"
        Me.CancelEditButton.UseVisualStyleBackColor = True
        '
        'LimitEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me.CancelEditButton
        Me.ClientSize = New System.Drawing.Size(485, 515)
        Me.Controls.Add(Me.CancelEditButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.PairLabel)
        Me.Controls.Add(Me.LimitDataGridView)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.FileNameTextBox)
        Me.Controls.Add(Me.FileNameLabel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LimitEditForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Limit Edit"
        CType(Me.LimitDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FileNameLabel As System.Windows.Forms.Label
    Friend WithEvents FileNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LimitDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents FrequencyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LevelColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PairLabel As System.Windows.Forms.Label
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents CancelEditButton As System.Windows.Forms.Button
End Class

Partial Class GetTrace
    Inherits System.Windows.Forms.Form

    Friend WithEvents Trace2DetComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Tra2CWRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tra2MaxRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Tra4BlankRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tra4ViewRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tra4MinRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Trace4DetComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Tra4CWRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tra4MaxRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Tra3BlankRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tra3ViewRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tra3MinRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Trace3DetComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Tra3CWRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tra3MaxRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Mkr1NorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Mkr1DeltaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Mkr1TacComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents MarkerUnitLabel As System.Windows.Forms.Label
    Friend WithEvents Mkr1DeltaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr1NorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents MkrToStepButton As System.Windows.Forms.Button
    Friend WithEvents MkrToStopButton As System.Windows.Forms.Button
    Friend WithEvents MkrToStartButton As System.Windows.Forms.Button
    Friend WithEvents MkrToCenterButton As System.Windows.Forms.Button
    Friend WithEvents MkrToAmpButton As System.Windows.Forms.Button
    Friend WithEvents ScaleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AmpTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox

End Class

Imports System.ComponentModel
Imports System.Math
Imports NationalInstruments.VisaNS
Imports Microsoft.Win32
Imports System.Object

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the designer components that Dispose releases. It stays Nothing when the form has
    ''' none, so Dispose tests it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each control field is declared WithEvents. A handler marked Handles on one of these fields
    ''' is hooked to whatever control the field holds, and it moves to a new control whenever the
    ''' field is reassigned.
    ''' </summary>
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents PreampAutoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ReflevelTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents FailMaskLabel As System.Windows.Forms.Label
    Friend WithEvents WaringMaskLabel As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents FileListMenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents AddEN55011MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddEN55015MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddEN55022MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddEN55025MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents FileListMenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents EN55011MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EN55015MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EN55022MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EN55025MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddLimitButton As System.Windows.Forms.Button
    Friend WithEvents OpenFolderButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents VBWComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents ButtonClean As System.Windows.Forms.Button
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents WebToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RefreshToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewTrace1ToolStripMenuItem0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace8ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace8ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace8ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace9ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewTrace10ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveProbeFactorButton As System.Windows.Forms.Button
    Friend WithEvents OpenProbeFactorButton As System.Windows.Forms.Button
    Friend WithEvents ProbeFactorTableGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FrequencyColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmplitudeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Over1Label As System.Windows.Forms.Label
    Friend WithEvents SavePreampFactorButton As System.Windows.Forms.Button
    Friend WithEvents OpenPreampFactorButton As System.Windows.Forms.Button
    Friend WithEvents PreampFactorTableGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaveCableLossButton As System.Windows.Forms.Button
    Friend WithEvents OpenCableLossButton As System.Windows.Forms.Button
    Friend WithEvents CableLossTableGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The EditFail labels listed here run from 20 down to 7, and the EditFreq text boxes from 13
    ''' down to 1. Their declaration order is not numeric order, so no code should depend on field
    ''' order to match a number.
    ''' </summary>
    Friend WithEvents EditFail20Label As System.Windows.Forms.Label
    Friend WithEvents EditFail19Label As System.Windows.Forms.Label
    Friend WithEvents EditFail18Label As System.Windows.Forms.Label
    Friend WithEvents EditFail17Label As System.Windows.Forms.Label
    Friend WithEvents EditFail16Label As System.Windows.Forms.Label
    Friend WithEvents EditFail15Label As System.Windows.Forms.Label
    Friend WithEvents EditFail14Label As System.Windows.Forms.Label
    Friend WithEvents EditFail13Label As System.Windows.Forms.Label
    Friend WithEvents EditFail12Label As System.Windows.Forms.Label
    Friend WithEvents EditFail11Label As System.Windows.Forms.Label
    Friend WithEvents EditFail10Label As System.Windows.Forms.Label
    Friend WithEvents EditFail9Label As System.Windows.Forms.Label
    Friend WithEvents EditFail8Label As System.Windows.Forms.Label
    Friend WithEvents EditFail7Label As System.Windows.Forms.Label
    Friend WithEvents EditFreq13TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq12TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq11TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq10TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq9TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq8TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq7TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq6TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditFreq1TextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Timer2, Timer3 and Timer4 are Windows Forms timers. They raise Tick on the UI thread, so
    ''' their handlers can read and set these controls directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents MainLabelLine As System.Windows.Forms.Label
    Friend WithEvents MainMarLabelLine As System.Windows.Forms.Label
    Friend WithEvents AdditionalLabelLine As System.Windows.Forms.Label
    Friend WithEvents AdditionalMarLabelLine As System.Windows.Forms.Label
    Friend WithEvents CapturingGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    ''' <summary>
    ''' There are twenty picture boxes, Peak1 to Peak20. PeakMoveFlag is declared with an upper
    ''' bound of 20, which gives indices 0 to 20.
    ''' </summary>
    Friend WithEvents Peak1PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak20PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak19PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak17PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak18PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak16PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak15PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak14PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak13PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak12PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak11PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak10PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak9PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak8PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak7PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak6PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak5PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak4PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak3PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Peak2PictureBox As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' VB array bounds are upper indices, so this holds 601 entries, 0 to 600.
    ''' </summary>
    Private Peak_Table_Freq(600) As Double      '用于Peak Searh的频率值
    ''' <summary>
    ''' This array shares Peak_Table_Freq's bound, so one index from 0 to 600 reaches both. Growing
    ''' one array without the other would make a paired read run out of range.
    ''' </summary>
    Private Peak_Table_Amp(600) As Double       '用于Peak Searh的幅度值
    ''' <summary>
    ''' Each LogPeak table has 60001 entries, indices 0 to 60000. That is a hundred times the bound
    ''' of the 600-bound Peak tables.
    ''' </summary>
    Private LogPeak_Table_Freq(60000) As Double '用于Peak Searh的频率值
    Private LogPeak_Table_Amp(60000) As Double  '用于Peak Searh的幅度值

    ''' <summary>
    ''' TraPixelValue and Log_TraIndex both have 601 entries, which matches the second dimension of
    ''' the trace arrays. Index i in them lines up with column i there.
    ''' </summary>
    Private TraPixelValue(600) As Integer    '搜索最大值时，象素点幅度值
    ''' <summary>
    ''' Each (100, 600) Double array holds 101 × 601 = 60,701 values, which is about 485,608 bytes.
    ''' Arrays that large are placed on the .NET large object heap.
    ''' </summary>
    Private TraDataValue(100, 600) As Double        '曲线临时值
    Private TraMaxDataValue(100, 600) As Double    'Trace的幅度最大值
    Private LastTraDataValue(100, 600) As Double   '测试曲线值
    ''' <summary>
    ''' Its 101 entries match the first dimension of LastTraDataValue. Row r of LastTraDataValue can
    ''' therefore share index r here.
    ''' </summary>
    Private LastTraDataFreqValue(100) As Double               '测试的频率曲线值
    ''' <summary>
    ''' These limit arrays hold Integer, unlike the Double trace arrays. A Double assigned here goes
    ''' through VB's rounding conversion, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private LimDataValue(600) As Integer      'LIMIT值,
    Private LimAdditionalDataValue(600) As Integer      'LIMIT Additional值

    ''' <summary>
    ''' The start default follows FREQ_MINVALUE. The stop default is the literal 30000, so changing
    ''' FREQ_MAXVALUE does not move it.
    ''' </summary>
    Private FreqStartSetValue As Double = FREQ_MINVALUE
    Private FreqStopSetValue As Double = 30000
    ''' <summary>
    ''' The limit data comes in array and counter pairs: LimitLineValue with LimitLineCounter,
    ''' DrawLimitLineValue with DrawLimitLineCounter, and LimitLineAdditionalValue with
    ''' LimitLineAdditionalCounter. Each array has indices 0 to 100, and each counter starts at 0.
    ''' </summary>
    Private LimitLineValue(100) As LIMITVALUE
    Private DrawLimitLineValue(100) As LIMITVALUE
    Private DrawLimitLineCounter As Integer = 0
    ''' <summary>
    ''' The elements start as Nothing, not as empty strings. VB's = comparison treats Nothing as
    ''' equal to "", but calling a member such as Length on an element that was never set throws.
    ''' </summary>
    Private LimitLineRBW(100) As String
    Private LimitLineCounter As Integer = 0
    Private LimitLineAdditionalValue(100) As LIMITVALUE    'Limit  additional值
    Private LimitLineAdditionalCounter As Integer = 0
    ''' <summary>
    ''' This flag starts False and changes only when code sets it.
    ''' </summary>
    Private StartFormFlag As Boolean = False

    Private Log_TraIndex(600) As Integer

    ''' <summary>
    ''' These three factor arrays share the (100, 600) shape of TraDataValue. The same row and
    ''' column pair addresses matching entries across all of them.
    ''' </summary>
    Private ProbeFactorTraValue(100, 600) As Double       '探头因数
    Private CableLossTraValue(100, 600) As Double          '电缆损耗
    Private PreampFactorTraValue(100, 600) As Double       '放大器增益

    ''' <summary>
    ''' The first index, 0 to 9, selects one of ten buffered views. ViewTraCount and both menu flag
    ''' arrays must keep the same upper bound.
    ''' </summary>
    Private ViewTraFreqValue(9, 100, 600) As Double     '缓冲曲线的频率值
    ''' <summary>
    ''' Each of these two arrays holds 10 × 101 × 601 = 607,010 Doubles, which is about 4,856,080
    ''' bytes. Its shape must stay the same as ViewTraFreqValue's.
    ''' </summary>
    Private ViewTraAmpValue(9, 100, 600) As Double      '缓冲曲线的幅度值

    ''' <summary>
    ''' ViewTraCount starts at 0 for every view, and both flag arrays start False. No buffered view
    ''' counts as filled, available or checked until code sets these.
    ''' </summary>
    Private ViewTraCount(9) As Integer                   '缓冲曲线的个数
    Private ViewTraceToolStripMenuItemFlag(9) As Boolean '第1百菜单栏的View Trace是否可用
    Private ViewTraceToolStripMenuItemCheckedFlag(9) As Boolean '二百菜单栏的View Trace是否被选中

    ''' <summary>
    ''' This starts False and changes only when code sets it.
    ''' </summary>
    Private SingleSweep As Boolean = False

    ''' <summary>
    ''' The edges run in ascending order, and each neighbouring pair bounds one band, so six edges
    ''' give five bands. The outer edges come from FREQ_MINVALUE and FREQ_MAXVALUE, so changing
    ''' those moves the first and last bands.
    ''' </summary>
    Private Band_Range As Double() = {FREQ_MINVALUE, 0.15, 30, 300, 1000, FREQ_MAXVALUE}
    ''' <summary>
    ''' There are ten rates, at indices 0 to 9. Each one is double the one before, except 57600,
    ''' which is 1.5 times 38400. They are stored as Double, so a caller that needs a whole number
    ''' must convert.
    ''' </summary>
    Private BaudRate As Double() = {300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 115200}
    ''' <summary>
    ''' This has the same (100, 600) shape as TraDataValue, so a value can be copied cell for cell
    ''' between the two.
    ''' </summary>
    Private preTraDataValue(100, 600) As Double
    ''' <summary>
    ''' This starts True and changes only when code sets it.
    ''' </summary>
    Private settingLogoDefaultFlag As Boolean = True
    Private settingLogoPath As String = ""
    ''' <summary>
    ''' Dim at class level declares a Private field. This one and the two other mouse-position
    ''' fields start as Nothing, so code must test for Nothing before reading X or Y from them.
    ''' </summary>
    Dim pos As MouseEventArgs = Nothing

    ''' <summary>
    ''' This gives 21 flags, indices 0 to 20, and all of them start False.
    ''' </summary>
    Private PeakMoveFlag(20) As Boolean
    Dim CheckDataGridViewDataFlag As Boolean = False
    Dim Interval_pos As MouseEventArgs = Nothing
    Dim IntervalPink_pos As MouseEventArgs = Nothing
    ''' <summary>
    ''' This starts False and changes only when code sets it.
    ''' </summary>
    Dim ScaleChangeFlag As Boolean = False
    ''' <summary>
    ''' Both logo fields start from the same resource, EMIDocumentLogo. Each one is set by its own
    ''' read of the resource property.
    ''' </summary>
    Dim DocumentLeftLogo As Bitmap = My.Resources.EMIDocumentLogo
    Dim DocumentRightLogo As Bitmap = My.Resources.EMIDocumentLogo

    ''' <summary>
    ''' VB runs the field initialisers above after the base constructor and before this body. The
    ''' arrays therefore exist before InitializeComponent runs. GetFullPath resolves a relative
    ''' folder against the process's current directory at the moment the form is built. The
    ''' empty-text test avoids GetFullPath, which throws ArgumentException on an empty string.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The limit folder is kept as a full path: file names are joined to it with "\", and Mono
        ' finds such a path beside a relative folder only for reading. The setting is changed, as
        ' the text box takes it again from its binding when the form is shown.
        If EMIFolderTextBox.Text <> "" Then My.Settings.pathfolder = IO.Path.GetFullPath(EMIFolderTextBox.Text)
    End Sub

    ''' <summary>
    ''' With Just My Code enabled, the debugger steps over this method instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the form has no designer components.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container releases every component that was added to it.
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is still disposed even if components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

' Declares one part of a partial Windows Forms class. It holds the form's controls as WithEvents
' fields, along with the numeric codes, enums and private state that the class's other parts
' share. Trace modes and detector modes are plain Integer constants, and the TraceStates and
' DetectStates enums give those same integers names, so a stored code can be cast either way.
' Frequency, level and sweep values, record streams and VISA sessions sit in private fields that
' every method of the class can read. No logic runs here, and each field keeps its type's default
' until other code assigns it.
Imports System.Drawing.Imaging
Imports System.Math
Imports System.Threading
Imports System.Xml.XPath
Imports NationalInstruments.VisaNS
Imports System.ComponentModel
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets handlers in other parts of this class attach through Handles clauses;
    ''' assigning a new control to one of these fields moves those handlers onto it, so controls
    ''' should be replaced only through the field.
    ''' </summary>
    Friend WithEvents Mkr2NorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Mkr1CenterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr1SpanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Mkr6CenterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr6SpanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Mkr6DeltaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr6NorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr6DeltaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Mkr6TacComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Mkr6NorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Mkr5CenterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr5SpanTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Mkr5DeltaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr5NorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Mkr5DeltaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Mkr5TacComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Mkr5NorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Mkr4CenterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents ChannelBWTr3Label As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents ChPowerLabelTr2Label As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents ChannelBWTr2Label As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents BauRateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler may touch these controls
    ''' directly; it stays idle until Enabled is set or Start is called.
    ''' </summary>
    Friend WithEvents SendEMailTimer As System.Windows.Forms.Timer
    Friend WithEvents WirelessRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents IPPoint3Label As System.Windows.Forms.Label
    Friend WithEvents IP4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IPPoint1Label As System.Windows.Forms.Label
    Friend WithEvents IPPoint2Label As System.Windows.Forms.Label
    Friend WithEvents IP3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IP2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IP1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents WirelessGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SettingAllParameterToolStripButton As System.Windows.Forms.ToolStripButton

    ' Trace
    Dim FreqStartValue As Double
    ''' <summary>
    ''' Dim at class level makes these Private fields, and like FreqStartValue they read 0 until
    ''' some method assigns them.
    ''' </summary>
    Dim FreqSpanValue As Double
    Dim RBWValue As Double
    Dim RefLevel As Double
    Dim ScaleValue As Integer


    ' Marker
    Dim TextLastString As String
    ''' <summary>
    ''' Strings start as Nothing, not an empty string: concatenation treats Nothing as empty, but
    ''' calling a method on it before assignment throws.
    ''' </summary>
    Dim RefValueUnitString As String


    Const MAIN_SHIFT_Y As Integer = 32
    ''' <summary>
    ''' Naming the two modes lets code pass COMMAND_QUERY or COMMAND_SETTING instead of a bare True
    ''' or False.
    ''' </summary>
    Const COMMAND_QUERY As Boolean = True
    Const COMMAND_SETTING As Boolean = False
    ''' <summary>
    ''' Lower and upper limits kept as Doubles: the PEAKEXC pair spans 0 to 100 and the FREQ pair 0
    ''' to 3250, in whatever units the rest of the class applies.
    ''' </summary>
    Const PEAKEXC_MAXVALUE As Double = 100
    Const PEAKEXC_MINVALUE As Double = 0
    Const FREQ_MAXVALUE As Double = 3250
    Const FREQ_MINVALUE As Double = 0

    Const SettingGroupLocation_X As Integer = 3
    Const SettingGroupLocation_Y As Integer = 134

    ' Trace
    Const CLEAN As Integer = 0
    ''' <summary>
    ''' Consecutive codes 0 through 4; TraceStates reuses them, so an Integer code and the matching
    ''' enum member convert with CType and need no lookup.
    ''' </summary>
    Const MAX_HOLD As Integer = 1
    Const MIN_HOLD As Integer = 2
    Const VIEW As Integer = 3
    Const BLANK As Integer = 4
    ' Trace A B C D
    Const TRACE_A As Integer = 0
    ''' <summary>
    ''' Four traces numbered 0 to 3, so a code can serve directly as a zero-based index.
    ''' </summary>
    Const TRACE_B As Integer = 1
    Const TRACE_C As Integer = 2
    Const TRACE_D As Integer = 3
    ' State and Detection
    Const TRACE_STATE As Integer = 0
    ''' <summary>
    ''' Values 0 and 1 tell a trace's state apart from its detection setting.
    ''' </summary>
    Const TRACE_DETECTION As Integer = 1
    ' Detection
    Const NORMAL As Integer = 0
    ''' <summary>
    ''' Consecutive codes 0 through 6, mirrored one for one by DetectStates.
    ''' </summary>
    Const POSITIVE As Integer = 1
    Const NEGATIVE As Integer = 2
    Const SAMPLE As Integer = 3
    Const AVERAGE As Integer = 4
    Const QUASI As Integer = 5
    Const EAVERAGE As Integer = 6
    ' The same codes by name, as TraStat stores them
    Enum TraceStates
        Clear_Write = CLEAN
        ''' <summary>
        ''' Visual Basic ignores case, so members whose names match a constant are qualified with
        ''' GetTrace; written as Max_Hold = MAX_HOLD, the right side would name the enum member
        ''' itself and fail as a circular definition. Clear_Write = CLEAN has no clash and needs no
        ''' prefix.
        ''' </summary>
        Max_Hold = GetTrace.MAX_HOLD
        Min_Hold = GetTrace.MIN_HOLD
        View = GetTrace.VIEW
        Blank = GetTrace.BLANK
    End Enum
    Enum DetectStates
        ''' <summary>
        ''' The same rule applies here: Normal, Average and EAverage need the prefix, while
        ''' Positive_Peak = POSITIVE reaches the class constant unaided and gets the value 1.
        ''' </summary>
        Normal = GetTrace.NORMAL
        Positive_Peak = POSITIVE
        Negative_Peak = NEGATIVE
        Sampling = SAMPLE
        Average = GetTrace.AVERAGE
        Quasi_Peak = QUASI
        EAverage = GetTrace.EAVERAGE
    End Enum

    ' Marker

    ' Record
    ''' <summary>
    ''' Both are Doubles that start at 0.
    ''' </summary>
    Dim LengthOfTime As Double
    Dim LengthOfTimeCount As Double
    ''' <summary>
    ''' Nothing until a writer is created; RecordPlayFile below is the reading counterpart, and each
    ''' keeps its file open until it is closed.
    ''' </summary>
    Dim RecordFile As IO.StreamWriter

    Dim SweepTimeValue As Double
    Dim RecordPlayFile As System.IO.StreamReader
    Dim UnitString As String

    ' Communication Connection
    Private mbSession As MessageBasedSession
    ''' <summary>
    ''' Both sessions are Nothing until opened, so any message sent through them needs an opened
    ''' session first.
    ''' </summary>
    Private spSession As SerialSession

    ' Message Connection Flag

    ' Grid Dragging
    Dim IntervalPink_pos As System.Windows.Forms.MouseEventArgs
    ''' <summary>
    ''' MouseEventArgs is immutable, so a stored event keeps the X, Y and Button it had when it was
    ''' saved; both fields are Nothing until first assigned.
    ''' </summary>
    Dim Interval_pos As System.Windows.Forms.MouseEventArgs

    ' Time Flag

End Class

Imports System.ComponentModel
Imports System.Math
Imports NationalInstruments.VisaNS
Imports Microsoft.Win32
Imports System.Object

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' VB array bounds are upper indices, so this holds 601 entries, 0 to 600.
    ''' </summary>
    Private Peak_Table_Freq(600) As Double      '用于Peak Searh的频率值
    Private Peak_Table_Amp(600) As Double       '用于Peak Searh的幅度值
    Private LogPeak_Table_Freq(60000) As Double '用于Peak Searh的频率值
    Private LogPeak_Table_Amp(60000) As Double  '用于Peak Searh的幅度值

    Private TraPixelValue(600) As Integer    '搜索最大值时，象素点幅度值
    Private TraDataValue(100, 600) As Double        '曲线临时值
    Private TraMaxDataValue(100, 600) As Double    'Trace的幅度最大值
    Private LastTraDataValue(100, 600) As Double   '测试曲线值
    Private LastTraDataFreqValue(100) As Double               '测试的频率曲线值
    Private LimDataValue(600) As Integer      'LIMIT值,
    Private LimAdditionalDataValue(600) As Integer      'LIMIT Additional值

    Private FreqStartSetValue As Double = FREQ_MINVALUE
    Private FreqStopSetValue As Double = 30000
    Private LimitLineValue(100) As LIMITVALUE
    Private DrawLimitLineValue(100) As LIMITVALUE
    Private DrawLimitLineCounter As Integer = 0
    Private LimitLineRBW(100) As String
    Private LimitLineCounter As Integer = 0
    Private LimitLineAdditionalValue(100) As LIMITVALUE    'Limit  additional值
    Private LimitLineAdditionalCounter As Integer = 0
    Private StartFormFlag As Boolean = False

    Private Log_TraIndex(600) As Integer

    Private ProbeFactorTraValue(100, 600) As Double       '探头因数
    Private CableLossTraValue(100, 600) As Double          '电缆损耗
    Private PreampFactorTraValue(100, 600) As Double       '放大器增益

    ''' <summary>
    ''' The first index, 0 to 9, selects one of ten buffered views. ViewTraCount and both menu flag
    ''' arrays must keep the same upper bound.
    ''' </summary>
    Private ViewTraFreqValue(9, 100, 600) As Double     '缓冲曲线的频率值
    Private ViewTraAmpValue(9, 100, 600) As Double      '缓冲曲线的幅度值

    Private ViewTraCount(9) As Integer                   '缓冲曲线的个数
    Private ViewTraceToolStripMenuItemFlag(9) As Boolean '第1百菜单栏的View Trace是否可用
    Private ViewTraceToolStripMenuItemCheckedFlag(9) As Boolean '二百菜单栏的View Trace是否被选中

    Private SingleSweep As Boolean = False

    ''' <summary>
    ''' The edges run in ascending order, and each neighbouring pair bounds one band, so six edges
    ''' give five bands. The outer edges come from FREQ_MINVALUE and FREQ_MAXVALUE, so changing
    ''' those moves the first and last bands.
    ''' </summary>
    Private Band_Range As Double() = {FREQ_MINVALUE, 0.15, 30, 300, 1000, FREQ_MAXVALUE}
    Private BaudRate As Double() = {300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 115200}
    Private preTraDataValue(100, 600) As Double
    Private settingLogoDefaultFlag As Boolean = True
    Private settingLogoPath As String = ""
    Dim pos As MouseEventArgs = Nothing

    Private PeakMoveFlag(20) As Boolean
    Dim CheckDataGridViewDataFlag As Boolean = False
    Dim Interval_pos As MouseEventArgs = Nothing
    Dim IntervalPink_pos As MouseEventArgs = Nothing
    Dim ScaleChangeFlag As Boolean = False
    Dim DocumentLeftLogo As Bitmap = My.Resources.EMIDocumentLogo
    Dim DocumentRightLogo As Bitmap = My.Resources.EMIDocumentLogo

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the form has no designer components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is still disposed even if components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Bounds are inclusive, so each array holds 5 traces of 601 points, indexed 0 to 4 and 0 to
    ''' 600.
    ''' </summary>
    Private TraPixelValue(4, 600) As Integer
    Private TraDataValue(4, 600) As Double
    Private TraReadCounter As Integer = 0
    ''' <summary>
    ''' An upper bound of 6 gives seven slots, indexed 0 to 6.
    ''' </summary>
    Private MkrXValue(6), MkrYValue(6) As Double
    Private DeltaMkrXValue(6), DeltaMkrYValue(6) As Double

    Private RecordFlag As Boolean = False
    Private RecordRunChangeFlag As Boolean = False
    Private TraStat(4, 2) As Integer    'first is Line 1~5, second is Active,view, Data_or_Correction

    Dim PauseFlag As Boolean = False
    Dim ConnectFlag As Boolean = False

    Dim IDNSelect As Boolean = False

    Private TimerRun As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even when disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

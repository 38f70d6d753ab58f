' Declares the Friend WithEvents control fields of ReadTraceForm: numbered warning and fail labels
' with their edit counterparts, printing components, a tab control with two pages, a title group
' box with two text boxes, and three labels. No member here holds logic; each field is Nothing
' until an instance is assigned to it, and because all are declared WithEvents, a method with a
' Handles clause naming a field is attached to the events of whatever object that field currently
' holds.
Option Explicit On
Imports NationalInstruments
Imports NationalInstruments.VisaNS
Imports System.Net.Sockets
Imports Microsoft.Win32
Imports System.Drawing.Printing

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' There are six EditFail labels, declared from 6 down to 1, while the Fail, Warning and
    ''' EditWarning groups each run from 20 down to 1, so code that pairs labels across groups by
    ''' number has matching partners only for 1 through 6.
    ''' </summary>
    Friend WithEvents EditFail6Label As System.Windows.Forms.Label
    Friend WithEvents EditFail5Label As System.Windows.Forms.Label
    Friend WithEvents EditFail4Label As System.Windows.Forms.Label
    Friend WithEvents EditFail3Label As System.Windows.Forms.Label
    Friend WithEvents EditFail2Label As System.Windows.Forms.Label
    Friend WithEvents EditFail1Label As System.Windows.Forms.Label
    ''' <summary>
    ''' Fail1Label to Fail20Label share the Label type; as separate fields they are reached only by
    ''' name, so any per-number loop has to map each number to its field itself.
    ''' </summary>
    Friend WithEvents Fail20Label As System.Windows.Forms.Label
    Friend WithEvents Fail19Label As System.Windows.Forms.Label
    Friend WithEvents Fail18Label As System.Windows.Forms.Label
    Friend WithEvents Fail17Label As System.Windows.Forms.Label
    Friend WithEvents Fail16Label As System.Windows.Forms.Label
    Friend WithEvents Fail15Label As System.Windows.Forms.Label
    Friend WithEvents Fail14Label As System.Windows.Forms.Label
    Friend WithEvents Fail13Label As System.Windows.Forms.Label
    Friend WithEvents Fail12Label As System.Windows.Forms.Label
    Friend WithEvents Fail11Label As System.Windows.Forms.Label
    Friend WithEvents Fail10Label As System.Windows.Forms.Label
    Friend WithEvents Fail9Label As System.Windows.Forms.Label
    Friend WithEvents Fail8Label As System.Windows.Forms.Label
    Friend WithEvents Fail7Label As System.Windows.Forms.Label
    Friend WithEvents Fail6Label As System.Windows.Forms.Label
    Friend WithEvents Fail5Label As System.Windows.Forms.Label
    Friend WithEvents Fail4Label As System.Windows.Forms.Label
    Friend WithEvents Fail3Label As System.Windows.Forms.Label
    Friend WithEvents Fail2Label As System.Windows.Forms.Label
    Friend WithEvents Fail1Label As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a new Label to a WithEvents field such as these detaches handlers from the old
    ''' object and attaches them to the new one, so swapping a label keeps its Handles methods
    ''' working.
    ''' </summary>
    Friend WithEvents Warning20Label As System.Windows.Forms.Label
    Friend WithEvents Warning19Label As System.Windows.Forms.Label
    Friend WithEvents Warning18Label As System.Windows.Forms.Label
    Friend WithEvents Warning17Label As System.Windows.Forms.Label
    Friend WithEvents Warning16Label As System.Windows.Forms.Label
    Friend WithEvents Warning15Label As System.Windows.Forms.Label
    Friend WithEvents Warning14Label As System.Windows.Forms.Label
    Friend WithEvents Warning13Label As System.Windows.Forms.Label
    Friend WithEvents Warning12Label As System.Windows.Forms.Label
    Friend WithEvents Warning11Label As System.Windows.Forms.Label
    Friend WithEvents Warning10Label As System.Windows.Forms.Label
    Friend WithEvents Warning9Label As System.Windows.Forms.Label
    Friend WithEvents Warning8Label As System.Windows.Forms.Label
    Friend WithEvents Warning7Label As System.Windows.Forms.Label
    Friend WithEvents Warning6Label As System.Windows.Forms.Label
    Friend WithEvents Warning5Label As System.Windows.Forms.Label
    Friend WithEvents Warning4Label As System.Windows.Forms.Label
    Friend WithEvents Warning3Label As System.Windows.Forms.Label
    Friend WithEvents Warning2Label As System.Windows.Forms.Label
    Friend WithEvents Warning1Label As System.Windows.Forms.Label
    ''' <summary>
    ''' EditWarning labels mirror the Warning labels one for one, twenty each.
    ''' </summary>
    Friend WithEvents EditWarning20Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning19Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning18Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning17Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning16Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning15Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning14Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning13Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning12Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning11Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning10Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning9Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning8Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning7Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning6Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning5Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning4Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning3Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning2Label As System.Windows.Forms.Label
    Friend WithEvents EditWarning1Label As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolStripButton raises Click like any button, so a Handles clause on this field runs when
    ''' the toolbar button is pressed.
    ''' </summary>
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A PrintDocument draws nothing by itself; pages come only from handlers of its PrintPage
    ''' event, which runs once per page until the handler sets HasMorePages to False.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' The preview renders whatever PrintDocument its Document property refers to, raising that
    ''' document's PrintPage events to build the preview pages.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents printerpreviewToolStripButton As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A PrintDialog returns DialogResult.OK when the user confirms; its chosen settings reach a
    ''' PrintDocument only through the dialog's Document or PrinterSettings.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' TabPage1 and TabPage2 appear in SetTabControl only once added to its TabPages collection;
    ''' the order they are added in sets the tab order.
    ''' </summary>
    Friend WithEvents SetTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' ClientTextBox and EUTTextBox hold free text, so their Text is an empty string, not Nothing,
    ''' when the user leaves them blank.
    ''' </summary>
    Friend WithEvents TitleGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ClientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EUTTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label

End Class

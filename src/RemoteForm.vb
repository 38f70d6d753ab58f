' Remote front panel for a networked instrument. The user types an IPv4 address into four boxes,
' and ClientButton_Click checks the instrument over VISA and then probes raw TCP ports. Bitmaps
' reach updateBMP from the reader object, which runs on a background thread with updateBMP and
' updateConnectState registered as callbacks; updateBMP keeps the latest frame in imageBmp for the
' Paint handler to draw. Painting and frame delivery share imageUpdateControlFlag as a handshake,
' so a frame that arrives mid-paint or while moveControlFlag is set is dropped. Every panel button
' sends one integer code to port 5700 on its own TCP connection, and StopClient is the common exit
' of each failure path. Frames can also be saved as PNG, optionally recoloured, or written to disk
' and mailed when a marker pixel turns pure red.
Imports System.Drawing.Imaging
Imports System.Net.Sockets
Imports NationalInstruments.VisaNS
Imports System.Text
Imports System.Globalization
Imports System.Threading

Public Class RemoteForm

    '有關 image update 的 變總
    Dim imageBmp As Bitmap      '目前 picture box顯示的 bmp 檔案                   
    Dim imageInstance As ImageReadClass      '  目前傳回 picture box 的 要顯示的 bmp 檔案
    ''' <summary>
    ''' Created in the constructor but started only in Load, after both callbacks are registered, so
    ''' the reader never runs without them.
    ''' </summary>
    Dim imageUpdateThread As Thread
    ''' <summary>
    ''' Handshake with Paint. It is False until the first Paint has drawn, and updateBMP replaces
    ''' imageBmp only while it is True.
    ''' </summary>
    Public imageUpdateControlFlag As Boolean
    ''' <summary>
    ''' Read here only by Paint. While it is True, Paint draws nothing and leaves
    ''' imageUpdateControlFlag False, so incoming frames are discarded.
    ''' </summary>
    Public moveControlFlag As Boolean

    Public Sub New()
        InitializeComponent()
        ' Blank 800 × 600 frame, so Paint has something valid to draw before the first frame
        ' arrives.
        imageBmp = New Bitmap(800, 600)
        imageInstance = New ImageReadClass
        ' The thread runs readBMP on the same imageInstance whose fields ipString, connectFlag and
        ' connectStateFlag the UI thread later writes.
        imageUpdateThread = New Thread(AddressOf imageInstance.readBMP)
        ' As a background thread it does not keep the process alive once the foreground threads
        ' have ended.
        imageUpdateThread.IsBackground = True
    End Sub

    ''' <summary>
    ''' Wires painting and the reader callbacks before the thread starts. Thread.Start throws if it
    ''' is called a second time, so this handler relies on running once per form instance.
    ''' </summary>
    Private Sub RemoteForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler JPGPictureBox9330.Paint, AddressOf JPGPictureBox9330_Paint
        ' updateBMP and updateConnectState both check InvokeRequired, so the reader may call them
        ' from its own thread.
        imageInstance.registerUpdateDelegate(AddressOf updateBMP)
        imageInstance.registerStateDelegate(AddressOf updateConnectState)
        imageUpdateThread.Start()
    End Sub


    ''' <summary>
    ''' Clearing connectFlag is the only stop signal given here. The background thread is not
    ''' joined.
    ''' </summary>
    Private Sub RemoteForm_Closing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        StopConnectThread()
        Console.WriteLine("Closing")
    End Sub

    ''' <summary>
    ''' Attached with AddHandler in Load rather than a Handles clause. It draws imageBmp at its
    ''' native size from the top-left corner, with the source and destination rectangles equal, so
    ''' no scaling occurs.
    ''' </summary>
    Private Sub JPGPictureBox9330_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Cleared first so that a call to updateBMP dispatched during drawing does not dispose
        ' imageBmp while DrawImage is using it.
        imageUpdateControlFlag = False
        Dim g As Graphics = e.Graphics
        ' Only a completed draw reopens the gate. If moveControlFlag is True, the flag stays False
        ' and every new frame is ignored until a later Paint draws again.
        If moveControlFlag = False Then
            g.DrawImage(imageBmp, New Rectangle(New Point(0, 0), imageBmp.Size), New Rectangle(New Point(0, 0), imageBmp.Size), GraphicsUnit.Pixel)
            imageUpdateControlFlag = True
        End If

    End Sub



    ''' <summary>
    ''' Moves the form into the connected state before probing. Every control enabled here is
    ''' disabled again by StopClient if any later step fails.
    ''' </summary>
    Private Sub ClientButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientButton.Click
        ' Switches the UI thread's culture for the rest of the session; this also applies to every
        ' later handler on that thread.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")

        IP1TextBox.Enabled = False
        IP2TextBox.Enabled = False
        IP3TextBox.Enabled = False
        IP4TextBox.Enabled = False
        Label1.Enabled = False
        Label2.Enabled = False
        Label3.Enabled = False
        ButtonSavejpeg.Enabled = True
        MainForm.SaveAsRemoteToolStripMenuItem.Enabled = True
        Dim NormalColor As Color = SystemColors.ButtonFace
        Label1.BackColor = NormalColor
        Label2.BackColor = NormalColor
        Label3.BackColor = NormalColor
        ClientButton.Enabled = False
        ClientStopButton.Enabled = True
        ButtonFrequency.Enabled = True
        ButtonSpan.Enabled = True
        ButtonAmplitude.Enabled = True
        ButtonAutoset.Enabled = True
        ButtonBwAvg.Enabled = True
        ButtonMeas.Enabled = True
        ButtonTrace.Enabled = True
        ButtonDisplay.Enabled = True
        ButtonSweep.Enabled = True
        ButtonEMC.Enabled = True
        ButtonLimitLine.Enabled = True
        ButtonTrigger.Enabled = True
        ButtonSweepMode.Enabled = True
        ButtonFile.Enabled = True
        ButtonSave.Enabled = True
        ButtonRecall.Enabled = True
        ButtonMarker.Enabled = True
        ButtonMarkerTo.Enabled = True
        ButtonPeakSearch.Enabled = True
        ButtonSequence.Enabled = True
        ButtonMode.Enabled = True
        ButtonSystem.Enabled = True
        ButtonPreset.Enabled = True
        ButtonQuickSave.Enabled = True

        ' Controls.Find searches nested containers because of True, and (0) takes the first match.
        ' Each of ButtonF1..ButtonF7 and Button0..Button9 must exist, or indexing the empty result
        ' throws outside the Try below.
        For i As Integer = 1 To 7 Step 1
            Me.Controls.Find("ButtonF" & i, True)(0).Enabled = True
        Next
        For i As Integer = 0 To 9 Step 1
            Me.Controls.Find("Button" & i, True)(0).Enabled = True
        Next

        ButtonDot.Enabled = True
        ButtonAddSub.Enabled = True
        ButtonUp.Enabled = True
        ButtonLeft.Enabled = True
        ButtonRight.Enabled = True
        ButtonDown.Enabled = True
        ButtonBKSP.Enabled = True
        ButtonEnter.Enabled = True
        ' E-mail settings are locked while connected; StopClient unlocks them.
        SettingEmailButton.Enabled = False
        MainForm.SettingEMailToolStripMenuItem.Enabled = False

        '設定email的 發送間隔時間
        Timer1.Interval = Val(SettingEmailForm.IntervalNumericUpDown.Value) * 1000 * 60
        imageInstance.ipString = IP1TextBox.Text & "." & IP2TextBox.Text & "." & IP3TextBox.Text & "." & IP4TextBox.Text

        ' ConnectCheck runs on the UI thread, so the form does not respond during the query and
        ' the port probes. An instrument that cannot be reached or does not answer is reported.
        Try
            ' Any exception from VISA or the sockets, such as a timeout or an unknown resource,
            ' ends here and restores the disconnected state through StopClient.
            ConnectCheck()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Connect Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
            StopClient()
        End Try

    End Sub

    ''' <summary>
    ''' Connection check in three stages: a VISA identity query decides the model, a 3-second probe
    ''' of port 5700 hands over to the reader object, and a fallback probe of port 8890 asks the MDI
    ''' parent to switch forms. Exceptions are not caught here but in the caller.
    ''' </summary>
    Private Sub ConnectCheck()
        Dim sessionNew As MessageBasedSession
        Dim socket1 As Net.Sockets.TcpClient
        Dim socket2 As Net.Sockets.TcpClient

        Dim socketResult1 As IAsyncResult
        Dim socketResult2 As IAsyncResult

        Dim tmpString As String = ""

        '建立TCP/IP 連線 Server 5700 port
        Dim m_ResourceManager As ResourceManager = ResourceManager.GetLocalManager
        sessionNew = m_ResourceManager.Open("TCPIP0::" & IP1TextBox.Text & "." & IP2TextBox.Text & "." & IP3TextBox.Text & "." & IP4TextBox.Text & "::inst0::INSTR")

        ' VISA timeout in milliseconds. A query that gets no reply within 5 s throws and goes to
        ' the caller's Catch.
        sessionNew.Timeout = 5000

        sessionNew.TerminationCharacterEnabled = False
        ' Termination is switched off while the character changes and then back on, so reads stop
        ' at a line feed (0x0A). SendEndEnabled marks the end of each write.
        sessionNew.TerminationCharacter = Convert.ToByte(&HA)
        sessionNew.TerminationCharacterEnabled = True
        sessionNew.SendEndEnabled = True

        ' Standard SCPI identification query. The reply is only searched for substrings, never
        ' parsed.
        tmpString = sessionNew.Query("*idn?")
        sessionNew.Clear()
        ' A reply containing "V3" decides ButtonEMC's visibility, and one containing "V2" is
        ' refused. A reply with neither leaves ButtonEMC unchanged and goes straight to the port
        ' probes.
        If InStr(tmpString, "V3") > 0 Then
            ' Sets full span and reads it back in one command string. A reply containing "3.25"
            ' shows the EMC key, "3.00" hides it, and any other value leaves it unchanged.
            tmpString = sessionNew.Query(":FREQ:SPAN:FULL;:FREQ:SPAN?")
            If InStr(tmpString, "3.25") > 0 Then
                ButtonEMC.Visible = True
            ElseIf InStr(tmpString, "3.00") > 0 Then
                ButtonEMC.Visible = False
            End If
        ElseIf InStr(tmpString, "V2") > 0 Then
            ButtonEMC.Visible = False
            MessageBox.Show("Model Error!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            StopClient()
            Exit Sub
        End If

        ' First probe: port 5700, the same port SendKeypadvalue uses. BeginConnect plus a bounded
        ' WaitOne caps the UI stall at about 3 s instead of the OS connect timeout.
        socket1 = New Net.Sockets.TcpClient
        socketResult1 = socket1.BeginConnect(IP1TextBox.Text & "." & IP2TextBox.Text & "." & IP3TextBox.Text & "." & IP4TextBox.Text, 5700, Nothing, Nothing)
        socketResult1.AsyncWaitHandle.WaitOne(3000, True)
        ' Both the handshake and the completion must have finished within the wait. The probe
        ' socket is closed either way, because the reader object is only told to proceed through
        ' the two flags below.
        If socket1.Connected And socketResult1.IsCompleted Then
            socket1.Close()
            imageInstance.connectStateFlag = False
            imageInstance.connectFlag = True
        Else
            socket1.Close()
            ' Second probe, used only when 5700 did not answer: port 8890 with the same 3-second
            ' limit.
            socket2 = New Net.Sockets.TcpClient
            socketResult2 = socket2.BeginConnect(IP1TextBox.Text & "." & IP2TextBox.Text & "." & IP3TextBox.Text & "." & IP4TextBox.Text, 8890, Nothing, Nothing)
            socketResult2.AsyncWaitHandle.WaitOne(3000, True)
            If socketResult2.IsCompleted And socket2.Connected Then
                socket2.Close()
                ' The cast assumes this form is hosted as an MDI child of MainForm. The four octet
                ' strings and False are passed on to RemoteFormChange.
                Dim tempParent As MainForm = Me.MdiParent
                tempParent.RemoteFormChange(IP1TextBox.Text, IP2TextBox.Text, IP3TextBox.Text, IP4TextBox.Text, False)
            Else
                socket2.Close()
                ' Neither port answered within its 3 s, so this is a network or address failure
                ' rather than a VISA one.
                MessageBox.Show("Connect Failed!" & vbNewLine & "Check Internet And IP Address!", "Connect Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                StopClient()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only clears the reader's connectFlag. Unlike StopClient, it leaves the controls alone, which
    ''' suits the form-closing path.
    ''' </summary>
    Sub StopConnectThread()
        imageInstance.connectFlag = False
    End Sub

    Private Sub ClientStopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientStopButton.Click

        StopClient()


    End Sub

    ''' <summary>
    ''' Returns the form to the disconnected state: it clears connectFlag, re-enables address entry
    ''' and the e-mail settings, and disables every instrument key. It is called from the Stop
    ''' button, from each failure in ClientButton_Click and ConnectCheck, and from
    ''' updateConnectState.
    ''' </summary>
    Function StopClient()
        imageInstance.connectFlag = False
        ClientStopButton.Enabled = False
        ClientButton.Enabled = True
        IP1TextBox.Enabled = True
        IP2TextBox.Enabled = True
        IP3TextBox.Enabled = True
        IP4TextBox.Enabled = True
        Label1.Enabled = True
        Label2.Enabled = True
        Label3.Enabled = True
        ' The labels get a different colour from the ButtonFace set in ClientButton_Click, so
        ' their colour shows which state the form is in.
        Dim NormalColor As Color = SystemColors.ActiveCaptionText
        Label1.BackColor = NormalColor
        Label2.BackColor = NormalColor
        Label3.BackColor = NormalColor

        ButtonFrequency.Enabled = False
        ButtonSpan.Enabled = False
        ButtonAmplitude.Enabled = False
        ButtonAutoset.Enabled = False
        ButtonBwAvg.Enabled = False
        ButtonMeas.Enabled = False
        ButtonTrace.Enabled = False
        ButtonDisplay.Enabled = False
        ButtonSweep.Enabled = False
        ButtonEMC.Enabled = False
        ButtonLimitLine.Enabled = False
        ButtonTrigger.Enabled = False
        ButtonSweepMode.Enabled = False
        ButtonFile.Enabled = False
        ButtonSave.Enabled = False
        ButtonRecall.Enabled = False
        ButtonMarker.Enabled = False
        ButtonMarkerTo.Enabled = False
        ButtonPeakSearch.Enabled = False
        ButtonSequence.Enabled = False
        ButtonMode.Enabled = False
        ButtonSystem.Enabled = False
        ButtonPreset.Enabled = False
        ButtonQuickSave.Enabled = False

        ButtonF1.Enabled = False
        ButtonF2.Enabled = False
        ButtonF3.Enabled = False
        ButtonF4.Enabled = False
        ButtonF5.Enabled = False
        ButtonF6.Enabled = False
        ButtonF7.Enabled = False
        Button0.Enabled = False
        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Button6.Enabled = False
        Button7.Enabled = False
        Button8.Enabled = False
        Button9.Enabled = False
        ButtonDot.Enabled = False
        ButtonAddSub.Enabled = False
        ButtonUp.Enabled = False
        ButtonLeft.Enabled = False
        ButtonRight.Enabled = False
        ButtonDown.Enabled = False
        ButtonBKSP.Enabled = False
        ButtonEnter.Enabled = False
        ' The e-mail settings are unlocked only while disconnected, mirroring the lock in
        ' ClientButton_Click.
        SettingEmailButton.Enabled = True
        MainForm.SettingEMailToolStripMenuItem.Enabled = True
        Return Nothing
    End Function

    ''' <summary>
    ''' The first octet is limited to 1–223. An empty box skips the whole block, so deleting text
    ''' does not disable ClientButton.
    ''' </summary>
    Private Sub IP1TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP1TextBox.TextChanged
        If IP1TextBox.Text <> "" Then
            ' With string-to-number comparison, "0" fails the lower bound and "300" fails the
            ' upper one. KeyPress lets only digits and backspace reach the box, so the text should
            ' convert.
            If (IP1TextBox.Text <= 0) Or (IP1TextBox.Text > 223) Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 1 and 223", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Setting Text raises TextChanged again; the new "223" is in range, so the nested
                ' call only re-evaluates ClientButton and focus.
                IP1TextBox.Text = 223
            End If

            ' ClientButton is enabled only when all four boxes hold text. This is checked again in
            ' every box's handler because any box can be filled last.
            If (IP1TextBox.Text <> "" And IP2TextBox.Text <> "" And IP3TextBox.Text <> "" And IP4TextBox.Text <> "") Then
                ClientButton.Enabled = True
            Else
                ClientButton.Enabled = False
            End If

            ' Three digits means the octet is complete, so focus moves on. For example, typing
            ' "192" jumps to the second box.
            If (IP1TextBox.TextLength = 3) Then
                IP2TextBox.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the first box, with a 0–255 range. Too large a value is replaced by "255",
    ''' which re-enters this handler once.
    ''' </summary>
    Private Sub IP2TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP2TextBox.TextChanged
        If IP2TextBox.Text <> "" Then
            ' Typing "256" trips the upper bound. The lower bound cannot trip with digit-only
            ' input.
            If (IP2TextBox.Text > 255) Or (IP2TextBox.Text < 0) Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP2TextBox.Text = 255
            End If
            If (IP1TextBox.Text <> "" And IP2TextBox.Text <> "" And IP3TextBox.Text <> "" And IP4TextBox.Text <> "") Then
                ClientButton.Enabled = True
            Else
                ClientButton.Enabled = False
            End If
            If (IP2TextBox.TextLength = 3) Then
                IP3TextBox.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same range, reset and auto-advance rules as the second box, advancing to the fourth.
    ''' </summary>
    Private Sub IP3TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP3TextBox.TextChanged
        If IP3TextBox.Text <> "" Then
            If (IP3TextBox.Text > 255) Or (IP3TextBox.Text < 0) Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP3TextBox.Text = 255
            End If
            If (IP1TextBox.Text <> "" And IP2TextBox.Text <> "" And IP3TextBox.Text <> "" And IP4TextBox.Text <> "") Then
                ClientButton.Enabled = True
            Else
                ClientButton.Enabled = False
            End If
            If (IP3TextBox.TextLength = 3) Then
                IP4TextBox.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same range and reset rules. The last box has no auto-advance.
    ''' </summary>
    Private Sub IP4TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP4TextBox.TextChanged
        If IP4TextBox.Text <> "" Then
            If (IP4TextBox.Text > 255) Or (IP4TextBox.Text < 0) Then
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP4TextBox.Text = 255
            End If
            If (IP1TextBox.Text <> "" And IP2TextBox.Text <> "" And IP3TextBox.Text <> "" And IP4TextBox.Text <> "") Then
                ClientButton.Enabled = True
            Else
                ClientButton.Enabled = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Filters keystrokes for the first octet. The dot acts only as a move to the next box.
    ''' </summary>
    Private Sub IP1TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP1TextBox.KeyPress
        ' And binds tighter than Or, so this reads as (digit) Or backspace. Every other key, the
        ' dot included, is swallowed by Handled = True.
        If ((e.KeyChar >= "0") And (e.KeyChar <= "9") Or (e.KeyChar = ChrW(8))) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        ' A dot after at least one digit moves focus to the next box; in an empty box it is
        ' ignored.
        If ((e.KeyChar = ".") And (IP1TextBox.Text <> "")) Then
            IP2TextBox.Focus()
        End If
    End Sub


    Private Sub IP2TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP2TextBox.KeyPress
        If ((e.KeyChar >= "0") And (e.KeyChar <= "9") Or (e.KeyChar = ChrW(8))) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        If ((e.KeyChar = ".") And (IP2TextBox.Text <> "")) Then
            IP3TextBox.Focus()
        End If
        ' Backspace in an empty box moves focus back to the previous octet, so the four boxes edit
        ' like one field.
        If ((e.KeyChar = ChrW(8)) And (IP2TextBox.Text = "")) Then
            IP1TextBox.Focus()
        End If
    End Sub

    Private Sub IP3TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP3TextBox.KeyPress
        If ((e.KeyChar >= "0") And (e.KeyChar <= "9") Or (e.KeyChar = ChrW(8))) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        If ((e.KeyChar = ".") And (IP3TextBox.Text <> "")) Then
            IP4TextBox.Focus()
        End If
        If ((e.KeyChar = ChrW(8)) And (IP3TextBox.Text = "")) Then
            IP2TextBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The last box has no forward move on a dot; it only steps back on backspace when empty.
    ''' </summary>
    Private Sub IP4TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP4TextBox.KeyPress
        If ((e.KeyChar >= "0") And (e.KeyChar <= "9") Or (e.KeyChar = ChrW(8))) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

        If ((e.KeyChar = ChrW(8)) And (IP4TextBox.Text = "")) Then
            IP3TextBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each instrument key sends one fixed integer through SendKeypadvalue. These front-panel keys
    ''' use 0–23 in order.
    ''' </summary>
    Private Sub ButtonFrequency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFrequency.Click
        SendKeypadvalue(0)
    End Sub

    Private Sub ButtonSpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpan.Click
        SendKeypadvalue(1)
    End Sub

    Private Sub ButtonAmplitude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAmplitude.Click
        SendKeypadvalue(2)
    End Sub

    Private Sub ButtonAutoset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAutoset.Click
        SendKeypadvalue(3)
    End Sub

    Private Sub ButtonBwAvg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBwAvg.Click
        SendKeypadvalue(4)
    End Sub

    Private Sub ButtonMeas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMeas.Click
        SendKeypadvalue(5)
    End Sub

    Private Sub ButtonTrace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTrace.Click
        SendKeypadvalue(6)
    End Sub

    Private Sub ButtonDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDisplay.Click
        SendKeypadvalue(7)
    End Sub

    Private Sub ButtonSweep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSweep.Click
        SendKeypadvalue(8)
    End Sub

    Private Sub ButtonEMC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEMC.Click
        SendKeypadvalue(9)
    End Sub
    Private Sub ButtonLimitLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLimitLine.Click
        SendKeypadvalue(10)
    End Sub

    Private Sub ButtonTrigger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTrigger.Click
        SendKeypadvalue(11)
    End Sub

    Private Sub ButtonSweepMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSweepMode.Click
        SendKeypadvalue(12)
    End Sub

    Private Sub ButtonFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFile.Click
        SendKeypadvalue(13)
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        SendKeypadvalue(14)
    End Sub

    Private Sub ButtonRecall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRecall.Click
        SendKeypadvalue(15)
    End Sub

    Private Sub ButtonMarker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMarker.Click
        SendKeypadvalue(16)
    End Sub

    Private Sub ButtonMarkerTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMarkerTo.Click
        SendKeypadvalue(17)
    End Sub

    Private Sub ButtonPeakSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPeakSearch.Click
        SendKeypadvalue(18)
    End Sub
    Private Sub ButtonSequence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSequence.Click
        SendKeypadvalue(19)
    End Sub

    Private Sub ButtonMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMode.Click
        SendKeypadvalue(20)
    End Sub
    Private Sub ButtonSystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSystem.Click
        SendKeypadvalue(21)
    End Sub

    Private Sub ButtonPreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPreset.Click
        SendKeypadvalue(22)
    End Sub

    Private Sub ButtonQuickSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonQuickSave.Click
        SendKeypadvalue(23)
    End Sub

    ''' <summary>
    ''' The soft keys F1–F7 use the consecutive codes 32–38.
    ''' </summary>
    Private Sub ButtonF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF1.Click
        SendKeypadvalue(32)
    End Sub

    Private Sub ButtonF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF2.Click
        SendKeypadvalue(33)
    End Sub

    Private Sub ButtonF3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF3.Click
        SendKeypadvalue(34)
    End Sub

    Private Sub ButtonF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF4.Click
        SendKeypadvalue(35)
    End Sub

    Private Sub ButtonF5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF5.Click
        SendKeypadvalue(36)
    End Sub

    Private Sub ButtonF6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF6.Click
        SendKeypadvalue(37)
    End Sub

    Private Sub ButtonF7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonF7.Click
        SendKeypadvalue(38)
    End Sub

    ''' <summary>
    ''' The digit keys 0–9 use the consecutive codes 48–57.
    ''' </summary>
    Private Sub Button0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button0.Click
        SendKeypadvalue(48)
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SendKeypadvalue(49)
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SendKeypadvalue(50)
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        SendKeypadvalue(51)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        SendKeypadvalue(52)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        SendKeypadvalue(53)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        SendKeypadvalue(54)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        SendKeypadvalue(55)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        SendKeypadvalue(56)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        SendKeypadvalue(57)
    End Sub

    ''' <summary>
    ''' Dot and sign keys use 46 and 45.
    ''' </summary>
    Private Sub ButtonDot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDot.Click
        SendKeypadvalue(46)
    End Sub

    Private Sub ButtonAddSub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddSub.Click
        SendKeypadvalue(45)
    End Sub


    ''' <summary>
    ''' Opens a new TCP connection to port 5700 for each key press, writes the code as decimal text
    ''' and closes. Connect is synchronous, so an unreachable host blocks the UI until the OS
    ''' connect timeout and then shows the error.
    ''' </summary>
    Function SendKeypadvalue(ByVal val As Integer)
        Dim socketForServerComm As System.Net.Sockets.TcpClient
        Dim networkStream As NetworkStream
        Dim socketReady As Boolean = False

        socketForServerComm = New TcpClient()
        'Try to connect
        Try
            ' The address is re-read from the boxes on every press. They are disabled while
            ' connected, so it matches the address that was checked.
            socketForServerComm.Connect(IP1TextBox.Text & "." & IP2TextBox.Text & "." & IP3TextBox.Text & "." & IP4TextBox.Text, 5700)
            socketReady = True
        Catch ex As Exception
            socketReady = False
            MessageBox.Show(ex.Message, "Command ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        'Send messgae to Server 
        If socketReady Then

            Try
                networkStream = socketForServerComm.GetStream()

                ' The code goes out as its decimal digits with no delimiter or length prefix. For
                ' example, 117 becomes the three bytes for "117", and 0 becomes a single byte.
                Dim RtextByte() As Byte = System.Text.Encoding.Default.GetBytes(CStr(val))
                networkStream.Write(RtextByte, 0, RtextByte.Length)
                networkStream.Close()
                networkStream.Dispose()
            Catch Keypad_Value As Exception
                MessageBox.Show(Keypad_Value.Message, "Command ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            '關閉socket
            socketForServerComm.Close()
        End If

        ' Declared with no return type, so it returns Object; callers ignore the Nothing it
        ' returns.
        Return Nothing
    End Function


    ''' <summary>
    ''' The arrow keys send 117, 108, 114 and 100 for up, left, right and down.
    ''' </summary>
    Private Sub ButtonUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUp.Click
        SendKeypadvalue(117)
    End Sub

    Private Sub ButtonLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLeft.Click
        SendKeypadvalue(108)
    End Sub

    Private Sub ButtonRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRight.Click
        SendKeypadvalue(114)
    End Sub

    Private Sub ButtonDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDown.Click
        SendKeypadvalue(100)
    End Sub

    ''' <summary>
    ''' Backspace and Enter send 66 and 71.
    ''' </summary>
    Private Sub ButtonBKSP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBKSP.Click
        SendKeypadvalue(66)
    End Sub

    Private Sub ButtonEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEnter.Click
        SendKeypadvalue(71)
    End Sub

    Private Sub ButtonSavejpeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSavejpeg.Click
        SaveBitMap()

    End Sub

    ''' <summary>
    ''' Captures the screen box into a bitmap, asks for a file name and writes a PNG. In toner mode,
    ''' a fixed screen region is recoloured pixel by pixel first.
    ''' </summary>
    Function SaveBitMap()

        ' Height - 40 leaves out the toolstrip, so a 640-high form gives an 800 × 600 image. Only
        ' SplitterDistance - 1 = 798 columns of the screen box are rendered.
        Dim TempBitMap As New Bitmap(800, Me.Height - 40)
        Dim PixelColor As Color
        '抓整張畫面
        JPGPictureBox9330.DrawToBitmap(TempBitMap, New Rectangle(0, 0, SplitContainer1.SplitterDistance - 1, Me.Height - 40))

        Dim SaveColor As Color
        Dim TempGraph As Graphics = Graphics.FromImage(TempBitMap)

        ' The capture above has already been taken, so this repaint does not affect the saved
        ' image.
        Me.Refresh()

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If SaveFileDialog1.FileName <> "" Then
                ' Toner mode changes only pixels inside the region checked below; everything else
                ' is saved as captured.
                If SaveTypeForm.SaveTonerRadioButton.Checked = True Then
                    ''存檔為彩色模式
                    Dim gray As Integer

                    ' GetPixel/SetPixel on every pixel is slow, but the loop bounds follow the
                    ' bitmap's real size, so a shorter form cannot index out of range.
                    For x As Integer = 0 To TempBitMap.Width - 1

                        For y As Integer = 0 To TempBitMap.Height - 1
                            PixelColor = TempBitMap.GetPixel(x, y)


                            ' Fixed region x 0–620 and y 62–512. A pixel at (700, 100) or (10, 20)
                            ' is left untouched.
                            If (x >= 0 AndAlso x <= 620 AndAlso y >= 62 AndAlso y <= 512) Then

                                gray = 1 * PixelColor.R + 1 * PixelColor.G + 1 * PixelColor.B '抓取灰度
                                ' Integer division by "/" yields a Double that is rounded on
                                ' assignment. A sum of 360 gives 120; a sum of 1 gives 0.33, which
                                ' rounds to 0, so near-black pixels also take the gray = 0 branch.
                                gray = gray / 3
                                ' The first matching branch wins, so pure black, or any pixel
                                ' whose mean rounds to 0, becomes white before the exact colour
                                ' tests run.
                                If (gray = 0) Then
                                    SaveColor = Color.FromArgb(255, 255, 255)
                                ElseIf (PixelColor.R = 98 AndAlso PixelColor.G = 98 AndAlso PixelColor.B = 98) Then
                                    SaveColor = Color.FromArgb(200, 200, 200)
                                ElseIf (PixelColor.R = 255 AndAlso PixelColor.G = 255 AndAlso PixelColor.B = 0) Then
                                    SaveColor = Color.FromArgb(0, 0, 0)
                                ElseIf (PixelColor.R = 192 AndAlso PixelColor.G = 192 AndAlso PixelColor.B = 192) Then
                                    SaveColor = Color.FromArgb(255, 255, 255)
                                ElseIf (PixelColor.R = 0 AndAlso PixelColor.G = 255 AndAlso PixelColor.B = 0) Then
                                    SaveColor = Color.FromArgb(0, 255, 0)
                                ElseIf (PixelColor.R = 0 AndAlso PixelColor.G = 128 AndAlso PixelColor.B = 255) Then
                                    SaveColor = Color.FromArgb(0, 128, 255)
                                ElseIf (PixelColor.R = 74 AndAlso PixelColor.G = 84 AndAlso PixelColor.B = 86) Then
                                    SaveColor = Color.FromArgb(255, 255, 255)
                                ElseIf (PixelColor.R = 240 AndAlso PixelColor.G = 128 AndAlso PixelColor.B = 16) Then
                                    SaveColor = Color.FromArgb(240, 128, 16)
                                ElseIf (PixelColor.R = 0 AndAlso PixelColor.G = 220 AndAlso PixelColor.B = 255) Then
                                    SaveColor = Color.FromArgb(0, 220, 255)
                                ElseIf (PixelColor.R = 255 AndAlso PixelColor.G = 128 AndAlso PixelColor.B = 0) Then
                                    SaveColor = Color.FromArgb(255, 128, 0)
                                Else
                                    ' Any colour not listed becomes its mean grey. For example,
                                    ' (90, 120, 150) gives a sum of 360, a mean of 120, and so
                                    ' (120, 120, 120).
                                    SaveColor = Color.FromArgb(gray, gray, gray)
                                End If
                                TempBitMap.SetPixel(x, y, SaveColor)

                            End If

                        Next
                    Next

                End If
                ' The file is always written as PNG, whatever extension the chosen name has.
                TempBitMap.Save(SaveFileDialog1.FileName, ImageFormat.Png)
            End If
        End If
        Return Nothing
    End Function

    '從remote端存檔
    Function SaveRemotePng()
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If SaveFileDialog1.FileName <> "" Then

                Dim FSave As New Bitmap(JPGPictureBox9330.Image.Width, JPGPictureBox9330.Image.Height)

                FSave = JPGPictureBox9330.Image

            End If
        End If
        Return Nothing
    End Function


    Private Sub SettingEmailButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingEmailButton.Click
        SettingEmailForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the current frame as Picture.png in the process's current directory, then calls
    ''' SettingEmailForm.SendEmail. The file is written before SendEmail runs.
    ''' </summary>
    Function SendEmailTempBitmap()
        Dim TempBitmap As New Bitmap(JPGPictureBox9330.Image.Width, JPGPictureBox9330.Image.Height)
        TempBitmap = imageBmp
        ' CurDir is the current working directory, which a file dialog can change, so the path is
        ' resolved again on each call.
        TempBitmap.Save(IO.Path.Combine(CurDir(), "Picture.png"), ImageFormat.Png)

        SettingEmailForm.SendEmail()

        Return Nothing
    End Function

    ''' <summary>
    ''' Frame callback from the reader object. On the UI thread it swaps in a clone of the new
    ''' bitmap, checks the e-mail trigger pixel and requests a repaint.
    ''' </summary>
    Private Sub updateBMP(ByVal bmp As Bitmap)
        If JPGPictureBox9330.InvokeRequired Then
            Dim d As New ImageUpdateDelegate(AddressOf updateBMP)
            ' Invoke is synchronous, so the calling thread waits until the UI thread has finished
            ' handling this frame.
            Me.Invoke(d, New Object() {bmp})
        Else
            ' A frame arriving while Paint is drawing, or while moveControlFlag blocks painting,
            ' is discarded rather than queued.
            If imageUpdateControlFlag Then
                ' The clone leaves the caller free to reuse its bitmap once this returns. Paint
                ' draws only from imageBmp. The frame it replaces is released.
                imageBmp.Dispose()
                imageBmp = CType(bmp.Clone(), Bitmap)
                ' Single mode sends one e-mail the first time the trigger pixel is red, then
                ' unticks the checkbox so later frames do not send again.
                If SettingEmailForm.SendemailCheckBox.Checked = True _
                    AndAlso SettingEmailForm.SendModeSingleRadioButton.Checked Then
                    Dim Pixel1 As Color
                    Dim Pixel2 As Color
                    Dim Pixel3 As Color
                    ' The trigger pixel at (260, 580) must lie inside the frame, so frames need to
                    ' be at least 261 × 581. All three reads test the same pixel, and together
                    ' they require exactly (255, 0, 0).
                    Pixel1 = imageBmp.GetPixel(260, 580)
                    If Pixel1.R = 255 Then
                        Pixel2 = imageBmp.GetPixel(260, 580)
                        If Pixel2.G = 0 Then
                            Pixel3 = imageBmp.GetPixel(260, 580)
                            If Pixel3.B = 0 Then
                                ' The mail is built from imageBmp, which already holds the new
                                ' frame at this point.
                                SendEmailTempBitmap()
                                SettingEmailForm.SendemailCheckBox.Checked = False
                            End If
                        End If
                    End If

                ElseIf SettingEmailForm.SendemailCheckBox.Checked = True _
                    AndAlso SettingEmailForm.SendModeRepeatRadioButton.Checked AndAlso Timer1.Enabled = False Then
                    Dim Pixel1 As Color
                    Dim Pixel2 As Color
                    Dim Pixel3 As Color

                    ' Repeat mode applies the same pixel test, but only while Timer1 is stopped.
                    ' That timer enforces the gap between mails.
                    Pixel1 = imageBmp.GetPixel(260, 580)
                    If Pixel1.R = 255 Then
                        Pixel2 = imageBmp.GetPixel(260, 580)
                        If Pixel2.G = 0 Then
                            Pixel3 = imageBmp.GetPixel(260, 580)
                            If Pixel3.B = 0 Then
                                SendEmailTempBitmap()
                                ' Starting the timer blocks further sends until Timer1_Tick stops
                                ' it one interval later. For example, an interval of 5 minutes
                                ' gives 5 × 1000 × 60 = 300000 ms.
                                Timer1.Enabled = True
                            End If
                        End If
                    End If
                End If

                ' Invalidate only queues a paint. Paint then clears and resets
                ' imageUpdateControlFlag around drawing the new imageBmp.
                JPGPictureBox9330.Invalidate()
                ' Pumps the queued paint before returning, so the frame is drawn while the reader
                ' thread is still waiting in Invoke.
                System.Windows.Forms.Application.DoEvents()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Connection-state callback from the reader object. False shows an error and resets the form
    ''' through StopClient; True is ignored.
    ''' </summary>
    Private Sub updateConnectState(ByVal flag As Boolean)
        If Me.InvokeRequired Then
            Dim d As New ImageStateDelegate(AddressOf updateConnectState)
            Me.Invoke(d, New Object() {flag})
        Else
            ' Runs on the UI thread after marshalling, so StopClient can safely change the
            ' controls.
            If flag = False Then
                MessageBox.Show("Connect Failed!!!", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                StopClient()
            End If
        End If

    End Sub

    ''' <summary>
    ''' One-shot gate for repeat e-mail: updateBMP enables the timer after a send, and the first
    ''' tick disables it, allowing the next send.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
    End Sub

    Private Sub JPGPictureBox9330_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JPGPictureBox9330.Click
    End Sub


End Class

' Shows a live image streamed from a networked instrument and lets the user press its front-panel
' keys remotely. The constructor creates an ImageRead930Class reader and a background thread on
' its readBMP method. Load registers the form's frame and connection-state callbacks on that
' reader, then starts the thread; the reader calls back into updateBMP and updateConnectState,
' which marshal onto the UI thread. Connecting probes port 8890 and then port 5700: success on
' 8890 raises the reader's flags, while success on 5700 hands the address to the MDI parent
' instead. Each key button opens a fresh connection to port 8890 and sends one number as text, and
' accepted frames can be saved as PNG or mailed when a given pixel turns red.
Imports System.Threading
Imports System.Net.Sockets
Imports System.Drawing.Imaging

Public Class RemoteForm930
    ''' <summary>
    ''' Frame currently on screen. It starts as a blank 800x600 bitmap so Paint has something to
    ''' draw before the first frame arrives, and updateBMP replaces it with each accepted frame.
    ''' </summary>
    Dim imageBmp As Bitmap
    Dim imageInstance As ImageRead930Class
    ''' <summary>
    ''' Runs imageInstance.readBMP. As a background thread it does not keep the process alive once
    ''' the foreground threads end.
    ''' </summary>
    Dim imageUpdateThread As Thread
    ''' <summary>
    ''' Handshake between painting and frame updates. Paint clears it on entry and sets it again
    ''' only after drawing, and updateBMP discards any frame that arrives while it is False. Its
    ''' default is False, so frames that come before the first Paint are dropped.
    ''' </summary>
    Public imageUpdateControlFlag As Boolean
    ''' <summary>
    ''' While True, Paint neither draws nor raises imageUpdateControlFlag, so updateBMP keeps
    ''' discarding frames until a later Paint runs with this flag False.
    ''' </summary>
    Public moveControlFlag As Boolean
    Public Sub New()
        InitializeComponent()
        imageBmp = New Bitmap(800, 600)
        imageInstance = New ImageRead930Class
        ' The thread is only created here. Load starts it after both callbacks are registered, so
        ' the reader already has its receivers when it begins running.
        imageUpdateThread = New Thread(AddressOf imageInstance.readBMP)
        imageUpdateThread.IsBackground = True
    End Sub

    Private Sub RemoteForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Paint is wired here with AddHandler rather than by a Handles clause.
        AddHandler JPGPictureBox.Paint, AddressOf JPGPictureBox_Paint
        imageInstance.registerUpdateDelegate(New Image930UpdateDelegate(AddressOf updateBMP))
        imageInstance.registerStateDelegate(New Image930StateDelegate(AddressOf updateConnectState))
        ' Start must come after the two registrations above, because a thread can only be started
        ' once.
        imageUpdateThread.Start()
    End Sub

    Private Sub RemoteForm_Closing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        ' This only lowers the reader's connectFlag. The thread is not joined here; being a
        ' background thread, it does not block process exit.
        StopConnectThread()
        Console.WriteLine("Closing")
    End Sub

    '重繪圖片
    Private Sub JPGPictureBox_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs)

        ' The flag is cleared before drawing, so a frame arriving while this paint runs is
        ' discarded instead of replacing imageBmp mid-draw.
        imageUpdateControlFlag = False
        Dim g As Graphics = e.Graphics
        If moveControlFlag = False Then
            ' The source and destination rectangles are both the bitmap's own size at the origin,
            ' so the frame is drawn 1:1 with no scaling.
            g.DrawImage(imageBmp, New Rectangle(New Point(0, 0), imageBmp.Size), New Rectangle(New Point(0, 0), imageBmp.Size), GraphicsUnit.Pixel)
            imageUpdateControlFlag = True
        End If
    End Sub

    '進行連接      
    Private Sub ClientButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientButton.Click

        ' Locks the address fields while connected. StopClient reverses each enable and colour
        ' change made in this handler.
        IP1TextBox.Enabled = False
        IP2TextBox.Enabled = False
        IP3TextBox.Enabled = False
        IP4TextBox.Enabled = False


        Label1.Enabled = False
        Label2.Enabled = False
        Label3.Enabled = False

        ButtonSavejpeg.Enabled = True
        MainForm.SaveAsRemoteToolStripMenuItem.Enabled = True


        '設定為顏色
        Dim labelColor As Color = SystemColors.ButtonFace
        Label1.BackColor = labelColor
        Label2.BackColor = labelColor
        Label3.BackColor = labelColor

        ClientButton.Enabled = False
        ClientStopButton.Enabled = True


        ButtonFrequency.Enabled = True
        ButtonSpan.Enabled = True
        ButtonAmplitude.Enabled = True
        ButtonAutoset.Enabled = True
        ButtonBwAvg.Enabled = True
        ButtonSweep.Enabled = True
        ButtonTrace.Enabled = True
        ButtonDisplay.Enabled = True
        ButtonMeas.Enabled = True
        ButtonLimitLine.Enabled = True
        ButtonSequence.Enabled = True
        ButtonTrigger.Enabled = True
        ButtonFile.Enabled = True
        ButtonQuickSave.Enabled = True
        ButtonSave.Enabled = True
        ButtonRecall.Enabled = True
        ButtonMarker.Enabled = True
        ButtonMarkerTo.Enabled = True
        ButtonPeakSearch.Enabled = True
        ButtonPreset.Enabled = True
        ButtonMode.Enabled = True
        ButtonSystem.Enabled = True

        ' Controls.Find with True searches nested containers and takes the first match. Controls
        ' named ButtonF1 to ButtonF7 and Button0 to Button9 must therefore exist, or indexing (0)
        ' throws.
        Dim i As Integer
        For i = 1 To 7
            Me.Controls.Find("ButtonF" & i, True)(0).Enabled = True
        Next

        For i = 0 To 9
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

        SettingEmailButton.Enabled = False
        MainForm.SettingEMailToolStripMenuItem.Enabled = False

        ' The interval is given in minutes and converted to milliseconds: 5 gives 5 * 1000 * 60 =
        ' 300000 ms. This spaces the repeat-mode mails in updateBMP.
        Me.Timer1.Interval = Val(SettingEmailForm.IntervalNumericUpDown.Value) * 1000 * 60

        '顯示畫面
        imageInstance.ipString = IP1TextBox.Text & "." & IP2TextBox.Text & "." & IP3TextBox.Text & "." & IP4TextBox.Text

        ' ipString is set before the probe, so the reader already holds the address when
        ' ConnectCheck raises connectFlag.
        ConnectCheck()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread and blocks for up to 3 s per probe, so the form can freeze for about 6
    ''' s when both ports fail. Port 8890 is tried first; port 5700 is tried only if 8890 fails.
    ''' </summary>
    Private Sub ConnectCheck()

        '檢查B930
        Dim tClient930 As New TcpClient
        Dim tResult930 As IAsyncResult = tClient930.BeginConnect(IP1TextBox.Text & "." & IP2TextBox.Text & "." & IP3TextBox.Text & "." & IP4TextBox.Text, 8890, Nothing, Nothing)
        ' WaitOne returns when the connect completes or after 3000 ms. Its return value is
        ' ignored, and success is judged by Connected and IsCompleted below.
        tResult930.AsyncWaitHandle.WaitOne(3000, True)
        If tClient930.Connected And tResult930.IsCompleted Then
            tClient930.Close()

            ' These two fields on the reader are the state this form shares with it.
            ' connectStateFlag is reset before connectFlag is raised.
            imageInstance.connectStateFlag = False

            imageInstance.connectFlag = True

        Else
            tClient930.Close()

            '檢查B960
            Dim tClient960 As New TcpClient
            Dim tResult960 As IAsyncResult = tClient960.BeginConnect(IP1TextBox.Text & "." & IP2TextBox.Text & "." & IP3TextBox.Text & "." & IP4TextBox.Text, 5700, Nothing, Nothing)
            tResult960.AsyncWaitHandle.WaitOne(3000, True)

            If tResult960.IsCompleted And tClient960.Connected Then
                tClient960.Close()

                ' The cast requires this form to be an MDI child of MainForm. In this branch the
                ' address goes to RemoteFormChange and this form's reader flags are left
                ' unchanged.
                Dim temp As MainForm = Me.MdiParent
                temp.RemoteFormChange(IP1TextBox.Text, IP2TextBox.Text, IP3TextBox.Text, IP4TextBox.Text, False)
            Else
                tClient960.Close()

                MessageBox.Show("Connect Failed!" & vbNewLine & "Check Internet And IP Address!", "Connect Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)

                ' Resets the controls that ClientButton_Click enabled, so the form looks as it did
                ' before the attempt.
                StopClient()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Unlike StopClient, this lowers only the reader's connectFlag and leaves every control
    ''' untouched, which suits FormClosing.
    ''' </summary>
    Public Sub StopConnectThread()

        imageInstance.connectFlag = False

    End Sub

    '停止連接
    Private Sub ClientStopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientStopButton.Click
        StopClient()
    End Sub
    ''' <summary>
    ''' A Function with no return type returns Object, and this one always returns Nothing. It
    ''' lowers connectFlag and then undoes each change ClientButton_Click made. Here the F and digit
    ''' buttons are disabled by field name, whereas they were enabled through Controls.Find.
    ''' </summary>
    Public Function StopClient()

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

        '設定為顏色
        Dim labelColor As Color = SystemColors.ActiveCaptionText
        Label1.BackColor = labelColor
        Label2.BackColor = labelColor
        Label3.BackColor = labelColor

        ButtonFrequency.Enabled = False
        ButtonSpan.Enabled = False
        ButtonAmplitude.Enabled = False
        ButtonAutoset.Enabled = False
        ButtonBwAvg.Enabled = False
        ButtonSweep.Enabled = False
        ButtonTrace.Enabled = False
        ButtonDisplay.Enabled = False
        ButtonMeas.Enabled = False
        ButtonLimitLine.Enabled = False
        ButtonSequence.Enabled = False
        ButtonTrigger.Enabled = False
        ButtonFile.Enabled = False
        ButtonQuickSave.Enabled = False
        ButtonSave.Enabled = False
        ButtonRecall.Enabled = False
        ButtonMarker.Enabled = False
        ButtonMarkerTo.Enabled = False
        ButtonPeakSearch.Enabled = False
        ButtonPreset.Enabled = False
        ButtonMode.Enabled = False
        ButtonSystem.Enabled = False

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

        SettingEmailButton.Enabled = True
        MainForm.SettingEMailToolStripMenuItem.Enabled = True
        Return Nothing

    End Function

    ''' <summary>
    ''' Each character typed is compared numerically through VB's implicit string-to-number
    ''' conversion; the KeyPress filter admits only digits and backspace. The first octet must be 1
    ''' to 223.
    ''' </summary>
    Private Sub IP1TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP1TextBox.TextChanged
        '如果文本檢查空白
        If IP1TextBox.Text <> "" Then

            '檢查數值是否向上
            If IP1TextBox.Text <= 0 Or IP1TextBox.Text > 223 Then
                '顯示錯誤
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 1 and 223", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Writing Text raises TextChanged again, so this handler reruns with "223", passes
                ' the check, and moves focus on because the text is 3 characters long. For
                ' example, typing "0" fails the 0 <= 0 test, shows the message and leaves "223" in
                ' the box.
                IP1TextBox.Text = 223
            End If
            ' Connect is enabled only when all four boxes hold text. The block is skipped when
            ' this box becomes empty, so clearing it leaves ClientButton in its previous state.
            If IP1TextBox.Text <> "" And IP2TextBox.Text <> "" And IP3TextBox.Text <> "" And IP4TextBox.Text <> "" Then
                ClientButton.Enabled = True
            Else
                ClientButton.Enabled = False
            End If

            ' Auto-advances after three digits, the most an octet can have.
            If IP1TextBox.TextLength = 3 Then
                IP2TextBox.Focus()
            End If
        End If
    End Sub

    Private Sub IP2TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP2TextBox.TextChanged
        '如果文本檢查空白
        If IP2TextBox.Text <> "" Then

            '檢查數值是否向上
            If IP2TextBox.Text > 255 Or IP2TextBox.Text < 0 Then
                '顯示錯誤
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Same re-entry as in IP1: typing "300" gives 300 > 255, so the message shows and
                ' the box becomes "255". The handler then reruns, passes, and focuses IP3 because
                ' the text has 3 characters.
                IP2TextBox.Text = 255
            End If
            If IP1TextBox.Text <> "" And IP2TextBox.Text <> "" And IP3TextBox.Text <> "" And IP4TextBox.Text <> "" Then
                ClientButton.Enabled = True
            Else
                ClientButton.Enabled = False
            End If
            ' Auto-advances to the third box after three digits.
            If IP2TextBox.TextLength = 3 Then
                IP3TextBox.Focus()
            End If
        End If
    End Sub

    Private Sub IP3TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP3TextBox.TextChanged
        '如果文本檢查空白
        If IP3TextBox.Text <> "" Then
            '檢查數值是否向上
            If IP3TextBox.Text > 255 Or IP3TextBox.Text < 0 Then
                '顯示錯誤
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP3TextBox.Text = 255
            End If
            If IP1TextBox.Text <> "" And IP2TextBox.Text <> "" And IP3TextBox.Text <> "" And IP4TextBox.Text <> "" Then
                ClientButton.Enabled = True
            Else
                ClientButton.Enabled = False
            End If
            ' Auto-advances to the last box after three digits.
            If IP3TextBox.TextLength = 3 Then
                IP4TextBox.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The last octet uses the same 0 to 255 rule, but there is no following box to advance to.
    ''' </summary>
    Private Sub IP4TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP4TextBox.TextChanged
        '如果文本檢查空白
        If IP4TextBox.Text <> "" Then
            '檢查數值是否向上
            If IP4TextBox.Text > 255 Or IP4TextBox.Text < 0 Then
                '顯示錯誤
                MessageBox.Show("Invalid value for IP address! Please, specify a value between 0 and 255", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IP4TextBox.Text = 255
            End If
            If IP1TextBox.Text <> "" And IP2TextBox.Text <> "" And IP3TextBox.Text <> "" And IP4TextBox.Text <> "" Then
                ClientButton.Enabled = True
            Else
                ClientButton.Enabled = False
            End If

        End If
    End Sub

    Private Sub IP1TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP1TextBox.KeyPress
        ' In VB, And binds tighter than Or, so a key passes if it is a digit or backspace
        ' (Chr(8)). Every other key, including ".", is suppressed.
        If e.KeyChar >= "0" And e.KeyChar <= "9" Or e.KeyChar = Chr(8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        ' Although "." was suppressed above, it still moves focus to the next box when this one
        ' already has text.
        If e.KeyChar = "." And IP1TextBox.Text <> "" Then
            IP2TextBox.Focus()
        End If
    End Sub

    Private Sub IP2TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP2TextBox.KeyPress
        If e.KeyChar >= "0" And e.KeyChar <= "9" Or e.KeyChar = Chr(8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        If e.KeyChar = "." And IP2TextBox.Text <> "" Then
            IP3TextBox.Focus()
        End If
        ' A backspace in an already empty box moves focus back to the previous box.
        If e.KeyChar = Chr(8) And IP2TextBox.Text = "" Then
            IP1TextBox.Focus()
        End If
    End Sub

    Private Sub IP3TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP3TextBox.KeyPress
        If e.KeyChar >= "0" And e.KeyChar <= "9" Or e.KeyChar = Chr(8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        If e.KeyChar = "." And IP3TextBox.Text <> "" Then
            IP4TextBox.Focus()
        End If
        If e.KeyChar = Chr(8) And IP3TextBox.Text = "" Then
            IP2TextBox.Focus()
        End If
    End Sub

    Private Sub IP4TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IP4TextBox.KeyPress
        If e.KeyChar >= "0" And e.KeyChar <= "9" Or e.KeyChar = Chr(8) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        ' This box handles backspace-back only; it has no "." handling because no box follows it.
        If e.KeyChar = Chr(8) And IP4TextBox.Text = "" Then
            IP3TextBox.Focus()
        End If
    End Sub


    Private Sub ButtonFrequency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFrequency.Click
        ' Each key button sends a fixed code through SendKeypadvalue. The panel keys use 0 to 21
        ' in order, from Frequency to System.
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

    Private Sub ButtonSweep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSweep.Click
        SendKeypadvalue(5)

    End Sub

    Private Sub ButtonTrace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTrace.Click
        SendKeypadvalue(6)

    End Sub

    Private Sub ButtonDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDisplay.Click
        SendKeypadvalue(7)

    End Sub

    Private Sub ButtonMeas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMeas.Click
        SendKeypadvalue(8)

    End Sub

    Private Sub ButtonLimitLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLimitLine.Click
        SendKeypadvalue(9)

    End Sub

    Private Sub ButtonSequence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSequence.Click
        SendKeypadvalue(10)

    End Sub

    Private Sub ButtonTrigger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTrigger.Click
        SendKeypadvalue(11)

    End Sub

    Private Sub ButtonFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFile.Click
        SendKeypadvalue(12)

    End Sub

    Private Sub ButtonQuickSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonQuickSave.Click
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

    Private Sub ButtonPreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPreset.Click
        SendKeypadvalue(19)

    End Sub

    Private Sub ButtonMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMode.Click
        SendKeypadvalue(20)

    End Sub

    Private Sub ButtonSystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSystem.Click
        SendKeypadvalue(21)

    End Sub

    ''' <summary>
    ''' The F keys use the separate block 32 to 38, with F1 to F7 in order.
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
    ''' The digit buttons use 48 to 57, with Button0 to Button9 in order.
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

    Private Sub ButtonDot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDot.Click
        SendKeypadvalue(46)

    End Sub


    Private Sub ButtonAddSub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddSub.Click
        SendKeypadvalue(45)

    End Sub

    '傳送迴圈
    Public Function SendKeypadvalue(ByVal val As Integer)
        ' Opens a new TcpClient for every key press and connects synchronously on the UI thread to
        ' port 8890, the same port ConnectCheck probes. A failed connect shows the error and skips
        ' the send. The function always returns Nothing.
        Dim IsClientOK As Boolean = False
        Dim RemoteClient As New TcpClient
        Try
            RemoteClient.Connect(IP1TextBox.Text & "." & IP2TextBox.Text & "." & IP3TextBox.Text & "." & IP4TextBox.Text, 8890)
            IsClientOK = True
        Catch ex As Exception
            IsClientOK = False
            MessageBox.Show(ex.Message, "Command ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        If IsClientOK Then
            Try
                Dim RemoteStream As NetworkStream = RemoteClient.GetStream()
                ' The Integer is converted by VB to its decimal text before encoding, so the bytes
                ' sent are digits: 48 becomes "48" (two bytes), and 5 becomes "5" (one byte). No
                ' terminator or length prefix is added.
                Dim msgArray As Byte() = System.Text.Encoding.Default.GetBytes(val)
                RemoteStream.Write(msgArray, 0, msgArray.Length)
                RemoteStream.Close()
                RemoteStream.Dispose()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Command ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ' The connection closes after every send, so each key press is its own short-lived
            ' connection.
            RemoteClient.Close()
        End If
        Return Nothing
    End Function


#Region "NumberlθAddSubEnterBKSP"
    ''' <summary>
    ''' The arrow, backspace and enter keys each send the fixed code in their own handler.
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

    Private Sub ButtonBKSP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBKSP.Click
        SendKeypadvalue(66)

    End Sub

    Private Sub ButtonEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEnter.Click
        SendKeypadvalue(71)

    End Sub
#End Region

    Private Sub ButtonSavejpeg_Click(sender As Object, e As EventArgs) Handles ButtonSavejpeg.Click
        SaveRemotePng()

    End Sub
    Public Function SaveRemotePng()
        ' Nothing is written unless the dialog returns OK with a non-empty file name.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If SaveFileDialog1.FileName <> "" Then
                ' transbmp is replaced by the frame on screen, so the file holds imageBmp as PNG
                ' whatever extension is typed.
                Dim transbmp As New Bitmap(Me.JPGPictureBox.Image.Width, Me.JPGPictureBox.Image.Height)
                transbmp = imageBmp
                transbmp.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
            End If
        End If
        Return Nothing
    End Function


    Private Sub SettingEmailButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingEmailButton.Click
        SettingEmailForm.ShowDialog()
    End Sub

    Public Function SendEmailTempBitmap()
        ' The size is read from JPGPictureBox.Image, so that property must be set or this line
        ' throws. The new bitmap is then replaced by imageBmp on the next line.
        Dim transbmp As New Bitmap(Me.JPGPictureBox.Image.Width, Me.JPGPictureBox.Image.Height)
        transbmp = imageBmp
        ' Writes the current frame to the fixed name Picture.png in the current directory,
        ' overwriting it each time, before SendEmail is called.
        transbmp.Save(IO.Path.Combine(CurDir(), "Picture.png"), System.Drawing.Imaging.ImageFormat.Png)
        ' Calls SendEmail on the default instance of SettingEmailForm.
        SettingEmailForm.SendEmail()
        Return Nothing
    End Function

    ''' <summary>
    ''' Called from the reader thread. Invoke is synchronous, so the reader waits until this
    ''' UI-thread pass has finished, including the repaint forced below.
    ''' </summary>
    Private Sub updateBMP(ByVal bmp As Bitmap)
        If JPGPictureBox.InvokeRequired Then
            Dim DelegateUpdateBMP As New ImageUpdateDelegate(AddressOf updateBMP)
            Invoke(DelegateUpdateBMP, New Object() {bmp})
        Else

            ' Frames that arrive while Paint has not yet re-raised the flag are dropped, not
            ' queued.
            If imageUpdateControlFlag = True Then
                ' Clone gives the form its own copy, so imageBmp does not share the caller's
                ' bitmap. The frame it replaces is released.
                imageBmp.Dispose()
                imageBmp = bmp.Clone
                ' Single mode mails once when pixel (260, 580) is pure red (255, 0, 0), then
                ' unchecks the box, so later red frames send nothing. The frame must be at least
                ' 261x581 pixels, or GetPixel throws.
                If SettingEmailForm.SendemailCheckBox.Checked = True AndAlso SettingEmailForm.SendModeSingleRadioButton.Checked = True Then

                    If imageBmp.GetPixel(260, 580).R = 255 AndAlso imageBmp.GetPixel(260, 580).G = 0 AndAlso imageBmp.GetPixel(260, 580).B = 0 Then
                        SendEmailTempBitmap()
                        SettingEmailForm.SendemailCheckBox.Checked = False
                    End If

                ElseIf SettingEmailForm.SendemailCheckBox.Checked = True AndAlso SettingEmailForm.SendModeRepeatRadioButton.Checked = True AndAlso Timer1.Enabled = False Then

                    ' Repeat mode mails only while Timer1 is off and then starts it. Timer1_Tick
                    ' turns it off again, so at most one mail goes out per interval; with 300000
                    ' ms, that is one every 5 minutes.
                    If imageBmp.GetPixel(260, 580).R = 255 AndAlso imageBmp.GetPixel(260, 580).G = 0 AndAlso imageBmp.GetPixel(260, 580).B = 0 Then
                        SendEmailTempBitmap()
                        Timer1.Enabled = True
                    End If

                End If


                ' Invalidate only queues the repaint. DoEvents processes it now, so Paint runs and
                ' re-raises imageUpdateControlFlag before Invoke returns to the reader.
                JPGPictureBox.Invalidate()
                Application.DoEvents()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reader's connection-state callback, marshalled like updateBMP. Only False acts: it reports
    ''' the failure and resets the controls through StopClient, while True is ignored.
    ''' </summary>
    Private Sub updateConnectState(ByVal flag As Boolean)
        If Me.InvokeRequired Then
            Dim DelegateUpdateBMP As New ImageStateDelegate(AddressOf updateConnectState)
            Invoke(DelegateUpdateBMP, New Object() {flag})
        Else
            If flag = False Then
                MessageBox.Show("Connect Failed!!!", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                StopClient()
            End If
        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Timer1 acts as a one-shot: the first tick disables it, which re-opens repeat-mode
        ' mailing in updateBMP.
        Me.Timer1.Enabled = False

    End Sub

    ''' <summary>
    ''' Empty handler, so clicks on the picture have no effect.
    ''' </summary>
    Private Sub JPGPictureBox_Click(sender As Object, e As EventArgs) Handles JPGPictureBox.Click

    End Sub
End Class

Imports System.Net.Mail
Imports System.Net
Public Class SettingEmailForm

    Private Sub EmailSettingForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If SendModeRepeatRadioButton.Checked = True Then
            IntervalNumericUpDown.Enabled = True
        End If
        ' At load, the account and password must also be filled before sending can be switched on.
        If SenderTextBox.Text <> "" And (RecipientTextBox.Text <> "" Or CarbonCopiesTextBox.Text <> "") Then   '空白 空白或'沒有任一內容
            If SMTPServerTextBox.Text <> "" And AccountNumberTextBox.Text <> "" And PasswordTextBox.Text <> "" Then
                SendemailCheckBox.Enabled = True
            Else
                SendemailCheckBox.Enabled = False
            End If
        Else
            SendemailCheckBox.Enabled = False
        End If
    End Sub
    '-----------------------------------------------------------------------------------------
    Private Sub PortTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PortTextBox.KeyPress
        ' Control characters let Backspace and editing shortcuts through.
        If (Char.IsDigit(e.KeyChar) = True Or Char.IsControl(e.KeyChar) = True) Then  '是控制鍵and數字鍵
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Function SendEmail() '寄信
        Dim mail As New System.Net.Mail.MailMessage
        Dim smtp As System.Net.Mail.SmtpClient
        Dim ReplyGroup1(), ReplyGroup() As String
        ReplyGroup1 = New String() {RecipientTextBox.Text, RecipientTextBox.Text} '信件通知名單
        ReplyGroup = New String() {CarbonCopiesTextBox.Text, CarbonCopiesTextBox.Text} '信件通知名單

        smtp = New SmtpClient
        With mail
            '寄件者
            .From = New System.Net.Mail.MailAddress(SenderTextBox.Text, SenderTextBox.Text)
            '信件內容
            .Body = MessagebodyTextBox.Text        '信件內容
            .Subject = SubjectTextBox.Text     '信件主旨
            .BodyEncoding = System.Text.Encoding.GetEncoding("utf-32")

            ' MailAddressCollection.Add takes a comma-separated list, so both separators are
            ' accepted.
            Dim toSplit As String = Replace(RecipientTextBox.Text, ";", ",")   '將;轉成,
            If toSplit <> "" Then .To.Add(toSplit)   '收件者
            Dim ccSplit As String = Replace(CarbonCopiesTextBox.Text, ";", ",")   '將;轉成,
            If ccSplit <> "" Then .CC.Add(ccSplit)   '副本收件者
            ' The picture is read from the current working directory when the message is built.
            .Attachments.Add(New Attachment(CurDir() + "\Picture.png")) '附加檔案

            .IsBodyHtml = True
            .Priority = System.Net.Mail.MailPriority.High
        End With
        Try
            'smtp發送設定
            smtp.Host = SMTPServerTextBox.Text
            smtp.Port = CInt(PortTextBox.Text)
            smtp.Credentials = New NetworkCredential(AccountNumberTextBox.Text, PasswordTextBox.Text)

            ' SendAsync returns before delivery, so only setup failures land in this Catch, such
            ' as CInt on a bad port.
            smtp.SendAsync(mail, "TEST")  '寄信
        Catch ex As Exception
            Dim errorMessage As String = ex.Message
            If ex.InnerException IsNot Nothing Then errorMessage = ex.InnerException.Message
            MessageBox.Show(errorMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Single mode greys out the interval again.
    ''' </summary>
    Private Sub SendModeSingleRadioButton_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendModeSingleRadioButton.Enter
        If SendModeRepeatRadioButton.Checked = True Then
            SendModeRepeatRadioButton.Checked = False
            SendModeSingleRadioButton.Checked = True
            IntervalNumericUpDown.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Repeat has AutoCheck off, so the pair is kept exclusive here by hand. The interval is
    ''' editable only in repeat mode.
    ''' </summary>
    Private Sub SendModeRepeatRadioButton_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendModeRepeatRadioButton.Enter
        If SendModeSingleRadioButton.Checked = True Then
            SendModeRepeatRadioButton.Checked = True
            SendModeSingleRadioButton.Checked = False
            IntervalNumericUpDown.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Mono's click turns a button with AutoCheck off over again after its Enter handler has
    ''' checked it, so the clicked button is checked once more.
    ''' </summary>
    Private Sub SendModeRepeatRadioButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendModeRepeatRadioButton.Click
        SendModeRepeatRadioButton.Checked = True
    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub EmailSettingButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailSettingButton.Click
        ' Minutes become milliseconds for both timers. For example, 5 gives 5 * 1000 * 60 =
        ' 300000, and the maximum of 3600 gives 216000000, which still fits in an Integer.
        GetTrace.SendEMailTimer.Interval = CInt(Val(IntervalNumericUpDown.Value) * 1000 * 60)
        RemoteForm.Timer1.Interval = CInt(Val(IntervalNumericUpDown.Value) * 1000 * 60)
        Me.Close()
    End Sub

    Function IsValidEmail(ByVal strIn As String) As Boolean
        ' Return True if strIn is in valid e-mail format.
        Return System.Text.RegularExpressions.Regex.IsMatch(strIn, _
               "^(?("")("".+?""@)|(([0-9a-zA-Z]((\.(?!\.))|[-!#\$%&'\*\+/=\?\^`\{\}\|~\w])*)(?<=[0-9a-zA-Z])@))(?(\[)(\[(\d{1,3}\.){3}\d{1,3}\])|(([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,6}))$")
    End Function

    Private Sub EmailTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CarbonCopiesTextBox.Leave, RecipientTextBox.Leave
        If sender.text <> "" Then
            Dim EmailArray() As String
            EmailArray = Split(sender.text, ";")
            For Each item As String In EmailArray
                If item = "" Then
                    Exit For
                End If
                If IsValidEmail(item) = False Then
                    MessageBox.Show("Invalid e-mail format : " & item, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sender.Focus()
                End If
            Next
        End If
        CheckOpenSendFunction()
    End Sub

    ''' <summary>
    ''' The sender must be exactly one address, so a second non-empty entry is rejected.
    ''' </summary>
    Private Sub SenderTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SenderTextBox.Leave
        Dim Count As Integer = 0
        If sender.text <> "" Then
            Dim EmailArray() As String
            EmailArray = Split(sender.text, ";")
            For Each item As String In EmailArray
                If item = "" Then
                    Exit For
                End If
                Count = Count + 1
                If IsValidEmail(item) = False Then
                    MessageBox.Show("Invalid e-mail format : " & item, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sender.Focus()
                End If
                If Count > 1 Then
                    MessageBox.Show("Invalid e-mail format : " & sender.text, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sender.Focus()
                    Exit For
                End If
            Next
        End If
        CheckOpenSendFunction()
    End Sub

    Private Sub SMTPServerTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMTPServerTextBox.Leave
        CheckOpenSendFunction()
    End Sub

    ''' <summary>
    ''' Sending can be switched on only with a sender, a server and a recipient or copy. Losing any
    ''' of them also unchecks it.
    ''' </summary>
    Function CheckOpenSendFunction()
        If SenderTextBox.Text <> "" And SMTPServerTextBox.Text <> "" And (RecipientTextBox.Text <> "" Or CarbonCopiesTextBox.Text <> "") Then   '空白 空白或'沒有任一內容
            SendemailCheckBox.Enabled = True
        Else
            SendemailCheckBox.Enabled = False
            SendemailCheckBox.Checked = False
        End If
        Return Nothing
    End Function

    Private Sub PortTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortTextBox.Leave
        ' Keys are limited to digits and MaxLength is 5, so only values up to 99999 reach this
        ' check.
        If sender.text = "" Or Val(sender.text) > 65535 Then   '空白
            MessageBox.Show("Range 0 to 65535" & sender.text, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            sender.Focus()
        End If
    End Sub

    Private Sub EmailTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CarbonCopiesTextBox.TextChanged, RecipientTextBox.TextChanged, SenderTextBox.TextChanged, SMTPServerTextBox.TextChanged
        CheckOpenSendFunction()
    End Sub

    ''' <summary>
    ''' The interval changes only through the arrow keys, which keeps it within the designer's range
    ''' of 1 to 3600.
    ''' </summary>
    Private Sub IntervalNumericUpDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IntervalNumericUpDown.KeyDown
        If e.KeyValue <> Keys.Down And e.KeyValue <> Keys.Up Then
            e.Handled = True
        End If
    End Sub

    Private Sub IntervalNumericUpDown_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IntervalNumericUpDown.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Closing by any route applies the interval too. The OK button's Close raises this event again
    ''' with the same value.
    ''' </summary>
    Private Sub SettingEmailForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        GetTrace.SendEMailTimer.Interval = CInt(Val(IntervalNumericUpDown.Value) * 1000 * 60)
        RemoteForm.Timer1.Interval = CInt(Val(IntervalNumericUpDown.Value) * 1000 * 60)
    End Sub
End Class

Public Class SaveTypeForm

    Private Sub SelectSaveOkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectSaveOkButton.Click
        Me.Close()
    End Sub

    Private Sub SaveTypeForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Start with focus on the saved choice so that the initial focus keeps it.
        If My.Settings.selectsavetoner Then
            Me.ActiveControl = SaveTonerRadioButton
        End If
    End Sub

    ''' <summary>
    ''' AutoCheck is off, so this handler keeps exactly one button checked and writes both settings
    ''' itself.
    ''' </summary>
    Private Sub NormalRadioButton_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NormalRadioButton.Enter
        ' Entering the button that is already selected changes nothing.
        If NormalRadioButton.Checked = False Then
            NormalRadioButton.Checked = True
            SaveTonerRadioButton.Checked = False


            My.Settings.selectnormal = True
            My.Settings.selectsavetoner = False
        End If
    End Sub

    Private Sub SaveTonerRadioButton_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveTonerRadioButton.Enter
        If SaveTonerRadioButton.Checked = False Then
            NormalRadioButton.Checked = False
            SaveTonerRadioButton.Checked = True


            My.Settings.selectnormal = False
            My.Settings.selectsavetoner = True
        End If
    End Sub

    ''' <summary>
    ''' Mono's click turns a button with AutoCheck off over again after its Enter handler has
    ''' checked it, so the clicked button is checked once more.
    ''' </summary>
    Private Sub RadioButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NormalRadioButton.Click, SaveTonerRadioButton.Click
        sender.Checked = True
    End Sub

End Class

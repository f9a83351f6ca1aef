Public Class SaveTypeForm

    ''' <summary>
    ''' Only closes; the choice is already in My.Settings.
    ''' </summary>
    Private Sub SelectSaveOkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectSaveOkButton.Click
        Me.Close() ' close form
    End Sub

    ''' <summary>
    ''' AutoCheck is False, so these Click handlers set both buttons and both settings, leaving one
    ''' True and the other False. Focus alone, as when the dialog opens, changes nothing.
    ''' </summary>
    Private Sub NormalRadioButton_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalRadioButton.Click
        If (NormalRadioButton.Checked = False) Then
            NormalRadioButton.Checked = True
            SaveTonerRadioButton.Checked = False
            My.Settings.selectnormal = True
            My.Settings.selectsavetoner = False
        End If
    End Sub

    Private Sub SaveTonerRadioButton_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveTonerRadioButton.Click
        If (SaveTonerRadioButton.Checked = False) Then
            NormalRadioButton.Checked = False
            SaveTonerRadioButton.Checked = True
            My.Settings.selectnormal = False
            My.Settings.selectsavetoner = True
        End If
    End Sub
End Class

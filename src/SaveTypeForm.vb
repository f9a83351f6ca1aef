Public Class SaveTypeForm

    ''' <summary>
    ''' Only closes; the choice is already in My.Settings.
    ''' </summary>
    Private Sub SelectSaveOkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectSaveOkButton.Click
        Me.Close() ' close form
    End Sub

    ''' <summary>
    ''' AutoCheck is False, so these Click handlers set both buttons and both settings, leaving one
    ''' True and the other False, whatever the click itself did to the button. Focus alone, as
    ''' when the dialog opens, changes nothing.
    ''' </summary>
    Private Sub NormalRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalRadioButton.Click
        NormalRadioButton.Checked = True
        SaveTonerRadioButton.Checked = False
        My.Settings.selectnormal = True
        My.Settings.selectsavetoner = False
    End Sub

    Private Sub SaveTonerRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveTonerRadioButton.Click
        NormalRadioButton.Checked = False
        SaveTonerRadioButton.Checked = True
        My.Settings.selectnormal = False
        My.Settings.selectsavetoner = True
    End Sub
End Class

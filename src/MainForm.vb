Public Class MainForm

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The limit-line files live in the EMI folder; until one is chosen it is the start folder.
        If My.Settings.pathfolder = "" Then My.Settings.pathfolder = CurDir()
        GetTraceToolStripMenuItem.Checked = My.Settings.gettracemode
        EMIPretestToolStripMenuItem.Checked = My.Settings.emipretest
        RemoteControlToolStripMenuItem.Checked = My.Settings.remotecontrol
        ShowModeForms()
    End Sub

    ''' <summary>
    ''' Opens each window whose mode is checked as a child of this form and closes the others.
    ''' </summary>
    Private Sub ShowModeForms()
        ShowModeForm(GetTrace, GetTraceToolStripMenuItem.Checked)
        ShowModeForm(ReadTraceForm, EMIPretestToolStripMenuItem.Checked)
        ShowModeForm(RemoteForm, RemoteControlToolStripMenuItem.Checked)
    End Sub

    Private Sub ShowModeForm(ByVal modeForm As Form, ByVal modeOn As Boolean)
        If modeOn Then
            modeForm.MdiParent = Me
            modeForm.Show()
        ElseIf modeForm.Visible Then
            modeForm.Close()
        End If
    End Sub

    Private Sub ModeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetTraceToolStripMenuItem.Click, EMIPretestToolStripMenuItem.Click, RemoteControlToolStripMenuItem.Click
        My.Settings.gettracemode = GetTraceToolStripMenuItem.Checked
        My.Settings.emipretest = EMIPretestToolStripMenuItem.Checked
        My.Settings.remotecontrol = RemoteControlToolStripMenuItem.Checked
        ShowModeForms()
    End Sub

    Private Sub LimitLineToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LimitLineToolStripMenuItem.Click
        LimitSetForm.ShowDialog()
    End Sub

    Private Sub EMailToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EMailToolStripMenuItem.Click
        SettingEmailForm.ShowDialog()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Called when the Limit Line dialog closes: the limit files in the EMI folder may have changed.
    ''' </summary>
    Public Sub ReShowList()
        ReadTraceForm.AdditionalComboBox.Items.Clear()
        ReadTraceForm.OtherMenuItem.DropDownItems.Clear()
        ReadTraceForm.AddOtherMenuItem.DropDownItems.Clear()
        For Each limitFile As String In My.Computer.FileSystem.GetFiles(ReadTraceForm.EMIFolderTextBox.Text, FileIO.SearchOption.SearchTopLevelOnly, "*.csv")
            Dim limitName As String = IO.Path.GetFileName(limitFile)
            ReadTraceForm.AdditionalComboBox.Items.Add(limitName)
            ReadTraceForm.OtherMenuItem.DropDownItems.Add(limitName)
            ReadTraceForm.AddOtherMenuItem.DropDownItems.Add(limitName)
        Next
    End Sub

End Class

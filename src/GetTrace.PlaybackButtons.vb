' Shows a recorded trace file as timed playback: one routine fills the marker readout labels and
' stamps marker images onto the trace bitmap, and the button handlers start, pause and rewind
' playback. All of them share the RecordPlayFile reader and RecordTimer. Run counts the "Data"
' lines, rewinds the reader, sizes the progress bar and enables the timer. Pause and Refresh stop
' the timer, and each waits in a busy loop until TimerRun is false before it goes on.
Imports System.IO
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the six markers and six delta markers is handled by index through control names
    ''' built from that index. A set flag fills the two readout labels and draws that marker's
    ''' PictureBox image onto gbmp. A cleared flag shows "--" and draws nothing. The function always
    ''' returns Nothing.
    ''' </summary>
    Public Function RecordMarkerShow(ByVal mkrflagarr() As Boolean, ByVal dmkrflagarr() As Boolean, ByVal gbmp As Graphics)
        Dim MarkerBitmap As Bitmap
        Dim MarkerGraphic As Object
        Dim Xpos As Integer
        Dim Ypos As Integer

        For MarkerIndex As Integer = 1 To 6
            If mkrflagarr(MarkerIndex - 1) Then
                Me.Controls.Find("PlayMkr" & MarkerIndex & "FreqLabel", True)(0).Text = FreqUnitChange(MkrXValue(MarkerIndex - 1))
                Me.Controls.Find("PlayMkr" & MarkerIndex & "AmpLabel", True)(0).Text = AmpUnitChange(MkrYValue(MarkerIndex - 1), UnitComboBox.Text)

                MarkerGraphic = Me.Controls.Find("Mkr" & MarkerIndex & "PictureBox", True)(0)
                ' The graph is 45 pixels per ScaleValue below RefLevel and 600 pixels across the
                ' frequency span, and Int truncates. For example, RefLevel 0, a marker at -20 and
                ' ScaleValue 10 give Ypos 90. FreqStart 100, span 600 and a marker at 400 give
                ' Xpos 300.
                Ypos = CInt(Int((RefLevel - MkrYValue(MarkerIndex - 1)) * 45 / ScaleValue))
                Xpos = CInt(Int((MkrXValue(MarkerIndex - 1) - FreqStartValue) / (FreqSpanValue / 600)))

                ' A marker that falls outside 0 to 601 keeps its label text but is not drawn.
                ' Drawn images are shifted by (3, 8).
                If Xpos >= 0 And Xpos <= 601 And Ypos >= 0 And Ypos <= 601 Then
                    ' The marker image is scaled to its PictureBox size, and the copy is disposed
                    ' once it has been drawn.
                    MarkerBitmap = New Bitmap(MarkerGraphic.image, Me.Controls.Find("Mkr" & MarkerIndex & "PictureBox", True)(0).Size.Width, Me.Controls.Find("Mkr" & MarkerIndex & "PictureBox", True)(0).Size.Height)
                    gbmp.DrawImage(MarkerBitmap, New Point(Xpos + 3, Ypos + 8))
                    MarkerBitmap.Dispose()
                End If
            Else
                Me.Controls.Find("PlayMkr" & MarkerIndex & "FreqLabel", True)(0).Text = "--"
                Me.Controls.Find("PlayMkr" & MarkerIndex & "AmpLabel", True)(0).Text = "--"
            End If
        Next

        For DeltaMarkerIndex As Integer = 1 To 6
            If dmkrflagarr(DeltaMarkerIndex - 1) Then
                Me.Controls.Find("PlayDMkr" & DeltaMarkerIndex & "FreqLabel", True)(0).Text = FreqUnitChange(DeltaMkrXValue(DeltaMarkerIndex - 1))
                Me.Controls.Find("PlayDMkr" & DeltaMarkerIndex & "AmpLabel", True)(0).Text = DeltaAmpUnitChange(DeltaMkrYValue(DeltaMarkerIndex - 1), UnitComboBox.Text)

                MarkerGraphic = Me.Controls.Find("DMkr" & DeltaMarkerIndex & "PictureBox", True)(0)
                ' A delta marker's position is its offset added to the main marker with the same
                ' index, read even when that main marker's flag is off.
                Ypos = CInt(Int((RefLevel - (MkrYValue(DeltaMarkerIndex - 1) + DeltaMkrYValue(DeltaMarkerIndex - 1))) * 45 / ScaleValue))
                Xpos = CInt(Int((MkrXValue(DeltaMarkerIndex - 1) + DeltaMkrXValue(DeltaMarkerIndex - 1) - FreqStartValue) / (FreqSpanValue / 600)))

                If Xpos >= 0 And Xpos <= 601 And Ypos >= 0 And Ypos <= 601 Then
                    MarkerBitmap = New Bitmap(MarkerGraphic.image, Me.Controls.Find("DMkr" & DeltaMarkerIndex & "PictureBox", True)(0).Size.Width, Me.Controls.Find("DMkr" & DeltaMarkerIndex & "PictureBox", True)(0).Size.Height)
                    gbmp.DrawImage(MarkerBitmap, New Point(Xpos + 3, Ypos + 8))
                    MarkerBitmap.Dispose()
                End If
            Else
                Me.Controls.Find("PlayDMkr" & DeltaMarkerIndex & "FreqLabel", True)(0).Text = "--"
                Me.Controls.Find("PlayDMkr" & DeltaMarkerIndex & "AmpLabel", True)(0).Text = "--"
            End If
        Next
        Return Nothing
    End Function

    Private Sub RunNowButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNowButton.Click
        Dim TextLine As String
        Dim FileCount As Integer
        Dim SplitStrArr() As String
        Try
            ' Reads to the end of the file and counts the lines whose text before the first colon
            ' is exactly "Data".
            Do While RecordPlayFile.Peek >= 0
                TextLine = RecordPlayFile.ReadLine
                SplitStrArr = Split(TextLine, ":")
                Select Case SplitStrArr(0)
                    Case "Data"
                        FileCount += 1
                End Select
            Loop

            If FileCount >= 1 Then
                ' Goes back to the start and reads the first line, so the reader is left just past
                ' it.
                RecordPlayFile.BaseStream.Seek(0, SeekOrigin.Begin)
                TextLine = RecordPlayFile.ReadLine

                DateProgressBar.Minimum = 1
                DateProgressBar.Value = 1
                DateProgressBar.Step = 1
                ' With Minimum 1, this leaves one step per Data line. Three Data lines give a
                ' range of 1 to 4.
                DateProgressBar.Maximum = FileCount + 1

                RefreshButton.Enabled = True
                ' The control's value is in seconds and the timer interval is in milliseconds, so
                ' 2 becomes 2000.
                RecordTimer.Interval = PlayIntervalNumericUpDown.Value * 1000
                PauseButton.Image = My.Resources.Pause_icon
                PauseButton.Visible = True
                RunNowButton.Visible = False
                PlayIntervalNumericUpDown.Enabled = False
                RecordTimer.Enabled = True
            Else
                MessageBox.Show("File format error!!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' On any error while reading, the shared reader is closed before the message is shown.
            RecordPlayFile.Close()
            MessageBox.Show(ex.Message, "Error14", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        Dim TextLine As String
        RecordTimer.Enabled = False
        PlayIntervalNumericUpDown.Enabled = True

        ' Blocks the UI thread until TimerRun turns false.
        Do While TimerRun
        Loop

        RecordPlayFile.BaseStream.Seek(0, SeekOrigin.Begin)
        ' Discarding the reader's buffer makes the next ReadLine start from the rewound position
        ' rather than from text that was already buffered.
        RecordPlayFile.DiscardBufferedData()
        TextLine = RecordPlayFile.ReadLine
        DateProgressBar.Value = 1
        PlayDateLabel.Text = "Recording time:"

        PauseButton.Visible = False
        RunNowButton.Visible = True
    End Sub

    Private Sub PauseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseButton.Click
        ' PauseFlag toggles between pausing and resuming, and the button icon always shows the
        ' action the next click will take.
        If Not PauseFlag Then
            PauseFlag = True
            PlayIntervalNumericUpDown.Enabled = True
            PauseButton.Image = My.Resources.Play_icon
            Do While TimerRun
            Loop
            RecordTimer.Enabled = False
        Else
            PauseFlag = False
            PlayIntervalNumericUpDown.Enabled = False
            ' While paused, the interval control is enabled, so resuming picks up any newly chosen
            ' interval.
            RecordTimer.Interval = PlayIntervalNumericUpDown.Value * 1000
            PauseButton.Image = My.Resources.Pause_icon
            RecordTimer.Enabled = True
        End If
    End Sub

    Private Sub SettingEmailButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingEmailButton.Click
        MainForm.MenuStrip1.Focus()
        SettingEmailForm.ShowDialog()
    End Sub

    Private Sub LimitTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LimitTextBox.Leave
        ' An empty entry, or any other text that is not a number, is put back to the previous text
        ' before the limit is applied.
        If Not Double.TryParse(sender.text, Globalization.NumberStyles.Float, Nothing, 0) Then
            sender.text = TextLastString
        End If
        ' This runs on every leave, after any non-numeric text has been put back to
        ' TextLastString.
        LimitValueSetting(sender)
    End Sub

End Class

' Writes a snapshot of the analyzer screen to the open record writer: a timestamp, reference,
' attenuation, scale, frequency, bandwidth, sweep and unit settings, then four traces and the
' normal and delta markers. A close handler stops the record timer, restores the connection and
' setting panels, hides the playback panels and closes the playback reader. RecordSaveFile needs
' RecordFile open and the trace and marker arrays filled beforehand.
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports NationalInstruments
Imports NationalInstruments.VisaNS
Imports System.IO.Ports
Imports System.IO

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ' Variable for the Trace Data 

    Private RecordPlayFile As StreamReader

    ''' <summary>
    ''' Each call appends one block in a fixed order. Any exception, including a missing marker
    ''' checkbox, is shown in a message box rather than rethrown, and the function returns Nothing
    ''' either way.
    ''' </summary>
    Public Function RecordSaveFile()
        Try
            RecordFile.WriteLine("Data: " & Now().ToString("yyyy-MM-dd") & "     Time: " & Now().ToString("HH : mm : ss"))
            RecordFile.WriteLine("Ref:" & RefValueLabel.Text & "," & RefLevel.ToString)
            RecordFile.WriteLine("Att:" & AttLabel.Text & "dB" & ",")
            RecordFile.WriteLine("Sacle:" & ScaleLabel.Text & "dB/" & ",")
            RecordFile.WriteLine("Start Freq:" & FreqStartValue.ToString & ",")
            RecordFile.WriteLine("Center:" & CenterFreqLabel.Text & ",")
            RecordFile.WriteLine("Stop Freq:" & StopFreqLabel.Text & ",")
            RecordFile.WriteLine("RBW:" & RBWValue & ",")
            RecordFile.WriteLine("VBW:" & VBWLabel.Text & ",")
            RecordFile.WriteLine("Span:" & FreqSpanValue.ToString & ",")
            RecordFile.WriteLine("Sweep:" & SweepLabel.Text & ",")
            ' The unit string is matched with its trailing line feed. Any other value writes no
            ' Unit line, so a block does not always have the same number of lines.
            Select Case RefValueUnitString
                Case "DBM" & vbLf
                    RecordFile.WriteLine("Unit:dBm" & ",")
                Case "DBMV" & vbLf
                    RecordFile.WriteLine("Unit:dBmV" & ",")
                Case "DBUV" & vbLf
                    RecordFile.WriteLine("Unit:dBuV" & ",")
                Case "WATTS" & vbLf
                    RecordFile.WriteLine("Unit:Watts" & ",")
                Case "VOLTS" & vbLf
                    RecordFile.WriteLine("Unit:Volts" & ",")
            End Select

            Dim TraOut As String
            For i As Integer = 0 To 3
                'Save the trace status
                If (TraStat(i, 0) = BLANK) Then
                    ' Trace status BLANK is recorded as Blank, and no point data follows it.
                    RecordFile.WriteLine("Trace" & (i + 1) & ":Blank" & ",")
                Else

                    ' A non-blank trace writes its two status values, then one line of 601 points
                    ' (k from 0 to 600), each followed by a comma.
                    RecordFile.WriteLine("Trace" & (i + 1) & ":" & TraStat(i, 0).ToString & "," & TraStat(i, 1).ToString & ",")
                    'Save the trace data
                    For k As Integer = 0 To 600
                        TraOut = TraDataValue(i, k).ToString & ","

                        RecordFile.Write(TraOut)
                    Next
                    ' The point line ends with a bare line feed, while WriteLine ends the other
                    ' lines with the writer's NewLine.
                    RecordFile.Write(vbLf)
                End If
            Next
            Dim MkrCheck As CheckBox
            For j As Integer = 1 To 6
                'Save Marker data
                MkrCheck = Controls.Find("Mkr" & j & "NorCheckBox", True)(0)
                If (MkrCheck.Checked = True) Then
                    ' Marker j reads array element j - 1, so marker 1 maps to index 0.
                    RecordFile.WriteLine("Mkr" & j & ":" & MkrXValue(j - 1) & "," & MkrYValue(j - 1) & ",")
                Else
                    RecordFile.WriteLine("Mkr" & j & ":OFF")
                End If

            Next
            For j As Integer = 1 To 6
                'Save Delta Marker data
                MkrCheck = Controls.Find("Mkr" & j & "DeltaCheckBox", True)(0)

                If (MkrCheck.Checked = True) Then
                    RecordFile.WriteLine("DMkr" & j & ":" & DeltaMkrXValue(j - 1) & "," & DeltaMkrYValue(j - 1) & ",")

                Else
                    RecordFile.WriteLine("DMkr" & j & ":OFF")
                End If

            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error12", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return Nothing
    End Function
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        DateProgressBar.Value = DateProgressBar.Minimum
        ' Stopping the timer here ends periodic recording before the panels are restored.
        RecordTimer.Enabled = False
        RunToolStripButton.Enabled = True
        ConnectToolStripButton.Enabled = True
        ConnectFlag = False
        StopToolStripButton.Enabled = False
        DevicenameGroupBox.Visible = True
        ConnectionPortGroupBox.Visible = True
        WirelessGroupBox.Visible = True
        SettingGroupBox.Visible = True
        PlayGroupBox.Visible = False
        PathGroupBox.Visible = False
        PathGroupBox.Visible = False
        IntervalX1PictureBox.Visible = False
        IntervalX2PictureBox.Visible = False
        IntervalPinkPictureBox.Visible = False
        GetToolStrip.Refresh()
        ' The playback reader must have been opened before this handler runs, because Close is
        ' called on it unconditionally.
        RecordPlayFile.Close()
    End Sub

End Class

' Turns the form's trace, detector, bandwidth and frequency controls into instrument command
' strings sent through SendCommand, and updates status pictures and the TraStat table when
' RecordFlag is set. Handlers shared by four traces read the trace digit from the sender's name,
' find the matching controls with Controls.Find, and send commands only while ConnectFlag is set.
' The bandwidth and detector paths query the instrument afterwards and act on its reply. Frequency
' text boxes are in MHz; a blank box falls back to TextLastString. When not connected, start,
' stop, span and center are worked out locally, and every edit sets RecordRunChangeFlag while
' recording.
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Upper limit in MHz for the stop frequency, used only when not connected; StopFreqChange pins
    ''' stop here and start just below it.
    ''' </summary>
    Const FREQ_MAXVALUE As Double = 3250

    '-------Trace Constants------

    Const VIEW As Integer = 3
    Const BLANK As Integer = 4

    ''' <summary>
    ''' Detector codes kept in column 1 of TraStat, chosen from the instrument's reply to ":DET?"
    ''' rather than from the combo text.
    ''' </summary>
    Const NORMAL As Integer = 0
    Const POSITIVE As Integer = 1
    Const NEGATIVE As Integer = 2
    Const SAMPLE As Integer = 3
    Const AVERAGE As Integer = 4
    Const QUASI As Integer = 5
    Const EAVERAGE As Integer = 6

    ''' <summary>
    ''' Shared by the four View radio buttons; the trace digit in the sender's name selects the
    ''' command suffix, picture box and TraStat row.
    ''' </summary>
    Private Sub TrcViewRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tra1ViewRadioButton.CheckedChanged, _
        Tra2ViewRadioButton.CheckedChanged, Tra3ViewRadioButton.CheckedChanged, Tra4ViewRadioButton.CheckedChanged

        Dim TrcNum As String
        Dim TrcFlag As Boolean
        Dim TraceStatusPictureBox As PictureBox

        ' Mid is 1-based, so "Tra3ViewRadioButton" gives "3"; TrcNum stays a String and is
        ' compared to integers through implicit conversion.
        TrcNum = Mid(sender.name, 4, 1)

        If ConnectFlag Then
            ' Searches all child controls and takes the first match, e.g. "Tra3StatPictureBox"; a
            ' missing control would throw here.
            TraceStatusPictureBox = Controls.Find("Tra" + TrcNum + "StatPictureBox", True)(0)
            ' CheckedChanged also fires on the button being unchecked, so only the newly checked
            ' one sends the mode command.
            If sender.checked = True Then
                SendCommand(":DISP:TRAC" & TrcNum & ":MODE VIEW", False, TrcFlag)
                ' The status image and TraStat change only while recording; otherwise only the
                ' instrument is told.
                If RecordFlag = True Then
                    If TrcNum = 1 Then
                        TraceStatusPictureBox.Image = My.Resources.tr_AVIEW
                    ElseIf TrcNum = 2 Then
                        TraceStatusPictureBox.Image = My.Resources.tr_BVIEW
                    ElseIf TrcNum = 3 Then
                        TraceStatusPictureBox.Image = My.Resources.tr_CVIEW
                    Else
                        TraceStatusPictureBox.Image = My.Resources.tr_DVIEW
                    End If
                    ' TrcNum - 1 maps traces 1 to 4 onto rows 0 to 3, e.g. "3" becomes row 2.
                    TraStat(TrcNum - 1, 0) = VIEW
                End If
            End If
        End If

        ' Runs on every change, connected or not and checked or not.
        CheckLimitTrace()

    End Sub

    ''' <summary>
    ''' Mirror of the View handler for the four Blank buttons; every trace shares one blank status
    ''' image.
    ''' </summary>
    Private Sub TrcBlankRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tra1BlankRadioButton.CheckedChanged, _
        Tra2BlankRadioButton.CheckedChanged, Tra3BlankRadioButton.CheckedChanged, Tra4BlankRadioButton.CheckedChanged

        Dim TrcNum As String
        Dim TrcFlag As Boolean
        Dim TraceStatusPictureBox As PictureBox

        TrcNum = Mid(sender.name, 4, 1)

        If ConnectFlag Then
            TraceStatusPictureBox = Controls.Find("Tra" + TrcNum + "StatPictureBox", True)(0)
            If sender.checked = True Then
                SendCommand(":DISP:TRAC" & TrcNum & ":MODE BLANK", False, TrcFlag)

                If RecordFlag = True Then
                    TraceStatusPictureBox.Image = My.Resources.tr_BLANK
                    TraStat(TrcNum - 1, 0) = BLANK
                End If

            End If
        End If

        CheckLimitTrace()

    End Sub

    ''' <summary>
    ''' Shared by the four detector combos; it resends the trace's current mode, sends the detector
    ''' choice, then reads the detector back to set the icon.
    ''' </summary>
    Private Sub TraceDetComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trace1DetComboBox.SelectedIndexChanged, _
        Trace2DetComboBox.SelectedIndexChanged, Trace3DetComboBox.SelectedIndexChanged, Trace4DetComboBox.SelectedIndexChanged

        Dim DetStatStr As String
        Dim TrcNum As String
        Dim TrcFlag As Boolean
        Dim TraceStatusPictureBox As PictureBox
        Dim DetectorPictureBox As PictureBox
        Dim TraceModeMax As RadioButton
        Dim TraceModeMin As RadioButton
        Dim TraceModeWrite As RadioButton
        Dim TraceModeView As RadioButton
        Dim TraceModeBlank As RadioButton

        ' The digit sits at position 6 here because the combo names start with "Trace", e.g.
        ' "Trace2DetComboBox" gives "2".
        TrcNum = Mid(sender.name, 6, 1)

        If ConnectFlag Then
            TraceModeWrite = Controls.Find("Tra" & TrcNum & "CWRadioButton", True)(0)
            TraceModeMax = Controls.Find("Tra" + TrcNum + "MaxRadioButton", True)(0)
            TraceModeMin = Controls.Find("Tra" + TrcNum + "MinRadioButton", True)(0)
            TraceModeView = Controls.Find("Tra" + TrcNum + "ViewRadioButton", True)(0)
            TraceModeBlank = Controls.Find("Tra" + TrcNum + "BlankRadioButton", True)(0)
            DetectorPictureBox = Controls.Find("Trace" + TrcNum + "PictureBox", True)(0)
            TraceStatusPictureBox = Controls.Find("Tra" + TrcNum + "StatPictureBox", True)(0)
            ' The first checked mode button wins; if none is checked no mode command is sent and
            ' the detector command still follows.
            If TraceModeWrite.Checked Then
                SendCommand(":DISP:TRAC" & TrcNum & ":MODE WRIT", False, TrcFlag)
            ElseIf TraceModeMax.Checked Then
                SendCommand(":DISP:TRAC" & TrcNum & ":MODE MAXH", False, TrcFlag)
            ElseIf TraceModeMin.Checked Then
                SendCommand(":DISP:TRAC" & TrcNum & ":MODE MINH", False, TrcFlag)
            ElseIf TraceModeView.Checked Then
                SendCommand(":DISP:TRAC" & TrcNum & ":MODE VIEW", False, TrcFlag)
            ElseIf TraceModeBlank.Checked Then
                SendCommand(":DISP:TRAC" & TrcNum & ":MODE BLANK", False, TrcFlag)
            End If

            ' Combo text is matched exactly; any other text sends no detector command. The
            ' detector commands carry no trace number.
            Select Case sender.text
                Case "Auto"
                    SendCommand(":DET:AUTO ON", False, TrcFlag)
                Case "Normal"
                    SendCommand(":DET NORM", False, TrcFlag)
                Case "Positive"
                    SendCommand(":DET POS", False, TrcFlag)
                Case "Negative"
                    SendCommand(":DET NEG", False, TrcFlag)
                Case "Sample"
                    SendCommand(":DET SAMP", False, TrcFlag)
                ' The "RMS" item sends the AVER detector, which the query below reports as
                ' "AVERAGE".
                Case "RMS"
                    SendCommand(":DET AVER", False, TrcFlag)
                Case "Quasi-Peak"
                    SendCommand(":DET QPE", False, TrcFlag)
                Case "EAVG"
                    SendCommand(":DET EAV", False, TrcFlag)
            End Select

            ' A blank trace always gets the blank icon, and its TraStat detector entry is left
            ' unchanged.
            If RecordFlag Then
                If TraceModeBlank.Checked Then
                    DetectorPictureBox.Image = My.Resources.ICONBLANK
                Else
                    ' The reply is compared with its trailing line feed (Chr(10)); a reply with
                    ' other text or no line feed matches no case, leaving the icon and TraStat as
                    ' they were.
                    DetStatStr = SendCommand(":DET?", True, TrcFlag)
                    Select Case DetStatStr
                        Case "NORMAL" & Chr(10)
                            If TrcNum = 1 Then
                                DetectorPictureBox.Image = My.Resources.ICONA_NML
                            ElseIf TrcNum = 2 Then
                                DetectorPictureBox.Image = My.Resources.ICONB_NML
                            ElseIf TrcNum = 3 Then
                                DetectorPictureBox.Image = My.Resources.ICONC_NML
                            Else
                                DetectorPictureBox.Image = My.Resources.ICOND_NML
                            End If
                            TraStat(TrcNum - 1, 1) = NORMAL

                        Case "POSITIVE" & Chr(10)
                            If TrcNum = 1 Then
                                DetectorPictureBox.Image = My.Resources.ICONA_PKP
                            ElseIf TrcNum = 2 Then
                                DetectorPictureBox.Image = My.Resources.ICONB_PKP
                            ElseIf TrcNum = 3 Then
                                DetectorPictureBox.Image = My.Resources.ICONC_PKP
                            Else
                                DetectorPictureBox.Image = My.Resources.ICOND_PKP
                            End If
                            TraStat(TrcNum - 1, 1) = POSITIVE

                        Case "NEGATIVE" & Chr(10)
                            If TrcNum = 1 Then
                                DetectorPictureBox.Image = My.Resources.ICONA_PKN
                            ElseIf TrcNum = 2 Then
                                DetectorPictureBox.Image = My.Resources.ICONB_PKN
                            ElseIf TrcNum = 3 Then
                                DetectorPictureBox.Image = My.Resources.ICONC_PKN
                            Else
                                DetectorPictureBox.Image = My.Resources.ICOND_PKN
                            End If
                            TraStat(TrcNum - 1, 1) = NEGATIVE

                        Case "SAMPLE" & Chr(10)
                            If TrcNum = 1 Then
                                DetectorPictureBox.Image = My.Resources.ICONA_SMP
                            ElseIf TrcNum = 2 Then
                                DetectorPictureBox.Image = My.Resources.ICONB_SMP
                            ElseIf TrcNum = 3 Then
                                DetectorPictureBox.Image = My.Resources.ICONC_SMP
                            Else
                                DetectorPictureBox.Image = My.Resources.ICOND_SMP
                            End If
                            TraStat(TrcNum - 1, 1) = SAMPLE

                        Case "AVERAGE" & Chr(10)
                            If TrcNum = 1 Then
                                DetectorPictureBox.Image = My.Resources.ICONA_AVG
                            ElseIf TrcNum = 2 Then
                                DetectorPictureBox.Image = My.Resources.ICONB_AVG
                            ElseIf TrcNum = 3 Then
                                DetectorPictureBox.Image = My.Resources.ICONC_AVG
                            Else
                                DetectorPictureBox.Image = My.Resources.ICOND_AVG
                            End If
                            TraStat(TrcNum - 1, 1) = AVERAGE

                        Case "QUASI" & Chr(10)
                            If TrcNum = 1 Then
                                DetectorPictureBox.Image = My.Resources.ICONA_QP
                            ElseIf TrcNum = 2 Then
                                DetectorPictureBox.Image = My.Resources.ICONB_QP
                            ElseIf TrcNum = 3 Then
                                DetectorPictureBox.Image = My.Resources.ICONC_QP
                            Else
                                DetectorPictureBox.Image = My.Resources.ICOND_QP
                            End If
                            TraStat(TrcNum - 1, 1) = QUASI

                        ' EAVERAGE replies use the "AVG1" icon set, separate from the plain
                        ' average icons.
                        Case "EAVERAGE" & Chr(10)
                            If TrcNum = 1 Then
                                DetectorPictureBox.Image = My.Resources.ICONA_AVG1
                            ElseIf TrcNum = 2 Then
                                DetectorPictureBox.Image = My.Resources.ICONB_AVG1
                            ElseIf TrcNum = 3 Then
                                DetectorPictureBox.Image = My.Resources.ICONC_AVG1
                            Else
                                DetectorPictureBox.Image = My.Resources.ICOND_AVG1
                            End If
                            TraStat(TrcNum - 1, 1) = EAVERAGE
                    End Select

                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Applies the RBW choice first, then marks the recorded run as changed.
    ''' </summary>
    Private Sub RBWComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBWComboBox.SelectedIndexChanged

        RBWChangeSet(sender)
        If RecordFlag Then RecordRunChangeFlag = True

    End Sub

    ''' <summary>
    ''' Sends the RBW choice and reads the result back; if the instrument settled on another
    ''' bandwidth, the combo is moved to it and a warning shown. Always returns Nothing.
    ''' </summary>
    Public Function RBWChangeSet(ByVal sender As System.Object)


        Dim TrcFlag As Boolean
        Dim RBWReplyValue As Double
        Dim RBWReply As String
        Dim I As Integer

        Try
            ' Auto sends only the auto command, with no read-back check.
            If sender.Text = "Auto" Then
                SendCommand(":BAND:AUTO ON", False, TrcFlag)
            Else
                ' Items ending in "*" switch the EMI filter on with a fixed bandwidth; any other
                ' text switches it off and is sent as the bandwidth unchanged.
                Select Case sender.Text
                    Case "120kHz*"
                        SendCommand(":EMIF:STAT ON", False, TrcFlag)
                        SendCommand(":EMIF:BAND 120kHz", False, TrcFlag)
                    Case "9kHz*"
                        SendCommand(":EMIF:STAT ON", False, TrcFlag)
                        SendCommand(":EMIF:BAND 9kHz", False, TrcFlag)
                    Case "200Hz*"
                        SendCommand(":EMIF:STAT ON", False, TrcFlag)
                        SendCommand(":EMIF:BAND 200Hz", False, TrcFlag)
                    Case Else
                        SendCommand(":EMIF:STAT OFF", False, TrcFlag)
                        SendCommand(":BAND " & sender.Text, False, TrcFlag)
                End Select

                ' Commands above are sent even when not connected; only the read-back depends on
                ' ConnectFlag.
                If ConnectFlag Then
                    RBWReply = SendCommand(":BAND?", True, TrcFlag)
                    ' NumberStyles.Float accepts exponent form, e.g. "1.2E+5" parses to 120000,
                    ' which FreqUnitChange turns into "120kHz" for comparison with the combo text.
                    RBWReplyValue = Double.Parse(RBWReply, Globalization.NumberStyles.Float)
                    RBWReply = FreqUnitChange(RBWReplyValue)

                    ' A starred item counts as accepted when the reply equals the same value
                    ' without the star. Otherwise the reply is looked up in items 1 to 57 (index 0
                    ' is skipped), so the list needs at least 58 entries; a reply not in the list
                    ' leaves the combo as is with no warning.
                    If RBWReply <> sender.text Then
                        If sender.Text = "120kHz*" AndAlso RBWReply = "120kHz" Then Exit Function
                        If sender.Text = "9kHz*" AndAlso RBWReply = "9kHz" Then Exit Function
                        If sender.Text = "200Hz*" AndAlso RBWReply = "200Hz" Then Exit Function
                        For I = 1 To 57
                            If RBWReply = sender.items.item(I) Then
                                ' Changing SelectedIndex raises SelectedIndexChanged again, so
                                ' RBWChangeSet runs once more with the instrument's value before
                                ' the warning appears.
                                sender.SelectedIndex = I
                                MessageBox.Show("Can not be changed RBW!!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If

        Catch ex As Exception
            ' Any failure here, such as an unparsable reply or a short item list, is reported in
            ' one "Error07" box and the function still returns Nothing.
            MessageBox.Show(ex.Message, "Error07", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return Nothing
    End Function


    ''' <summary>
    ''' Divides by the largest unit not above the value and appends its suffix, e.g. 1500000 gives
    ''' "1.5MHz" and 9000 gives "9kHz"; values under 1000, including zero and negatives, stay in Hz.
    ''' </summary>
    Public Function FreqUnitChange(ByVal FreqValue As Double) As String
        If FreqValue >= 1000000000 Then
            FreqValue /= 1000000000
            Return FreqValue.ToString + "GHz"
        ElseIf FreqValue >= 1000000 Then
            FreqValue /= 1000000
            Return FreqValue.ToString + "MHz"
        ElseIf FreqValue >= 1000 Then
            FreqValue /= 1000
            Return FreqValue.ToString + "kHz"
        Else : Return FreqValue.ToString + "Hz"
        End If
    End Function


    ''' <summary>
    ''' Applies the VBW choice first, then marks the recorded run as changed.
    ''' </summary>
    Private Sub VBWComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VBWComboBox.SelectedIndexChanged


        VBWChangeSet(sender)
        If RecordFlag Then RecordRunChangeFlag = True


    End Sub

    ''' <summary>
    ''' Sends the combo text as the video bandwidth with no read-back, no check and no error
    ''' handling; always returns Nothing.
    ''' </summary>
    Public Function VBWChangeSet(ByVal sender As System.Object)

        Dim TrcFlag As Boolean
        If sender.Text = "Auto" Then
            SendCommand(":BAND:VID:AUTO ON", False, TrcFlag)
        Else
            SendCommand(":BAND:VID " & sender.Text, False, TrcFlag)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' A blank box is restored from TextLastString before the value is sent, so an empty string
    ''' never reaches the command.
    ''' </summary>
    Private Sub StartFreqTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartFreqTextBox.Leave

        If sender.text = "" Then
            sender.text = TextLastString
        End If
        StartFreqChange(sender)

        If RecordFlag Then RecordRunChangeFlag = True

    End Sub

    ''' <summary>
    ''' Sends the start frequency in MHz, then calls MainFreqCheck; when not connected it also keeps
    ''' start below stop and refreshes span and center locally.
    ''' </summary>
    Public Function StartFreqChange(ByVal sender As System.Object)
        Dim TrcFlag As Boolean

        SendCommand(":FREQ:STAR " & sender.text & " MHz", False, TrcFlag)
        MainFreqCheck()
        If ConnectFlag = False Then
            ' Offline, start is kept 0.0001 MHz below stop: stop 100 with start 150 gives start
            ' 99.9999. If stop is under 0.0002, start becomes 0 and stop 0.0001.
            If CDbl(sender.text) >= CDbl(StopFreqTextBox.Text) Then
                If StopFreqTextBox.Text - 0.0001 < 0.0001 Then
                    sender.text = 0.0
                    StopFreqTextBox.Text = 0.0001
                Else
                    sender.text = StopFreqTextBox.Text - 0.0001
                End If
            End If
            ' The text values are converted to numbers implicitly: stop 200, start 100 gives span
            ' 100, then center 100 + 100 / 2 = 150.
            SpanTextBox.Text = StopFreqTextBox.Text - sender.Text
            CenterFreqTextBox.Text = sender.Text + SpanTextBox.Text / 2

        End If
        Return Nothing
    End Function

    Private Sub StopFreqTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopFreqTextBox.Leave


        If sender.text = "" Then
            sender.text = TextLastString
        End If
        StopFreqChange(sender)

        If RecordFlag Then RecordRunChangeFlag = True

    End Sub

    ''' <summary>
    ''' Mirror of StartFreqChange for the stop frequency, keeping stop above start and within
    ''' FREQ_MAXVALUE when not connected.
    ''' </summary>
    Public Function StopFreqChange(ByVal sender As System.Object)
        Dim TrcFlag As Boolean

        SendCommand(":FREQ:STOP " & sender.text & " MHz", False, TrcFlag)
        MainFreqCheck()
        If ConnectFlag = False Then
            If CDbl(sender.text) <= CDbl(StartFreqTextBox.Text) Then
                ' If start + 0.0001 would pass 3250, stop is pinned to 3250 and start to
                ' 3249.9999; e.g. start 3250 with stop 3000 gives span 0.0001.
                If StartFreqTextBox.Text + 0.0001 > FREQ_MAXVALUE Then
                    sender.text = FREQ_MAXVALUE
                    StartFreqTextBox.Text = 3249.9999
                Else
                    sender.text = StartFreqTextBox.Text + 0.0001
                End If
            End If
            ' Span and center are rebuilt from the corrected stop value: start 100, stop 300 gives
            ' span 200 and center 200.
            SpanTextBox.Text = sender.text - StartFreqTextBox.Text
            CenterFreqTextBox.Text = StartFreqTextBox.Text + SpanTextBox.Text / 2

        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Same blank fallback as the start and stop boxes; CenterFreqChange does the rest, and the
    ''' recorded run is then marked as changed.
    ''' </summary>
    Private Sub CenterFreqTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenterFreqTextBox.Leave


        If sender.text = "" Then
            sender.text = TextLastString
        End If

        CenterFreqChange(sender)

        If RecordFlag Then RecordRunChangeFlag = True

    End Sub


End Class

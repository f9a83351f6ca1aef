' Pushes the settings held in this form's controls to a connected spectrum analyzer as SCPI-style
' command strings through SendCommand, and tears that link down again. SettingAllParameter covers
' frequency, amplitude, bandwidth, averaging, peak, four traces and six markers in that order. It
' finds each group's controls by name with Controls.Find. For traces it also queries the detector
' back, stores mode and detector codes in the shared TraStat table and swaps the status icons.
' DisconnectToolStripButton_Click calls StopConnect to stop the timers and reset the toolbar, then
' disposes the session for the selected port type; the marker buttons send one command each for
' the marker named in SelectMkrComboBox, and PictureToolStripButton_Click locks the toolbar, calls
' ReadParameter and only then starts Timer1 and Timer4.
Imports NationalInstruments
Imports System.Threading
Imports System.Environment

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    '============================================================================================
    'Configuration------------------------------------------------------------------------------
    '============================================================================================
    '--------------------------------------------------------------------------------------------
    'Function: setting all instrument parameter (seem PresetLoad_Click)
    '--------------------------------------------------------------------------------------------
    Public Function SettingAllParameter()
        '----------------------------------------------------------------------------------------
        'Frequency-------------------------------------------------------------------------------
        SendCommand(":FREQ:STAR " & StartFreqTextBox.Text & "MHz", False, False)
        ' Each frequency box's text is sent unchanged with a MHz suffix, so text 100 becomes
        ' ":FREQ:STOP 100MHz". Nothing is parsed or range-checked here, so whatever is in the box
        ' reaches the instrument. Start and stop go out before center and span.
        SendCommand(":FREQ:STOP " & StopFreqTextBox.Text & "MHz", False, False)
        SendCommand(":FREQ:CENT " & CenterFreqTextBox.Text & "MHz", False, False)
        SendCommand(":FREQ:SPAN " & SpanTextBox.Text & "MHz", False, False)
        ' MainFreqCheck is called only after all four frequency commands have been sent.
        MainFreqCheck()
        '----------------------------------------------------------------------------------------
        'Amplitude
        AmpChange(AmpTextBox)
        ' The amplitude, unit and scale helpers are handed the controls themselves, so they work
        ' from what those controls hold at the moment of this call, after the frequency group.
        UnitChange(UnitComboBox)
        ScaleChange()
        '----------------------------------------------------------------------------------------
        'Bandwidth-------------------------------------------------------------------------------
        If SweepAutoRadioButton.Checked = True Then
            SendCommand(":SWE:TIME:AUTO ON", False, False)
        End If
        ' The two sweep buttons are tested separately rather than with Else, so if neither is
        ' checked no sweep-time command is sent. In manual mode the text box is enabled before
        ' ManSweepTimeSet runs.
        If SweepManRadioButton.Checked = True Then
            SweepManTextBox.Enabled = True
            ManSweepTimeSet()
        End If
        ' RBW and VBW are set after the sweep-time step in either sweep mode.
        RBWChangeSet(RBWComboBox)
        VBWChangeSet(VBWComboBox)
        '----------------------------------------------------------------------------------------
        'Average---------------------------------------------------------------------------------
        If AvgOFFRadioButton.Checked = True Then
            SendCommand(":AVER:STAT OFF", False, False)
        Else
            ' Averaging on sends the state first and then the count text unchanged, e.g. text 10
            ' gives ":AVER:COUN 10". With averaging off the count box is ignored, but
            ' AvgTypeChange below still runs in both cases.
            SendCommand(":AVER:STAT ON", False, False)
            SendCommand(":AVER:COUN " & AvgONValueTextBox.Text, False, False)
        End If
        AvgTypeChange(AvgTypeComboBox)
        '----------------------------------------------------------------------------------------
        'Peak------------------------------------------------------------------------------------
        If PeakThresholdCheckBox.Checked = True Then
            ' The threshold value is only sent while the threshold is enabled. Turning it off
            ' sends just the state, so the box's value is left out.
            SendCommand(":CALC:MARK:PEAK:THR:STAT ON", False, False)
            PeakThresholdTextBoxSet(PeakThresholdTextBox)
        Else
            SendCommand(":CALC:MARK:PEAK:THR:STAT OFF", False, False)
        End If
        ' The excursion is sent whether or not the threshold is on.
        PeakExcursionTextBoxSet(PeakExcursionTextBox)
        ' Peak tracking follows its check box, with an explicit OFF when it is cleared.
        If PeakTrackCheckBox.Checked = True Then
            SendCommand(":CALC:MARK:PEAK:CTR:STAT ON", False, False)
        Else
            SendCommand(":CALC:MARK:PEAK:CTR:STAT OFF", False, False)
        End If
        '----------------------------------------------------------------------------------------
        'Trace Mode and Detection----------------------------------------------------------------
        Dim TraceDetect As String
        ' TraceNum runs 1 to 4 and picks controls by name; for trace 3 these are
        ' Tra3CWRadioButton, Trace3DetComboBox, Tra3StatPictureBox and Trace3PictureBox. Row
        ' TraceNum - 1 of TraStat belongs to that trace, so trace 3 writes row 2.
        Dim TraceNum As Integer = 1
        Dim TraStatRadioButton As RadioButton
        Dim TraStatCW As RadioButton
        Dim TraStatMAX As RadioButton
        Dim TraStatMIN As RadioButton
        Dim TraStatView As RadioButton
        Dim TraStatBlank As RadioButton
        Dim TraceDetectComboBox As ComboBox
        Dim StatPicBox As PictureBox
        Dim DetPicBox As PictureBox
        ' This first pass sends mode and detector and fills TraStat but sets only the blank-state
        ' icons. The second loop below sends the same commands again and also picks the per-trace
        ' status and detector icons.
        Do
            ' Controls.Find with searchAllChildren True returns an array and (0) takes its first
            ' match, so each named control must exist somewhere on the form. If one is missing,
            ' indexing the empty array throws.
            TraStatCW = Me.Controls.Find("Tra" & TraceNum & "CWRadioButton", True)(0)
            TraStatMAX = Me.Controls.Find("Tra" & TraceNum & "MaxRadioButton", True)(0)
            TraStatMIN = Me.Controls.Find("Tra" & TraceNum & "MinRadioButton", True)(0)
            TraStatView = Me.Controls.Find("Tra" & TraceNum & "ViewRadioButton", True)(0)
            TraStatBlank = Me.Controls.Find("Tra" & TraceNum & "BlankRadioButton", True)(0)
            TraceDetectComboBox = Me.Controls.Find("Trace" & TraceNum & "DetComboBox", True)(0)
            StatPicBox = Me.Controls.Find("Tra" & TraceNum & "StatPictureBox", True)(0)
            DetPicBox = Me.Controls.Find("Trace" & TraceNum & "PictureBox", True)(0)
            ' Column 0 of TraStat holds 0 for clear-write, 1 for max hold, 2 for min hold, or the
            ' VIEW or BLANK constant. If none of the five buttons is checked, no mode command is
            ' sent and the row keeps its earlier value.
            If TraStatCW.Checked = True Then
                SendCommand(":DISP:TRAC" & TraceNum & ":MODE WRIT", False, False)
                TraStat(TraceNum - 1, 0) = 0
            ElseIf TraStatMAX.Checked = True Then
                SendCommand(":DISP:TRAC" & TraceNum & ":MODE MAXH", False, False)
                TraStat(TraceNum - 1, 0) = 1
            ElseIf TraStatMIN.Checked = True Then
                SendCommand(":DISP:TRAC" & TraceNum & ":MODE MINH", False, False)
                TraStat(TraceNum - 1, 0) = 2
            ElseIf TraStatView.Checked = True Then
                SendCommand(":DISP:TRAC" & TraceNum & ":MODE VIEW", False, False)
                TraStat(TraceNum - 1, 0) = VIEW
            ElseIf TraStatBlank.Checked = True Then
                SendCommand(":DISP:TRAC" & TraceNum & ":MODE BLANK", False, False)
                TraStat(TraceNum - 1, 0) = BLANK
                StatPicBox.Image = My.Resources.tr_BLANK
            End If
            ' The :DET commands here carry no trace number. Combo text outside the eight listed
            ' names sends nothing, but the detector is still queried below. The display name RMS
            ' maps to the instrument keyword AVER.
            Select Case TraceDetectComboBox.Text
                Case "Auto"
                    SendCommand(":DET:AUTO ON", False, False)
                Case "Normal"
                    SendCommand(":DET NORM", False, False)
                Case "Positive"
                    SendCommand(":DET POS", False, False)
                Case "Negative"
                    SendCommand(":DET NEG", False, False)
                Case "Sample"
                    SendCommand(":DET SAMP", False, False)
                Case "RMS"
                    SendCommand(":DET AVER", False, False)
                Case "Quasi-Peak"
                    SendCommand(":DET QPE", False, False)
                Case "EAVG"
                    SendCommand(":DET EAV", False, False)
            End Select

            ' A blank trace gets the blank detector icon and is not queried, so its detector
            ' column in TraStat keeps its previous value.
            If TraStatBlank.Checked = True Then
                DetPicBox.Image = My.Resources.ICONBLANK
            Else
                ' The returned reply is matched including its trailing line feed, so only an exact
                ' "NORMAL" plus vbLf selects NORMAL. A reply in any other form matches no case and
                ' leaves column 1 unchanged.
                TraceDetect = SendCommand(":DET?", True, False)
                Select Case TraceDetect
                    Case "NORMAL" & vbLf
                        TraStat(TraceNum - 1, 1) = NORMAL
                    Case "POSITIVE" & vbLf
                        TraStat(TraceNum - 1, 1) = POSITIVE
                    Case "NEGATIVE" & vbLf
                        TraStat(TraceNum - 1, 1) = NEGATIVE
                    Case "SAMPLE" & vbLf
                        TraStat(TraceNum - 1, 1) = SAMPLE
                    ' Worked case: choosing RMS sends ":DET AVER", the query then returns
                    ' "AVERAGE" plus a line feed, and this branch stores AVERAGE in column 1.
                    Case "AVERAGE" & vbLf
                        TraStat(TraceNum - 1, 1) = AVERAGE
                    Case "QUASI" & vbLf
                        TraStat(TraceNum - 1, 1) = QUASI
                    Case "EAVERAGE" & vbLf
                        TraStat(TraceNum - 1, 1) = EAVERAGE
                End Select
            End If

            TraceNum += 1
        Loop Until TraceNum > 4
        ' TraceNum is reset so the second pass again covers traces 1 to 4 from the top.
        TraceNum = 1
        Do
            TraStatRadioButton = Me.Controls.Find("Tra" & TraceNum & "CWRadioButton", True)(0)
            TraStatMAX = Me.Controls.Find("Tra" & TraceNum & "MaxRadioButton", True)(0)
            TraStatMIN = Me.Controls.Find("Tra" & TraceNum & "MinRadioButton", True)(0)
            TraStatView = Me.Controls.Find("Tra" & TraceNum & "ViewRadioButton", True)(0)
            TraStatBlank = Me.Controls.Find("Tra" & TraceNum & "BlankRadioButton", True)(0)
            TraceDetectComboBox = Me.Controls.Find("Trace" & TraceNum & "DetComboBox", True)(0)
            StatPicBox = Me.Controls.Find("Tra" & TraceNum & "StatPictureBox", True)(0)
            DetPicBox = Me.Controls.Find("Trace" & TraceNum & "PictureBox", True)(0)
            ' Icon names follow the trace number as a letter: 1 gives A, 2 gives B, 3 gives C, and
            ' any other number takes the D image. The same letter rule picks the detector icons
            ' further down.
            If TraStatRadioButton.Checked = True Then
                SendCommand(":DISP:TRAC" & TraceNum & ":MODE WRIT", False, False)
                If TraceNum = 1 Then
                    StatPicBox.Image = My.Resources.tr_AC_W
                ElseIf TraceNum = 2 Then
                    StatPicBox.Image = My.Resources.tr_BC_W
                ElseIf TraceNum = 3 Then
                    StatPicBox.Image = My.Resources.tr_CC_W
                Else
                    StatPicBox.Image = My.Resources.tr_DC_W
                End If
                TraStat(TraceNum - 1, 0) = 0
            ElseIf TraStatMAX.Checked = True Then
                SendCommand(":DISP:TRAC" & TraceNum & ":MODE MAXH", False, False)
                If TraceNum = 1 Then
                    StatPicBox.Image = My.Resources.tr_AMAX
                ElseIf TraceNum = 2 Then
                    StatPicBox.Image = My.Resources.tr_BMAX
                ElseIf TraceNum = 3 Then
                    StatPicBox.Image = My.Resources.tr_CMAX
                Else
                    StatPicBox.Image = My.Resources.tr_DMAX
                End If
                TraStat(TraceNum - 1, 0) = 1
            ElseIf TraStatMIN.Checked = True Then
                SendCommand(":DISP:TRAC" & TraceNum & ":MODE MINH", False, False)
                If TraceNum = 1 Then
                    StatPicBox.Image = My.Resources.tr_AMIN
                ElseIf TraceNum = 2 Then
                    StatPicBox.Image = My.Resources.tr_BMIN
                ElseIf TraceNum = 3 Then
                    StatPicBox.Image = My.Resources.tr_CMIN
                Else
                    StatPicBox.Image = My.Resources.tr_DMIN
                End If
                TraStat(TraceNum - 1, 0) = 2
            ElseIf TraStatView.Checked = True Then
                SendCommand(":DISP:TRAC" & TraceNum & ":MODE VIEW", False, False)
                If TraceNum = 1 Then
                    StatPicBox.Image = My.Resources.tr_AVIEW
                ElseIf TraceNum = 2 Then
                    StatPicBox.Image = My.Resources.tr_BVIEW
                ElseIf TraceNum = 3 Then
                    StatPicBox.Image = My.Resources.tr_CVIEW
                Else
                    StatPicBox.Image = My.Resources.tr_DVIEW
                End If
                TraStat(TraceNum - 1, 0) = VIEW
            ElseIf TraStatBlank.Checked = True Then
                SendCommand(":DISP:TRAC" & TraceNum & ":MODE BLANK", False, False)
                TraStat(TraceNum - 1, 0) = BLANK
                ' The blank status image is shared by all four traces, unlike the lettered images
                ' of the other modes.
                StatPicBox.Image = My.Resources.tr_BLANK
            End If
            Select Case TraceDetectComboBox.Text
                Case "Auto"
                    SendCommand(":DET:AUTO ON", False, False)
                Case "Normal"
                    SendCommand(":DET NORM", False, False)
                Case "Positive"
                    SendCommand(":DET POS", False, False)
                Case "Negative"
                    SendCommand(":DET NEG", False, False)
                Case "Sample"
                    SendCommand(":DET SAMP", False, False)
                Case "RMS"
                    SendCommand(":DET AVER", False, False)
                Case "Quasi-Peak"
                    SendCommand(":DET QPE", False, False)
                Case "EAVG"
                    SendCommand(":DET EAV", False, False)
            End Select

            ' As in the first pass, a blank trace is not queried and gets the shared blank
            ' detector icon.
            If TraStatBlank.Checked = True Then
                DetPicBox.Image = My.Resources.ICONBLANK
            Else
                TraceDetect = SendCommand(":DET?", True, False)
                Select Case TraceDetect
                    Case "NORMAL" & vbLf
                        If TraceNum = 1 Then
                            DetPicBox.Image = My.Resources.ICONA_NML
                        ElseIf TraceNum = 2 Then
                            DetPicBox.Image = My.Resources.ICONB_NML
                        ElseIf TraceNum = 3 Then
                            DetPicBox.Image = My.Resources.ICONC_NML
                        Else
                            DetPicBox.Image = My.Resources.ICOND_NML
                        End If
                        TraStat(TraceNum - 1, 1) = NORMAL
                    Case "POSITIVE" & vbLf
                        If TraceNum = 1 Then
                            DetPicBox.Image = My.Resources.ICONA_PKP
                        ElseIf TraceNum = 2 Then
                            DetPicBox.Image = My.Resources.ICONB_PKP
                        ElseIf TraceNum = 3 Then
                            DetPicBox.Image = My.Resources.ICONC_PKP
                        Else
                            DetPicBox.Image = My.Resources.ICOND_PKP
                        End If
                        TraStat(TraceNum - 1, 1) = POSITIVE
                    Case "NEGATIVE" & vbLf
                        If TraceNum = 1 Then
                            DetPicBox.Image = My.Resources.ICONA_PKN
                        ElseIf TraceNum = 2 Then
                            DetPicBox.Image = My.Resources.ICONB_PKN
                        ElseIf TraceNum = 3 Then
                            DetPicBox.Image = My.Resources.ICONC_PKN
                        Else
                            DetPicBox.Image = My.Resources.ICOND_PKN
                        End If
                        TraStat(TraceNum - 1, 1) = NEGATIVE
                    Case "SAMPLE" & vbLf
                        If TraceNum = 1 Then
                            DetPicBox.Image = My.Resources.ICONA_SMP
                        ElseIf TraceNum = 2 Then
                            DetPicBox.Image = My.Resources.ICONB_SMP
                        ElseIf TraceNum = 3 Then
                            DetPicBox.Image = My.Resources.ICONC_SMP
                        Else
                            DetPicBox.Image = My.Resources.ICOND_SMP
                        End If
                        TraStat(TraceNum - 1, 1) = SAMPLE
                    Case "AVERAGE" & vbLf
                        If TraceNum = 1 Then
                            DetPicBox.Image = My.Resources.ICONA_AVG
                        ElseIf TraceNum = 2 Then
                            DetPicBox.Image = My.Resources.ICONB_AVG
                        ElseIf TraceNum = 3 Then
                            DetPicBox.Image = My.Resources.ICONC_AVG
                        Else
                            DetPicBox.Image = My.Resources.ICOND_AVG
                        End If
                        TraStat(TraceNum - 1, 1) = AVERAGE
                    Case "QUASI" & vbLf
                        If TraceNum = 1 Then
                            DetPicBox.Image = My.Resources.ICONA_QP
                        ElseIf TraceNum = 2 Then
                            DetPicBox.Image = My.Resources.ICONB_QP
                        ElseIf TraceNum = 3 Then
                            DetPicBox.Image = My.Resources.ICONC_QP
                        Else
                            DetPicBox.Image = My.Resources.ICOND_QP
                        End If
                        TraStat(TraceNum - 1, 1) = QUASI
                    ' EAVERAGE uses the AVG1 images, kept apart from the AVG images that AVERAGE
                    ' uses, so the two averaging detectors show differently.
                    Case "EAVERAGE" & vbLf
                        If TraceNum = 1 Then
                            DetPicBox.Image = My.Resources.ICONA_AVG1
                        ElseIf TraceNum = 2 Then
                            DetPicBox.Image = My.Resources.ICONB_AVG1
                        ElseIf TraceNum = 3 Then
                            DetPicBox.Image = My.Resources.ICONC_AVG1
                        Else
                            DetPicBox.Image = My.Resources.ICOND_AVG1
                        End If
                        TraStat(TraceNum - 1, 1) = EAVERAGE
                End Select
            End If


            TraceNum += 1
        Loop Until TraceNum > 4
        '-----------------------------------------------------------------------------------
        'Marker
        Dim MkrNumber As Integer = 1
        Dim MkrNorCheckBox As CheckBox
        Dim MkrDeltaCheckBox As CheckBox
        Dim MkrTacComboBox As ComboBox
        Do
            MkrNorCheckBox = Me.Controls.Find("Mkr" & MkrNumber & "NorCheckBox", True)(0)
            MkrDeltaCheckBox = Me.Controls.Find("Mkr" & MkrNumber & "DeltaCheckBox", True)(0)
            MkrTacComboBox = Me.Controls.Find("Mkr" & MkrNumber & "TacComboBox", True)(0)
            If MkrNorCheckBox.Checked = True Then
                SendCommand(":CALC:MARK" & MkrNumber & ":STAT ON", False, False)
                ' The box text is treated as MHz and the literal e6 is appended, so text 2400 on
                ' marker 1 is sent as ":CALC:MARK1:X 2400e6". The text is not validated here.
                ' MkrNorTextBoxSetting is then handed that same text box.
                SendCommand(":CALC:MARK" & MkrNumber & ":X " & Me.Controls.Find("Mkr" & MkrNumber & "NorTextBox", True)(0).Text & "e6", False, False)
                MkrNorTextBoxSetting(Me.Controls.Find("Mkr" & MkrNumber & "NorTextBox", True)(0))
                ' The delta box is only looked at while the normal marker is on. Without delta,
                ' the marker type is set back to normal.
                If MkrDeltaCheckBox.Checked = True Then
                    ' The delta position uses the same e6 scaling, taken from the marker's
                    ' DeltaTextBox.
                    SendCommand(":CALC:DELT" & MkrNumber & ":X " & Me.Controls.Find("Mkr" & MkrNumber & "DeltaTextBox", True)(0).Text & "e6", False, False)
                    MkrDeltaTextBoxSetting(Me.Controls.Find("Mkr" & MkrNumber & "DeltaTextBox", True)(0))
                Else
                    SendCommand(":CALC:MARK" & MkrNumber & ":TYPE NORM", False, False)
                End If
                ' Trace1 to Trace4 map to the trace digit and Auto turns automatic trace selection
                ' on. Any other text sends no trace command.
                Select Case MkrTacComboBox.Text
                    Case "Auto"
                        SendCommand(":CALC:MARK" & MkrNumber & ":TRAC:AUTO ON", False, False)
                    Case "Trace1"
                        SendCommand(":CALC:MARK" & MkrNumber & ":TRAC 1", False, False)
                    Case "Trace2"
                        SendCommand(":CALC:MARK" & MkrNumber & ":TRAC 2", False, False)
                    Case "Trace3"
                        SendCommand(":CALC:MARK" & MkrNumber & ":TRAC 3", False, False)
                    Case "Trace4"
                        SendCommand(":CALC:MARK" & MkrNumber & ":TRAC 4", False, False)
                End Select
            Else
                ' An unchecked normal box turns the marker off whatever its delta box holds.
                SendCommand(":CALC:MARK" & MkrNumber & ":STAT OFF", False, False)
            End If
            MkrNumber += 1
        Loop Until MkrNumber > 6
        ' The function computes no result and hands callers Nothing.
        Return Nothing
    End Function
    '============================================================================================
    'Disconnecting instrument-------------------------------------------------------------------
    '============================================================================================
    '--------------------------------------------------------------------------------------------
    'Call by: toolbar button, mouse click
    'Function: disconnect data transmission and menu operation
    '--------------------------------------------------------------------------------------------
    Private Sub DisconnectToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisconnectToolStripButton.Click
        '----------------------------------------------------------------------------------------
        'set focus to menustrip to ensure the textbox content is update
        MainForm.MenuStrip1.Focus()
        ' Anything thrown by StopConnect or a Dispose call lands in the Catch and is shown as
        ' Error05. If StopConnect throws partway, the rest of its reset and the session disposal
        ' are skipped.
        Try
            '------------------------------------------------------------------------------------
            'disable transmission and dispose session
            ' StopConnect enables the Connect button, so whether a session was open is read first.
            Dim SessionOpen As Boolean = Not ConnectToolStripButton.Enabled
            StopConnect()
            '------------------------------------------------------------------------------------
            'Dispose the session
            If SessionOpen Then
                ' The port radio button checked now picks the object disposed: spSession for the
                ' COM port, mbSession for TCP/IP, wireless, USB and GPIB. With none checked,
                ' nothing is disposed.
                If ComPortRadioButton.Checked = True Then
                    spSession.Dispose()
                ElseIf TCPIPRadioButton.Checked = True Or WirelessRadioButton.Checked = True Then
                    mbSession.Dispose()
                ElseIf USBRadioButton.Checked = True Then
                    mbSession.Dispose()
                ElseIf GPIBRadioButton.Checked = True Then
                    mbSession.Dispose()
                End If
            End If

        Catch ex As Exception
            '------------------------------------------------------------------------------------
            'Show error message
            MessageBox.Show(ex.Message, "Error05", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    '------------------------------------------------------------------------------------
    'Function: reset the main form to origional stage
    '------------------------------------------------------------------------------------
    Public Function StopConnect()
        ' The record file is closed only while RecordFlag is set. The flag is cleared further
        ' down, so this check must stay ahead of that line or an open file would be left unclosed.
        If RecordFlag = True Then
            RecordFile.Close()
        End If
        ' Timer1 and Timer4, the two timers PictureToolStripButton_Click starts, are both stopped
        ' here, along with RecordTimer below.
        Timer1.Enabled = False
        DisconnectToolStripButton.Enabled = False
        RefreshToolStripButton.Enabled = True
        ' Re-enabling Connect is also what DisconnectToolStripButton_Click reads as no open
        ' session on a later click.
        ConnectToolStripButton.Enabled = True
        ConnectFlag = False
        ConnectionPortGroupBox.Visible = True
        WirelessGroupBox.Visible = True
        ' The settings group is moved back to x = 3 at the stored SettingGroupLocation_Y, while
        ' the connection and wireless groups are shown again.
        SettingGroupBox.Location = New Point(3, SettingGroupLocation_Y)
        RecordToolStripButton.Enabled = False
        RecordingGroupBox.Enabled = True
        LimitLineGroupBox.Enabled = True
        RecordingIntervalGroupBox.Enabled = True
        RecordFlag = False
        Timer4.Enabled = False
        RecordTimer.Enabled = False
        ' The capturing panel is hidden and refreshed so it disappears at once. The toolbar
        ' returns to idle with Run enabled and Stop, capture and record disabled.
        CapturingGroupBox.Visible = False
        CapturingGroupBox.Refresh()
        PictureToolStripButton.Enabled = False
        ToolStripButton2.Enabled = False
        RunToolStripButton.Enabled = True
        StopToolStripButton.Enabled = False
        DeviceNameLabel.Text = "--"
        ' As in SettingAllParameter, the function returns Nothing and is used only for its effects
        ' on the form.
        Return Nothing
    End Function
    '============================================================================================

    '============================================================================================
    'refresh function---------------------------------------------------------------------------
    '============================================================================================
    '--------------------------------------------------------------------------------------------
    'Call by: toolbar button, mouse click
    'Function: search again for available device
    '--------------------------------------------------------------------------------------------
    Private Sub RefreshToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripButton.Click
        '-----------------------------------------------------------------------------------
        'set focus to menustrip to ensure the textbox content is update
        MainForm.MenuStrip1.Focus()
        ' Connect stays disabled while SearchDevice runs. If SearchDevice throws, the lines after it
        ' do not run and Connect stays disabled.
        ConnectToolStripButton.Enabled = False
        SearchDevice()
        ConnectToolStripButton.Enabled = True
        ' ConnectFlag is cleared after the search, so a completed refresh leaves the form marked
        ' as not connected.
        ConnectFlag = False
    End Sub
    '============================================================================================
    'Marker

    Private Sub PeakSearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PeakSearchButton.Click

        ' The marker part of the path is the combo box text as it stands, so with text X the
        ' command is ":CALCulate:X:PEAK MAX". The box must hold a marker name the instrument
        ' accepts; nothing is checked here.
        SendCommand(":CALCulate:" & SelectMkrComboBox.Text & ":PEAK MAX", False, False)
    End Sub

    ''' <summary>
    ''' Same path as Peak Search, ending in NEXT instead of MAX.
    ''' </summary>
    Private Sub NextPeakButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextPeakButton.Click
        SendCommand(":CALCulate:" & SelectMkrComboBox.Text & ":PEAK NEXT", False, False)
    End Sub

    Private Sub NextPeakRightButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextPeakRightButton.Click
        ' RIGHt mixes letter case; SCPI keywords are case-insensitive, so this spelling reaches
        ' the instrument like RIGHT.
        SendCommand(":CALCulate:" & SelectMkrComboBox.Text & ":PEAK RIGHt", False, False)
    End Sub

    Private Sub NextPeakLeftButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextPeakLeftButton.Click
        ' Same path as the other peak buttons, ending in LEFT.
        SendCommand(":CALCulate:" & SelectMkrComboBox.Text & ":PEAK LEFT", False, False)
    End Sub

    Private Sub MinSearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinSearchButton.Click
        ' MIN uses the same PEAK path as the maximum search.
        SendCommand(":CALCulate:" & SelectMkrComboBox.Text & ":PEAK MIN", False, False)
    End Sub

    Private Sub MkrToCenterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MkrToCenterButton.Click
        ' The marker-to buttons use the short :CALC form with the same combo text. Each ends in
        ' SET plus a target: CENT, START, STOP, STEP or RLEVEL.
        SendCommand(":CALC:" & SelectMkrComboBox.Text & ":SET CENT", False, False)
    End Sub
    Private Sub MkrToStartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MkrToStartButton.Click

        SendCommand(":CALC:" & SelectMkrComboBox.Text & ":SET START", False, False)
    End Sub
    Private Sub MkrToStopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MkrToStopButton.Click

        SendCommand(":CALC:" & SelectMkrComboBox.Text & ":SET STOP", False, False)
    End Sub
    Private Sub MkrToStepButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MkrToStepButton.Click

        SendCommand(":CALC:" & SelectMkrComboBox.Text & ":SET STEP", False, False)
    End Sub
    Private Sub MkrToAmpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MkrToAmpButton.Click

        ' The amplitude button uses the RLEVEL target; like the others, it sends the command and
        ' reads no reply.
        SendCommand(":CALC:" & SelectMkrComboBox.Text & ":SET RLEVEL", False, False)
    End Sub


    '============================================================================================
    'Capture & record-------------------------------------------------------------------------------
    '============================================================================================
    '--------------------------------------------------------------------------------------------
    'Call by: toolbar button, mouse click
    'Function: checklist before record
    '--------------------------------------------------------------------------------------------
    Private Sub PictureToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureToolStripButton.Click
        '-----------------------------------------------------------------------------------
        'set focus to menustrip to ensure the textbox content is update
        MainForm.MenuStrip1.Focus()
        ' The progress bar is reset to a minimum, value and step of 1, and the capturing panel is
        ' shown on top. Every toolbar action is disabled so nothing else starts during capture;
        ' StopConnect reverses these settings.
        RecordRunChangeFlag = False
        SweepProgressBar.Minimum = 1
        SweepProgressBar.Value = 1
        SweepProgressBar.Step = 1
        CapturingGroupBox.Visible = True
        CapturingGroupBox.BringToFront()
        PictureToolStripButton.Enabled = False
        ToolStripButton2.Enabled = False
        RunToolStripButton.Enabled = False
        RecordToolStripButton.Enabled = False
        PictureToolStripButton.Enabled = False
        StopToolStripButton.Enabled = False
        ' Setting Checked to False and back to True on a button that is already checked makes
        ' WinForms raise CheckedChanged twice. Its handler therefore runs again for trace 1,
        ' though the final state is unchanged.
        If Tra1CWRadioButton.Checked = True Then
            Tra1CWRadioButton.Checked = False
            Tra1CWRadioButton.Checked = True
        End If
        ' Refresh repaints the form now, so the capturing panel and disabled buttons are visible
        ' before ReadParameter runs on this thread.
        Refresh()
        '-----------------------------------------------------------------------------------
        'reading all instrument parameter and start timer
        ReadParameter()
        ' The timers are enabled only after ReadParameter returns. If ReadParameter throws,
        ' neither timer starts and the toolbar stays disabled.
        Timer1.Enabled = True
        Timer4.Enabled = True
    End Sub

End Class

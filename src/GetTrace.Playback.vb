' Replays a recorded measurement file one frame per RecordTimer tick, on a form whose other parts
' share RecordPlayFile, the trace arrays and the marker arrays with it. Each tick reads labelled
' lines up to a DMkr6 line, updating setting labels, trace icons and marker values as it goes. It
' then turns up to four 601-point traces into pixel rows, draws them onto the background bitmap
' and passes the data to ChannelPowerCalValue. DateProgressBar counts frames, and when it reaches
' its maximum the file is rewound and playback waits for RunNowButton. Any exception closes the
' file and returns the form to its connection and settings view.
Option Explicit On
Imports System.IO
Imports System.Globalization
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one playback frame. RecordPlayFile must be open and positioned at the start of a
    ''' frame. Reading stops just after a DMkr6 line or at end of file, so the next tick resumes at
    ''' the line that follows.
    ''' </summary>
    Private Sub RecordTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecordTimer.Tick
        Dim StrWords As String
        Dim TraceBitmap As Bitmap
        ' DeltaFlag and ShowMarker have seven slots, but marker numbers 1 to 6 set only indices 0
        ' to 5. Both are local and start all False, so a marker with no line in this frame is not
        ' shown.
        Dim DeltaFlag(6) As Boolean

        Dim GR As Graphics
        Dim MkrIndex As Integer
        Dim ShowMarker(6) As Boolean
        ' Holds the raw text of each trace's 601 points in rows 0 to 3, and row 4 is never filled.
        ' Because it is local, it holds only what this frame read.
        Dim SRecordValue(4, 600) As String
        Dim MeasValue() As String
        Dim LineFields() As String
        Dim mkrsplt() As String
        Dim DRecordValue(4, 600) As Double
        Dim RePen(4) As Pen
        Dim TraceIndex As Integer
        Try
            TimerRun = True
            ' With the timer stopped first, the next frame is timed from when this one finishes,
            ' and only if the end of the method switches it back on. The Catch path leaves it off,
            ' which ends playback.
            RecordTimer.Enabled = False
            ' 451 is one past the 0 to 450 drawing range, so a trace that stays blank this frame
            ' keeps an off-plot row for every point.
            For TraceIndex = 0 To 3
                For j = 0 To 600
                    TraPixelValue(TraceIndex, j) = 451
                Next
            Next
            ' Peek returns -1 at end of stream, so a file lacking a final DMkr6 line ends the loop
            ' there instead.
            While RecordPlayFile.Peek >= 0
                StrWords = RecordPlayFile.ReadLine()
                ' Splitting on ":" leaves LineFields(1) holding only the text up to the next colon. The
                ' Data line is split on "Data:" instead, so colons in the recording time survive.
                LineFields = Split(StrWords, ":")
                ' Keys must match exactly, including the spelling "Sacle", and lines with any
                ' other key are skipped. For a line "Ref:a,b", LineFields(1) is "a,b": the label
                ' shows a and RefLevel is parsed from b.
                Select Case LineFields(0)
                    Case "Data"
                        mkrsplt = Split(StrWords, "Data:")
                        PlayDateLabel.Text = "Recording time:" + mkrsplt(1)

                    Case "Ref"
                        MeasValue = Split(LineFields(1), ",")
                        RefValueLabel.Text = MeasValue(0)
                        ' RefLevel becomes the level drawn at pixel row 0 in the drawing loop
                        ' below. Parsing uses the current culture's number format.
                        RefLevel = Double.Parse(MeasValue(1), NumberStyles.Float)
                        ShowRelBarValue(RefLevel)
                    Case "Att"
                        ' Splitting on "dB," keeps only the text before it, so a field without
                        ' "dB," goes to the label whole.
                        MeasValue = Split(LineFields(1), "dB,")
                        AttLabel.Text = MeasValue(0)
                    Case "Sacle"
                        MeasValue = Split(LineFields(1), "dB/,")
                        ScaleLabel.Text = MeasValue(0)
                        ' ScaleValue comes from the label text and is the level step per 45 pixel
                        ' rows in the drawing formula below.
                        ScaleValue = ScaleLabel.Text
                    Case "Start Freq"
                        MeasValue = Split(LineFields(1), ",")
                        ' The label shows FreqUnitChange's form of the first field, while
                        ' FreqStartValue keeps the parsed number.
                        StartFreqLabel.Text = FreqUnitChange(MeasValue(0))
                        FreqStartValue = Double.Parse(MeasValue(0), NumberStyles.Float)
                    Case "Center"
                        MeasValue = Split(LineFields(1), ",")
                        CenterFreqLabel.Text = MeasValue(0)
                    Case "Stop Freq"
                        MeasValue = Split(LineFields(1), ",")
                        StopFreqLabel.Text = MeasValue(0)
                    Case "RBW"
                        MeasValue = Split(LineFields(1), ",")
                        RBWLabel.Text = FreqUnitChange(MeasValue(0))
                        RBWValue = Double.Parse(MeasValue(0), NumberStyles.Float)
                    Case "VBW"
                        MeasValue = Split(LineFields(1), ",")
                        VBWLabel.Text = MeasValue(0)
                    Case "Span"
                        MeasValue = Split(LineFields(1), ",")
                        SpanFreqLabel.Text = FreqUnitChange(MeasValue(0))
                        FreqSpanValue = Double.Parse(MeasValue(0), NumberStyles.Float)
                    Case "Sweep"
                        MeasValue = Split(LineFields(1), ",")
                        SweepLabel.Text = MeasValue(0)
                    Case "Unit"
                        MeasValue = Split(LineFields(1), ",")
                        UnitString = MeasValue(0)
                    Case "Trace1"
                        ' A blank trace line is exactly "Blank," and this branch reads no data
                        ' line after it. A data line that followed would be read as a line with an
                        ' unknown key and skipped.
                        If LineFields(1) = "Blank," Then
                            Tra1StatPictureBox.Image = My.Resources.tr_BLANK
                            Trace1PictureBox.Image = My.Resources.ICONBLANK
                            TraStat(0, 0) = BLANK
                        Else
                            MeasValue = Split(LineFields(1), ",")
                            ' TraStat keeps the first field as text, and the drawing loop compares
                            ' it with BLANK to decide whether to draw this trace.
                            TraStat(0, 0) = MeasValue(0)
                            ' The string field is compared with integer cases, so "2" matches Case
                            ' 2. A number outside 0 to 3 leaves the previous image in place, and
                            ' non-numeric text throws into the Catch path.
                            Select Case MeasValue(0)
                                Case 0
                                    Tra1StatPictureBox.Image = My.Resources.tr_AC_W
                                Case 1
                                    Tra1StatPictureBox.Image = My.Resources.tr_AMAX
                                Case 2
                                    Tra1StatPictureBox.Image = My.Resources.tr_AMIN
                                Case 3
                                    Tra1StatPictureBox.Image = My.Resources.tr_AVIEW
                            End Select
                            ' The second field picks the icon from 0 to 6, and any other number
                            ' leaves the current icon unchanged.
                            Select Case MeasValue(1)
                                Case 0
                                    Trace1PictureBox.Image = My.Resources.ICONA_NML
                                Case 1
                                    Trace1PictureBox.Image = My.Resources.ICONA_PKP
                                Case 2
                                    Trace1PictureBox.Image = My.Resources.ICONA_PKN
                                Case 3
                                    Trace1PictureBox.Image = My.Resources.ICONA_SMP
                                Case 4
                                    Trace1PictureBox.Image = My.Resources.ICONA_AVG
                                Case 5
                                    Trace1PictureBox.Image = My.Resources.ICONA_QP
                                Case 6
                                    Trace1PictureBox.Image = My.Resources.ICONA_AVG1
                            End Select


                            ' The next file line holds the trace's points, comma separated. Fewer
                            ' than 601 fields throws IndexOutOfRangeException into the Catch path,
                            ' and any fields after the 601st are ignored.
                            MeasValue = Split(RecordPlayFile.ReadLine, ",")

                            For q = 0 To 600
                                SRecordValue(0, q) = MeasValue(q)
                            Next
                        End If
                    ' Uses the same layout as Trace1 and fills row 1 of TraStat and SRecordValue.
                    Case "Trace2"
                        If LineFields(1) = "Blank," Then
                            Tra2StatPictureBox.Image = My.Resources.tr_BLANK
                            Trace2PictureBox.Image = My.Resources.ICONBLANK
                            TraStat(1, 0) = BLANK
                        Else
                            MeasValue = Split(LineFields(1), ",")
                            TraStat(1, 0) = MeasValue(0)
                            Select Case MeasValue(0)
                                Case 0
                                    Tra2StatPictureBox.Image = My.Resources.tr_BC_W
                                Case 1
                                    Tra2StatPictureBox.Image = My.Resources.tr_BMAX
                                Case 2
                                    Tra2StatPictureBox.Image = My.Resources.tr_BMIN
                                Case 3
                                    Tra2StatPictureBox.Image = My.Resources.tr_BVIEW
                            End Select
                            Select Case MeasValue(1)
                                Case 0
                                    Trace2PictureBox.Image = My.Resources.ICONB_NML
                                Case 1
                                    Trace2PictureBox.Image = My.Resources.ICONB_PKP
                                Case 2
                                    Trace2PictureBox.Image = My.Resources.ICONB_PKN
                                Case 3
                                    Trace2PictureBox.Image = My.Resources.ICONB_SMP
                                Case 4
                                    Trace2PictureBox.Image = My.Resources.ICONB_AVG
                                Case 5
                                    Trace2PictureBox.Image = My.Resources.ICONB_QP
                                Case 6
                                    Trace2PictureBox.Image = My.Resources.ICONB_AVG1
                            End Select
                            MeasValue = Split(RecordPlayFile.ReadLine, ",")
                            For q = 0 To 600

                                SRecordValue(1, q) = MeasValue(q)

                            Next
                        End If
                    ' Uses the same layout as Trace1 and fills row 2 of TraStat and SRecordValue.
                    Case "Trace3"
                        If LineFields(1) = "Blank," Then
                            Tra3StatPictureBox.Image = My.Resources.tr_BLANK
                            Trace3PictureBox.Image = My.Resources.ICONBLANK
                            TraStat(2, 0) = BLANK
                        Else
                            MeasValue = Split(LineFields(1), ",")
                            TraStat(2, 0) = MeasValue(0)
                            Select Case MeasValue(0)
                                Case 0
                                    Tra3StatPictureBox.Image = My.Resources.tr_CC_W
                                Case 1
                                    Tra3StatPictureBox.Image = My.Resources.tr_CMAX
                                Case 2
                                    Tra3StatPictureBox.Image = My.Resources.tr_CMIN
                                Case 3
                                    Tra3StatPictureBox.Image = My.Resources.tr_CVIEW
                            End Select


                            Select Case MeasValue(1)
                                Case 0
                                    Trace3PictureBox.Image = My.Resources.ICONC_NML
                                Case 1
                                    Trace3PictureBox.Image = My.Resources.ICONC_PKP
                                Case 2
                                    Trace3PictureBox.Image = My.Resources.ICONC_PKN
                                Case 3
                                    Trace3PictureBox.Image = My.Resources.ICONC_SMP
                                Case 4
                                    Trace3PictureBox.Image = My.Resources.ICONC_AVG
                                Case 5
                                    Trace3PictureBox.Image = My.Resources.ICONC_QP
                                Case 6
                                    Trace3PictureBox.Image = My.Resources.ICONC_AVG1


                            End Select

                            MeasValue = Split(RecordPlayFile.ReadLine, ",")
                            For q = 0 To 600

                                SRecordValue(2, q) = MeasValue(q)

                            Next
                        End If
                    ' Uses the same layout as Trace1 and fills row 3 of TraStat and SRecordValue.
                    Case "Trace4"
                        If LineFields(1) = "Blank," Then
                            Tra4StatPictureBox.Image = My.Resources.tr_BLANK
                            Trace4PictureBox.Image = My.Resources.ICONBLANK
                            TraStat(3, 0) = BLANK
                        Else
                            MeasValue = Split(LineFields(1), ",")
                            TraStat(3, 0) = MeasValue(0)
                            Select Case MeasValue(0)
                                Case 0
                                    Tra4StatPictureBox.Image = My.Resources.tr_DC_W
                                Case 1
                                    Tra4StatPictureBox.Image = My.Resources.tr_DMAX
                                Case 2
                                    Tra4StatPictureBox.Image = My.Resources.tr_DMIN
                                Case 3
                                    Tra4StatPictureBox.Image = My.Resources.tr_DVIEW
                            End Select
                            Select Case MeasValue(1)
                                Case 0
                                    Trace4PictureBox.Image = My.Resources.ICOND_NML
                                Case 1
                                    Trace4PictureBox.Image = My.Resources.ICOND_PKP
                                Case 2
                                    Trace4PictureBox.Image = My.Resources.ICOND_PKN

                                Case 3
                                    Trace4PictureBox.Image = My.Resources.ICOND_SMP
                                Case 4
                                    Trace4PictureBox.Image = My.Resources.ICOND_AVG
                                Case 5
                                    Trace4PictureBox.Image = My.Resources.ICOND_QP
                                Case 6
                                    Trace4PictureBox.Image = My.Resources.ICOND_AVG1

                            End Select
                            MeasValue = Split(RecordPlayFile.ReadLine, ",")
                            For q = 0 To 600

                                SRecordValue(3, q) = MeasValue(q)

                            Next
                        End If
                    Case "Mkr1", "Mkr2", "Mkr3", "Mkr4", "Mkr5", "Mkr6"

                        ' For "Mkr3" the split gives "" and "3", so MkrIndex is 3 − 1 = 2.
                        mkrsplt = Split(LineFields(0), "Mkr")
                        MkrIndex = CDbl(mkrsplt(1)) - 1
                        ' Only the exact text "OFF" hides the marker. Any other field must hold
                        ' two numbers, X then Y.
                        If LineFields(1) = "OFF" Then
                            ShowMarker(MkrIndex) = False
                        Else
                            ShowMarker(MkrIndex) = True
                            MeasValue = Split(LineFields(1), ",")
                            MkrXValue(MkrIndex) = Double.Parse(MeasValue(0), NumberStyles.Float)
                            MkrYValue(MkrIndex) = Double.Parse(MeasValue(1), NumberStyles.Float)

                        End If
                    Case "DMkr1", "DMkr2", "DMkr3", "DMkr4", "DMkr5", "DMkr6"

                        ' For "DMkr5" the split gives "" and "5", so MkrIndex is 4. "DMkr" lines
                        ' never match the Mkr case, because Select Case compares whole keys.
                        mkrsplt = Split(LineFields(0), "DMkr")
                        MkrIndex = CDbl(mkrsplt(1)) - 1

                        If LineFields(1) = "OFF" Then
                            DeltaFlag(MkrIndex) = False
                        Else
                            DeltaFlag(MkrIndex) = True
                            MeasValue = Split(LineFields(1), ",")
                            DeltaMkrXValue(MkrIndex) = Double.Parse(MeasValue(0), NumberStyles.Float)
                            DeltaMkrYValue(MkrIndex) = Double.Parse(MeasValue(1), NumberStyles.Float)
                        End If
                        ' DMkr6 marks the end of a frame and is checked after its own values are
                        ' stored, so its marker data is not lost.
                        If LineFields(0) = "DMkr6" Then Exit While
                End Select


            End While
            ' Each trace's colour is fixed by its row. RePen(4) stays Nothing, which the
            ' null-conditional Dispose below skips.
            RePen(0) = New Pen(Color.Yellow, 1)
            RePen(1) = New Pen(Color.Fuchsia, 1)
            RePen(2) = New Pen(Color.Cyan, 1)
            RePen(3) = New Pen(Color.FromArgb(255, 128, 0), 1)
            TraceBitmap = My.Resources.mainpb
            ' Traces and markers are drawn onto this bitmap, which is then shown in
            ' TracePictureBox.
            GR = Graphics.FromImage(TraceBitmap)
            For TraceIndex = 0 To 3
                ' Blank traces are neither parsed nor drawn, and this method leaves their
                ' TraDataValue row as it was. A non-blank trace with no data line in this frame
                ' holds Nothing, so Double.Parse throws into the Catch path.
                If TraStat(TraceIndex, 0) <> BLANK Then
                    For Y = 0 To 600
                        DRecordValue(TraceIndex, Y) = Double.Parse(SRecordValue(TraceIndex, Y), NumberStyles.Float)
                        ' Rows count down from RefLevel at 45 rows per ScaleValue, so rows 0 to
                        ' 450 span ten steps. With RefLevel -10 and ScaleValue 10, a point at -55
                        ' gives 45 × 45 / 10 = 202.5, and Int makes it 202. A point at 0 gives -45
                        ' and is clamped to 0.
                        TraPixelValue(TraceIndex, Y) = Int((RefLevel - DRecordValue(TraceIndex, Y)) * 45 / ScaleValue)
                        If TraPixelValue(TraceIndex, Y) < 0 Then TraPixelValue(TraceIndex, Y) = 0
                        If TraPixelValue(TraceIndex, Y) > 450 Then TraPixelValue(TraceIndex, Y) = 450
                        If Y > 0 Then
                            ' Each segment joins point Y−1 to point Y, so 601 points give 600
                            ' segments, shifted into the plot area by MAIN_SHIFT_X and
                            ' MAIN_SHIFT_Y.
                            GR.DrawLine(RePen(TraceIndex), Y - 1 + MAIN_SHIFT_X, TraPixelValue(TraceIndex, Y - 1) + MAIN_SHIFT_Y, Y + MAIN_SHIFT_X, TraPixelValue(TraceIndex, Y) + MAIN_SHIFT_Y)
                        End If
                        ' The parsed values are kept for ChannelPowerCalValue below.
                        TraDataValue(TraceIndex, Y) = DRecordValue(TraceIndex, Y)
                    Next
                End If
            Next


            TraReadCounter = 1

            ' Markers are drawn with the same Graphics, so this call has to come before
            ' GR.Dispose.
            RecordMarkerShow(ShowMarker, DeltaFlag, GR)
            GR.Dispose()
            Array.ForEach(RePen, Sub(UsedPen) UsedPen?.Dispose())


            TracePictureBox.Image = TraceBitmap
            ' The bar steps once per frame, and its Maximum decides when playback ends.
            DateProgressBar.PerformStep()

            ' All four rows are passed, including those of blank traces, which hold values from
            ' earlier frames.
            ChannelPowerCalValue(TraDataValue, UnitString)

            If DateProgressBar.Value = DateProgressBar.Maximum Then
                PauseFlag = False
                PauseButton.Image = My.Resources.Pause_icon
                RecordTimer.Enabled = False
                ' StreamReader reads ahead into a buffer, so after the Seek the buffer must be
                ' discarded or ReadLine would return text from the old position.
                RecordPlayFile.BaseStream.Seek(0, SeekOrigin.Begin)
                RecordPlayFile.DiscardBufferedData()
                ' Skips the file's first line, so the next play starts reading at the second line.
                StrWords = RecordPlayFile.ReadLine()
                DateProgressBar.Value = 1
                PauseButton.Visible = False
                RunNowButton.Visible = True
            Else

                ' The timer restarts for the next frame only when the bar has not reached its
                ' maximum.
                RecordTimer.Enabled = True
            End If
            TimerRun = False
        Catch ex As Exception
            ' Closes the playback file and puts the toolbar and group boxes back in the connect
            ' and settings layout. The timer stays off because it was disabled at the start of the
            ' tick.
            RecordPlayFile.Close()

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
            GetToolStrip.Refresh()

            MessageBox.Show(ex.Message, "Error13", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


End Class

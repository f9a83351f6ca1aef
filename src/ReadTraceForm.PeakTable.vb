Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

#Region "Peak Table"
    Private Sub PeakTableToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PeakTableToolStripButton.Click
        PeakGroupBox.Visible = PeakTableToolStripButton.Checked
        ' The peak table and the edit table cannot both be shown: checking one unchecks the other
        ' and hides its box.
        If PeakTableToolStripButton.Checked Then
            EditPeakTableToolStripButton.Checked = False
            EditPeakTableGroupBox.Visible = False
            PeakGroupBox.BringToFront()
        End If
    End Sub

    Private Sub EditPeakTableToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditPeakTableToolStripButton.Click
        'while checked a click on the trace adds its frequency to the edit table
        EditPeakTableGroupBox.Visible = EditPeakTableToolStripButton.Checked
        If EditPeakTableToolStripButton.Checked Then
            PeakTableToolStripButton.Checked = False
            PeakGroupBox.Visible = False
            EditPeakTableGroupBox.BringToFront()
        End If
        ' The markers are redrawn after every change to the edit table or to its visibility.
        ReDrawMarker()
    End Sub

    Private Sub AddPeakButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddPeakButton.Click
        'the found peaks fill the empty rows of the edit table
        For index = 1 To PEAK_COUNTER
            ' Rows that PeakTableShow marked "--" hold no peak and are skipped.
            Dim PeakFreq As String = Controls.Find("Peak" & index & "FreqLabel", True)(0).Text
            If PeakFreq <> "--" Then
                ' Each peak goes into the first empty edit box. When every box is full the peak is
                ' dropped, and a frequency that is already listed is added again.
                For index2 = 1 To PEAK_COUNTER
                    If Controls.Find("EditFreq" & index2 & "TextBox", True)(0).Text = "" Then
                        Controls.Find("EditFreq" & index2 & "TextBox", True)(0).Text = PeakFreq
                        Exit For
                    End If
                Next
            End If
        Next
        ReDrawMarker()
    End Sub

    Private Sub ButtonClean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClean.Click
        For index = 1 To PEAK_COUNTER
            Controls.Find("EditFreq" & index & "TextBox", True)(0).Text = ""
        Next
        ReDrawMarker()
    End Sub

    Private Sub EditFreqTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditFreq1TextBox.Enter, EditFreq2TextBox.Enter, EditFreq3TextBox.Enter, EditFreq4TextBox.Enter, EditFreq5TextBox.Enter, EditFreq6TextBox.Enter, EditFreq7TextBox.Enter, EditFreq8TextBox.Enter, EditFreq9TextBox.Enter, EditFreq10TextBox.Enter, _
            EditFreq11TextBox.Enter, EditFreq12TextBox.Enter, EditFreq13TextBox.Enter, EditFreq14TextBox.Enter, EditFreq15TextBox.Enter, EditFreq16TextBox.Enter, EditFreq17TextBox.Enter, EditFreq18TextBox.Enter, EditFreq19TextBox.Enter, EditFreq20TextBox.Enter
        ' All the text is selected on entry, so typing replaces the old frequency.
        sender.SelectAll()
    End Sub

    Private Sub EditFreqTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditFreq1TextBox.Leave, EditFreq2TextBox.Leave, EditFreq3TextBox.Leave, EditFreq4TextBox.Leave, EditFreq5TextBox.Leave, EditFreq6TextBox.Leave, EditFreq7TextBox.Leave, EditFreq8TextBox.Leave, EditFreq9TextBox.Leave, EditFreq10TextBox.Leave, _
            EditFreq11TextBox.Leave, EditFreq12TextBox.Leave, EditFreq13TextBox.Leave, EditFreq14TextBox.Leave, EditFreq15TextBox.Leave, EditFreq16TextBox.Leave, EditFreq17TextBox.Leave, EditFreq18TextBox.Leave, EditFreq19TextBox.Leave, EditFreq20TextBox.Leave
        ' The markers follow a typed frequency once focus leaves the box.
        ReDrawMarker()
    End Sub

    ''' <summary>
    ''' Up to PEAK_COUNTER of the highest local maxima of the trace (above the threshold when it is
    ''' on), listed by frequency or by level.
    ''' </summary>
    Public Function PeakTableShow()
        Dim PeakList As New List(Of Integer)
        If StartToolStripButton.Checked Then
            ' Only indexes 1 to 599 are checked, so both neighbours of each point exist within 0
            ' to 600.
            For index = 1 To 599
                ' The test is strictly above the left neighbour and at least the right one, so a
                ' flat top counts once, at its left end: for 3, 5, 5, 4 only the first 5 is a
                ' peak.
                If Draw_Point_Array_Cubic(index) > Draw_Point_Array_Cubic(index - 1) And Draw_Point_Array_Cubic(index) >= Draw_Point_Array_Cubic(index + 1) And _
                        (Not ThresholdCheckBox.Checked Or Draw_Point_Array_Cubic(index) >= ThresholdNumericUpDown.Value) Then
                    PeakList.Add(index)
                End If
            Next
        End If
        ' The highest peaks come first and Take keeps at most PEAK_COUNTER of them. When the trace
        ' is stopped the list is empty and every row shows "--".
        PeakList = PeakList.OrderByDescending(Function(x) Draw_Point_Array_Cubic(x)).Take(PEAK_COUNTER).ToList()
        If SortFreqRadioButton.Checked Then
            ' Sort orders the point indexes, that is, by position along the trace.
            PeakList.Sort()
        End If
        For index = 1 To PEAK_COUNTER
            ' Skip(1) leaves out the frequency label, which is written here, so ShowPeakRow gets
            ' the other nine labels.
            Dim RowLabels() As String = PeakRowLabels(index).Skip(1).ToArray()
            If index <= PeakList.Count Then
                Controls.Find("Peak" & index & "FreqLabel", True)(0).Text = Peak_Table_Freq(PeakList(index - 1)).ToString("0.000")
                ShowPeakRow(RowLabels, Peak_Table_Freq(PeakList(index - 1)))
            Else
                Controls.Find("Peak" & index & "FreqLabel", True)(0).Text = "--"
                ShowPeakRow(RowLabels, Double.NaN)
            End If
        Next
        ReDrawMarker()
        Return Nothing
    End Function

    ''' <summary>
    ''' The label names of one peak table row, from the frequency to the fail mark.
    ''' </summary>
    Public Function PeakRowLabels(ByVal index As Integer) As String()
        Return {"Peak" & index & "FreqLabel", "ReadPeak" & index & "AmpLabel", "ReadPeak" & index & "ProbeLabel", "ReadPeak" & index & "CableLabel", "ReadPeak" & index & "PreampLabel", _
                "Peak" & index & "AmpLabel", "Limit" & index & "Label", "Over" & index & "Label", "Warning" & index & "Label", "Fail" & index & "Label"}
    End Function

    ''' <summary>
    ''' Fills one table row for a frequency (MHz): read level, probe, cable, preamp, level, limit,
    ''' over and the warning and fail marks; NaN empties the row.
    ''' </summary>
    Public Function ShowPeakRow(ByVal RowLabels() As String, ByVal FreqValue As Double)
        Dim BandIndex As Integer = 0
        Dim PointIndex As Integer
        Dim RowValue(5) As Double
        ' Every label is reset to "--" first, so a row without a frequency, or with no limit,
        ' shows dashes.
        For index = 0 To RowLabels.Length - 1
            Controls.Find(RowLabels(index), True)(0).Text = "--"
        Next
        If Double.IsNaN(FreqValue) Or Not StartToolStripButton.Checked Then
            Return Nothing
        End If
        ' The loop finds the band whose lower bound is at or below the frequency, stopping at the
        ' last band. If Band_Range were 0.15, 30, 300, then 50 MHz would fall in band 1.
        While BandIndex < Band_Range.Length - 2 AndAlso FreqValue >= Band_Range(BandIndex + 1)
            BandIndex = BandIndex + 1
        End While
        ' The frequency's place in its band is scaled to a point from 0 to 600, rounded by CInt
        ' and kept in range; in a 30–300 band, 165 MHz gives (135/270)·600 = 300.
        PointIndex = Math.Max(0, Math.Min(600, CInt((FreqValue - Band_Range(BandIndex)) / (Band_Range(BandIndex + 1) - Band_Range(BandIndex)) * 600)))
        RowValue(0) = TraDataValue(BandIndex, PointIndex)
        RowValue(1) = ProbeFactorTraValue(BandIndex, PointIndex)
        RowValue(2) = CableLossTraValue(BandIndex, PointIndex)
        RowValue(3) = PreampFactorTraValue(BandIndex, PointIndex)
        ' The corrected level is read plus probe plus cable minus preamp.
        RowValue(4) = RowValue(0) + RowValue(1) + RowValue(2) - RowValue(3)
        RowValue(5) = LimitAt(LimitLineValue, LimitLineCounter, FreqValue)
        For index = 0 To 4
            Controls.Find(RowLabels(index), True)(0).Text = RowValue(index).ToString("0.00")
        Next
        ' Limit, over and the marks are shown only where the main limit covers the frequency.
        If Not Double.IsNaN(RowValue(5)) Then
            Controls.Find(RowLabels(5), True)(0).Text = RowValue(5).ToString("0.00")
            Controls.Find(RowLabels(6), True)(0).Text = (RowValue(4) - RowValue(5)).ToString("0.00")
            'the masks widen the fail and warning zones below the limit, in dB
            If RowValue(4) - RowValue(5) > -Val(FailMaskComboBox.Text) Then
                Controls.Find(RowLabels(8), True)(0).Text = "Fail"
            ElseIf RowValue(4) - RowValue(5) > -Val(WaringMaskComboBox.Text) Then
                Controls.Find(RowLabels(7), True)(0).Text = "Warn"
            End If
        End If
        Return Nothing
    End Function
#End Region

End Class

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

#Region "Limit Line"
    Private Sub StandardMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StandardMenuItem.Click, AddStandardMenuItem.Click
        'the lists of user files are read again before the menus open
        MainForm.ReShowList()
    End Sub

    ''' <summary>
    ''' The standard limits, class B quasi-peak (conduction in dBuV, radiation in dBuV/m), as pairs of
    ''' frequency (MHz) and level. The Add items set the additional limit.
    ''' </summary>
    Private Sub ConductionMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConductionMenuItem11.Click, RadiationMenuItem11.Click, ConductionMenuItem15.Click, RadiationMenuItem15.Click, _
            ConductionMenuItem22.Click, RadiationMenuItem22.Click, ConductionMenuItem25.Click, RadiationMenuItem25.Click, AddConductionMenuItem11.Click, AddRadiationMenuItem11.Click, AddConductionMenuItem15.Click, _
            AddRadiationMenuItem15.Click, AddConductionMenuItem22.Click, AddRadiationMenuItem22.Click, AddConductionMenuItem25.Click, AddRadiationMenuItem25.Click
        ' The array starts empty, so a name that matches no case gives zero points and an empty
        ' limit.
        Dim LimitPoint() As Double = {}
        ' The array has room for 101 points, indexes 0 to 100, the same number that ReadLimitFile
        ' fills at most.
        Dim LimitValue(100) As LIMITVALUE
        ' "Add" is removed so that each Add item shares its partner's table; for example,
        ' AddConductionMenuItem15 uses the ConductionMenuItem15 points.
        Select Case Replace(sender.Name, "Add", "")
            Case "ConductionMenuItem11", "ConductionMenuItem22"
                ' The values alternate frequency and level. A repeated frequency makes a vertical
                ' step: here LimitAt gives 56 at exactly 5 MHz and 60 just above it.
                LimitPoint = {0.15, 66, 0.5, 56, 5, 56, 5, 60, 30, 60}
            Case "ConductionMenuItem15"
                LimitPoint = {0.009, 110, 0.05, 110, 0.05, 90, 0.15, 80, 0.15, 66, 0.5, 56, 5, 56, 5, 60, 30, 60}
            Case "ConductionMenuItem25"
                LimitPoint = {0.15, 70, 0.3, 70, 0.53, 54, 1.8, 54, 5.9, 53, 6.2, 53, 76, 38, 108, 38}
            Case "RadiationMenuItem11", "RadiationMenuItem22"
                LimitPoint = {30, 30, 230, 30, 230, 37, 1000, 37}
            Case "RadiationMenuItem15"
                LimitPoint = {30, 30, 230, 30, 230, 37, 300, 37}
            Case "RadiationMenuItem25"
                LimitPoint = {0.15, 46, 0.3, 46, 0.53, 40, 1.8, 40, 5.9, 40, 6.2, 40, 76, 38, 108, 38}
        End Select
        ' Pair i is LimitPoint(2i) and LimitPoint(2i+1), so the ten values above become five
        ' points, and point 1 is 0.5 MHz at 56.
        For index = 0 To LimitPoint.Length \ 2 - 1
            LimitValue(index).Freq = LimitPoint(index * 2)
            LimitValue(index).Amp = LimitPoint(index * 2 + 1)
        Next
        If sender.Name.StartsWith("Add") Then
            ' A newly built array is assigned, so the previous limit array is replaced and not
            ' changed in place.
            LimitLineAdditionalValue = LimitValue
            LimitLineAdditionalCounter = LimitPoint.Length \ 2
            ' The Tag is cleared for a built-in table, while the file choices below put the file's
            ' path in it.
            AdditionalLabelLine.Tag = Nothing
            ' OwnerItem is the parent menu item, so the label shows the parent's text followed by
            ' the clicked item's text.
            AdditionalLabelLine.Text = "Additional: " & sender.OwnerItem.Text & " " & sender.Text
            ' Checking the box turns the additional line on, and its CheckedChanged handler
            ' redraws once StartFormFlag is set.
            AdditionalCheckBox.Checked = True
        Else
            LimitLineValue = LimitValue
            LimitLineCounter = LimitPoint.Length \ 2
            MainLabelLine.Tag = Nothing
            MainLabelLine.Text = "Limit: " & sender.OwnerItem.Text & " " & sender.Text
        End If
        ReDrawLimit()
    End Sub

    Private Sub OtherMenuItem_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles OtherMenuItem.DropDownItemClicked
        'a limit file of the EMI folder as the main limit
        MainLabelLine.Tag = EMIFolderTextBox.Text & IO.Path.DirectorySeparatorChar & e.ClickedItem.Text
        MainLabelLine.Text = "Limit: " & e.ClickedItem.Text
        ReDrawLimit()
    End Sub

    Private Sub AddOtherMenuItem_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles AddOtherMenuItem.DropDownItemClicked
        ' The choice goes through the combo box: IndexOf finds the item with the same text, and
        ' the SelectedIndexChanged handler then sets the path, the label and the redraw.
        AdditionalComboBox.SelectedIndex = AdditionalComboBox.Items.IndexOf(e.ClickedItem.Text)
        AdditionalCheckBox.Checked = True
    End Sub

    Private Sub AdditionalComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdditionalComboBox.SelectedIndexChanged
        ' A selection of −1, which comes from a cleared selection or a text that IndexOf did not
        ' find, leaves the current additional limit unchanged.
        If AdditionalComboBox.SelectedIndex >= 0 Then
            AdditionalLabelLine.Tag = EMIFolderTextBox.Text & IO.Path.DirectorySeparatorChar & AdditionalComboBox.Text
            AdditionalLabelLine.Text = "Additional: " & AdditionalComboBox.Text
            ReDrawLimit()
        End If
    End Sub

    Private Sub AdditionalCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdditionalCheckBox.CheckedChanged
        AdditionalLabelLine.Visible = AdditionalCheckBox.Checked
        ' The label's visibility always follows the box, but it is redrawn only once StartFormFlag
        ' is set.
        If StartFormFlag Then
            ReDrawLimit()
        End If
    End Sub

    Private Sub CheckBoxMarginAdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMarginAdd.CheckedChanged, MarginAddNumericUpDown.ValueChanged
        If CheckBoxMarginAdd.Checked Then
            ' With a margin of 3 the label reads "Margin: -3 dB".
            MainMarLabelLine.Text = "Margin: -" & MarginAddNumericUpDown.Value & " dB"
        Else
            MainMarLabelLine.Text = "Margin: --"
        End If
        ' The main and additional lines share one margin, so both labels show the same text.
        AdditionalMarLabelLine.Text = MainMarLabelLine.Text
        If StartFormFlag Then
            DrawTraceImage()
        End If
    End Sub

    Private Sub EMIFolderTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EMIFolderTextBox.KeyDown
        'the EMI folder is chosen with its button
        e.Handled = True
    End Sub

    ''' <summary>
    ''' The peak table is rebuilt so that the Fail marks follow the new mask; this waits until
    ''' StartFormFlag is set.
    ''' </summary>
    Private Sub FailMaskComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FailMaskComboBox.SelectedIndexChanged
        If StartFormFlag Then
            PeakTableShow()
        End If
    End Sub

    Private Sub AddLimitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddLimitButton.Click
        'a new limit file is made in the Limit Line dialog, which refreshes the lists when it closes
        LimitSetForm.ShowDialog()
    End Sub

    Private Sub OpenFolderButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFolderButton.Click
        ' The folder dialog opens at the current EMI folder. Cancelling keeps both the folder and
        ' the lists as they are.
        FolderBrowserDialog1.SelectedPath = EMIFolderTextBox.Text
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            EMIFolderTextBox.Text = FolderBrowserDialog1.SelectedPath
            MainForm.ReShowList()
        End If
    End Sub

    ''' <summary>
    ''' Reads the points of a limit .csv (lines of frequency and level); returns their count, 0 when
    ''' the file is gone.
    ''' </summary>
    Public Function ReadLimitFile(ByVal LimitPath As String, ByVal LimitValue() As LIMITVALUE) As Integer
        Dim LimitCounter As Integer = 0
        ' For a missing file, 0 is returned and the caller's array is left untouched.
        If Not My.Computer.FileSystem.FileExists(LimitPath) Then
            Return 0
        End If
        ' Lines that are not two numeric fields, such as a header, are skipped, and the points are
        ' kept in file order.
        For Each textLine As String In IO.File.ReadAllLines(LimitPath)
            Dim Voltage() As String = Split(textLine, ",")
            ' The counter check stops at 101 points, indexes 0 to 100, which fits the
            ' LimitValue(100) arrays built by the menu handler.
            If Voltage.Length = 2 AndAlso IsNumeric(Voltage(0)) AndAlso IsNumeric(Voltage(1)) AndAlso LimitCounter <= 100 Then
                ' Arrays are reference types, so the elements of the caller's array are filled
                ' even though it is passed ByVal.
                LimitValue(LimitCounter).Freq = Val(Voltage(0))
                LimitValue(LimitCounter).Amp = Val(Voltage(1))
                LimitCounter = LimitCounter + 1
            End If
        Next
        Return LimitCounter
    End Function

    ''' <summary>
    ''' The limit at a frequency (MHz), straight between two points on the log axis; NaN outside
    ''' the line.
    ''' </summary>
    Public Function LimitAt(ByVal LimitValue() As LIMITVALUE, ByVal LimitCounter As Integer, ByVal FreqValue As Double) As Double
        ' The first pair of neighbouring points whose frequencies enclose the given frequency
        ' wins. With fewer than two points the loop never runs.
        For index = 1 To LimitCounter - 1
            If FreqValue >= LimitValue(index - 1).Freq And FreqValue <= LimitValue(index).Freq Then
                ' Two points at the same frequency would divide by Log10(1) = 0, so the later
                ' point's level is returned instead.
                If LimitValue(index).Freq = LimitValue(index - 1).Freq Then
                    Return LimitValue(index).Amp
                End If
                ' The interpolation is linear in log frequency: between 0.15 MHz at 66 and 0.5 MHz
                ' at 56, about 0.274 MHz, their geometric mean, gives 61.
                Return LimitValue(index - 1).Amp + (LimitValue(index).Amp - LimitValue(index - 1).Amp) * Math.Log10(FreqValue / LimitValue(index - 1).Freq) / Math.Log10(LimitValue(index).Freq / LimitValue(index - 1).Freq)
            End If
        Next
        Return Double.NaN
    End Function

    Public Function DrawLimitLine(ByVal gbmp As Graphics, ByVal LinePen As Pen, ByVal LimitValue() As LIMITVALUE, ByVal LimitCounter As Integer, ByVal MarginValue As Double)
        ' Screen column index and point index of real_freq_log are the same, so the x position is
        ' simply MAIN_SHIFT_X plus index.
        For index = 1 To 600
            ' The margin is subtracted so that the same routine can draw a line that many dB below
            ' the limit.
            Dim LastAmp As Double = LimitAt(LimitValue, LimitCounter, real_freq_log(index - 1)) - MarginValue
            Dim ThisAmp As Double = LimitAt(LimitValue, LimitCounter, real_freq_log(index)) - MarginValue
            ' A column pair is skipped if either end falls outside the limit's frequency span, so
            ' the line starts and stops at its end points instead of joining NaN values.
            If Not Double.IsNaN(LastAmp) And Not Double.IsNaN(ThisAmp) Then
                gbmp.DrawLine(LinePen, MAIN_SHIFT_X + index - 1, MAIN_SHIFT_Y + LevelToPixel(LastAmp), MAIN_SHIFT_X + index, MAIN_SHIFT_Y + LevelToPixel(ThisAmp))
            End If
        Next
        Return Nothing
    End Function
#End Region

End Class

Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

#Region "Correction Factor"
    Private Sub FactorToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProbeFactorToolStripButton.Click, CableLossToolStripButton.Click, PreampFactorToolStripButton.Click
        'each button shows or hides its table
        Dim FactorGroupBox As Control = Controls.Find(Replace(sender.Name, "ToolStripButton", "GroupBox"), True)(0)
        FactorGroupBox.Visible = Not FactorGroupBox.Visible
        ' BringToFront raises the box above any sibling controls it overlaps, so a table that has
        ' just been shown is not hidden behind them.
        FactorGroupBox.BringToFront()
    End Sub

    ''' <summary>
    ''' Each open and save button pairs its own file dialog with its own table and passes both to
    ''' the shared OpenFactorFile or SaveFactorFile.
    ''' </summary>
    Private Sub OpenProbeFactorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenProbeFactorButton.Click
        OpenFactorFile(OpenProbeFactorFileDialog, ProbeFactorDataGridView)
    End Sub

    Private Sub OpenCableLossButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenCableLossButton.Click
        OpenFactorFile(OpenCableLossFileDialog, CableLossDataGridView)
    End Sub

    Private Sub OpenPreampFactorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPreampFactorButton.Click
        OpenFactorFile(OpenPreampFactorFileDialog, PreampFactorDataGridView)
    End Sub

    Private Sub SaveProbeFactorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveProbeFactorButton.Click
        SaveFactorFile(SaveFileDialogProbeFactor, ProbeFactorDataGridView)
    End Sub

    Private Sub SaveCableLossButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCableLossButton.Click
        SaveFactorFile(SaveCableLossFileDialog, CableLossDataGridView)
    End Sub

    Private Sub SavePreampFactorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavePreampFactorButton.Click
        SaveFactorFile(SavePreampFactorFileDialog, PreampFactorDataGridView)
    End Sub

    ''' <summary>
    ''' A .csv of frequency (MHz) and value (dB) lines fills the table; other lines are skipped.
    ''' </summary>
    Public Function OpenFactorFile(ByVal FactorDialog As OpenFileDialog, ByVal FactorDataGridView As DataGridView)
        ' Cancelling the dialog leaves the table as it was; the table is cleared only after an OK.
        If FactorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FactorDataGridView.Rows.Clear()
            For Each textLine As String In IO.File.ReadAllLines(FactorDialog.FileName)
                Dim FactorString() As String = Split(textLine, ",")
                ' A line needs exactly two fields, both numeric, so the header "Frequency
                ' (MHz),Value (dB)" that SaveFactorFile writes is dropped, and so is any line with
                ' a third column.
                If FactorString.Length = 2 AndAlso IsNumeric(FactorString(0)) AndAlso IsNumeric(FactorString(1)) Then
                    ' The cells keep the text as it was read; FactorTable turns it into numbers
                    ' later with Val.
                    FactorDataGridView.Rows.Add(FactorString(0), FactorString(1))
                End If
            Next
        End If
        ' The function is declared without a return type, so it returns Object, and Nothing is
        ' returned so that callers can use it as a statement.
        Return Nothing
    End Function

    Public Function SaveFactorFile(ByVal FactorDialog As SaveFileDialog, ByVal FactorDataGridView As DataGridView)
        If FactorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Append is False, so an existing file is overwritten; the text is written as ASCII.
            Dim fileWriter As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(FactorDialog.FileName, False, System.Text.Encoding.ASCII)
            fileWriter.WriteLine("Frequency (MHz),Value (dB)")
            For Each FactorRow As DataGridViewRow In FactorDataGridView.Rows
                ' The empty new-row placeholder at the bottom of an editable grid is skipped, so
                ' it does not write a line of just ",".
                If Not FactorRow.IsNewRow Then
                    ' An ordinary row with an empty level cell gives a line such as "150,", and
                    ' OpenFactorFile drops it again because an empty field is not numeric.
                    fileWriter.WriteLine(FactorRow.Cells(0).Value & "," & FactorRow.Cells(1).Value)
                End If
            Next
            fileWriter.Close()
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The numeric rows of a table by frequency (MHz); the preamp table counts only with Preamp
    ''' auto.
    ''' </summary>
    Public Function FactorTable(ByVal FactorDataGridView As DataGridView) As SortedList(Of Double, Double)
        Dim FactorPoint As New SortedList(Of Double, Double)
        ' The preamp table is ignored unless Preamp auto is checked. It then returns an empty
        ' list, which FactorValue turns into 0 dB at every frequency.
        If FactorDataGridView Is PreampFactorDataGridView And Not PreampAutoCheckBox.Checked Then
            Return FactorPoint
        End If
        ' Because the keys are frequencies, the points come out sorted whatever the row order.
        ' Rows that are not numeric, including the new-row placeholder, are passed over.
        For Each FactorRow As DataGridViewRow In FactorDataGridView.Rows
            If IsNumeric(FactorRow.Cells(0).Value) AndAlso IsNumeric(FactorRow.Cells(1).Value) Then
                ' Assigning through the indexer overwrites a key, so for rows 30,2 and then 30,3
                ' the value at 30 MHz is 3.
                FactorPoint(Val(FactorRow.Cells(0).Value)) = Val(FactorRow.Cells(1).Value)
            End If
        Next
        Return FactorPoint
    End Function

    ''' <summary>
    ''' The table's value at a frequency (MHz), straight between the rows around it and held
    ''' beyond the first and last row; 0 for an empty table.
    ''' </summary>
    Public Function FactorValue(ByVal FactorPoint As SortedList(Of Double, Double), ByVal FreqValue As Double) As Double
        If FactorPoint.Count = 0 Then
            Return 0
        End If
        ' At or below the first frequency the first value is held; for points 10→1 and 20→3, 5 MHz
        ' gives 1.
        If FreqValue <= FactorPoint.Keys(0) Then
            Return FactorPoint.Values(0)
        End If
        ' This finds the first key at or above the frequency. The key before it is then below the
        ' frequency and the keys are unique, so the divisor below is never zero.
        For index = 1 To FactorPoint.Count - 1
            If FreqValue <= FactorPoint.Keys(index) Then
                ' Straight-line interpolation; with 10→1 and 20→3, 15 MHz gives 1 +
                ' (3−1)·(15−10)/(20−10) = 2.
                Return FactorPoint.Values(index - 1) + (FactorPoint.Values(index) - FactorPoint.Values(index - 1)) * (FreqValue - FactorPoint.Keys(index - 1)) / (FactorPoint.Keys(index) - FactorPoint.Keys(index - 1))
            End If
        Next
        ' Above the last key the last value is held, so 25 MHz gives 3 in the example.
        Return FactorPoint.Values(FactorPoint.Count - 1)
    End Function
#End Region

#Region "View Trace"
    ''' <summary>
    ''' The slot comes from the sender's name: Mid from the sixth character of
    ''' Trace10ToolStripMenuItem gives "10ToolStripMenuItem", Val reads the 10, and subtracting 1
    ''' gives slot 9, so the items' names must keep this pattern.
    ''' </summary>
    Private Sub TraceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Trace1ToolStripMenuItem.Click, Trace2ToolStripMenuItem.Click, Trace3ToolStripMenuItem.Click, Trace4ToolStripMenuItem.Click, Trace5ToolStripMenuItem.Click, _
            Trace6ToolStripMenuItem.Click, Trace7ToolStripMenuItem.Click, Trace8ToolStripMenuItem.Click, Trace9ToolStripMenuItem.Click, Trace10ToolStripMenuItem.Click
        'TraceN keeps the trace on the screen in slot N
        Dim TraceSlot As Integer = Val(Mid(sender.Name, 6)) - 1
        ' A trace is stored only while StartToolStripButton is checked; otherwise the click does
        ' nothing.
        If Not StartToolStripButton.Checked Then
            Exit Sub
        End If
        ' The count is reset, and the loop then stores one point per screen column, 601 in all for
        ' indexes 0 to 600.
        ViewTraCount(TraceSlot) = 0
        For index = 0 To 600
            ' Flat point i is kept at row i \ 601, column i Mod 601, as the save, load and draw
            ' code expect, so a captured trace fills only row 0.
            ViewTraFreqValue(TraceSlot, 0, index) = real_freq_log(index)
            ViewTraAmpValue(TraceSlot, 0, index) = Draw_Point_Array_Cubic(index)
            ViewTraCount(TraceSlot) = ViewTraCount(TraceSlot) + 1
        Next
        ' Capturing only enables the slot's ViewTrace item; the trace is drawn once that item is
        ' checked.
        ShowViewTraceMenu()
    End Sub

    Private Sub ViewTraceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewTrace1ToolStripMenuItem.Click, ViewTrace2ToolStripMenuItem.Click, ViewTrace3ToolStripMenuItem.Click, ViewTrace4ToolStripMenuItem.Click, ViewTrace5ToolStripMenuItem.Click, _
            ViewTrace6ToolStripMenuItem.Click, ViewTrace7ToolStripMenuItem.Click, ViewTrace8ToolStripMenuItem.Click, ViewTrace9ToolStripMenuItem.Click, ViewTrace10ToolStripMenuItem.Click
        ' "ViewTrace" has nine characters, so Mid from the tenth character of
        ' ViewTrace3ToolStripMenuItem starts at "3", which gives slot 2.
        Dim TraceSlot As Integer = Val(Mid(sender.Name, 10)) - 1
        ViewTraceToolStripMenuItemCheckedFlag(TraceSlot) = Not ViewTraceToolStripMenuItemCheckedFlag(TraceSlot)
        ' ShowViewTraceMenu clears the check again when the slot is empty, so toggling an empty
        ' slot has no effect.
        ShowViewTraceMenu()
        DrawTraceImage()
    End Sub

    Private Sub ViewTraceSaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewTraceSaveToolStripButton.Click
        'one line a point: slot, frequency (MHz), level (dBuV)
        If SaveViewTraceFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim fileWriter As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(SaveViewTraceFileDialog.FileName, False, System.Text.Encoding.ASCII)
            ' All ten slots are visited; a slot with a count of 0 writes no lines.
            For TraceSlot = 0 To 9
                For index = 0 To ViewTraCount(TraceSlot) - 1
                    ' The slot is written 1-based. Str puts a leading space before positive
                    ' numbers, so a line looks like "1, 30.5, 42.1", and Val skips that space when
                    ' the file is read back.
                    fileWriter.WriteLine(TraceSlot + 1 & "," & Str(ViewTraFreqValue(TraceSlot, index \ 601, index Mod 601)) & "," & Str(ViewTraAmpValue(TraceSlot, index \ 601, index Mod 601)))
                Next
            Next
            fileWriter.Close()
        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        'reads back the slots written by the save button
        If OpenViewTraceFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Every count is zeroed, so the file replaces all slots instead of adding to them. Old
            ' values stay in the arrays but are beyond the counts, so they are not used.
            Array.Clear(ViewTraCount, 0, ViewTraCount.Length)
            For Each textLine As String In IO.File.ReadAllLines(OpenViewTraceFileDialog.FileName)
                Dim TraceString() As String = Split(textLine, ",")
                ' A blank or non-numeric first field gives Val 0, so the slot is −1, and the range
                ' check below rejects the line.
                Dim TraceSlot As Integer = Val(TraceString(0)) - 1
                If TraceString.Length = 3 And TraceSlot >= 0 And TraceSlot <= 9 Then
                    ' The slot's current count is the next flat position, so a slot's lines need
                    ' not be next to each other in the file; they are appended in file order.
                    ViewTraFreqValue(TraceSlot, ViewTraCount(TraceSlot) \ 601, ViewTraCount(TraceSlot) Mod 601) = Val(TraceString(1))
                    ViewTraAmpValue(TraceSlot, ViewTraCount(TraceSlot) \ 601, ViewTraCount(TraceSlot) Mod 601) = Val(TraceString(2))
                    ViewTraCount(TraceSlot) = ViewTraCount(TraceSlot) + 1
                End If
            Next
            ShowViewTraceMenu()
            DrawTraceImage()
        End If
    End Sub

    ''' <summary>
    ''' A slot's ViewTrace item is enabled once the slot holds a trace, and checked while it is shown.
    ''' </summary>
    Public Function ShowViewTraceMenu()
        For TraceSlot = 0 To 9
            ' A slot's item is enabled exactly when the slot holds at least one point.
            ViewTraceToolStripMenuItemFlag(TraceSlot) = ViewTraCount(TraceSlot) > 0
            ' A check survives only while the slot holds points, so an emptied slot is unchecked
            ' and DrawViewTrace skips it.
            ViewTraceToolStripMenuItemCheckedFlag(TraceSlot) = ViewTraceToolStripMenuItemCheckedFlag(TraceSlot) And ViewTraceToolStripMenuItemFlag(TraceSlot)
            ' The first ten drop-down items are taken to be the ViewTrace items in slot order.
            ToolStripDropDownButton1.DropDownItems(TraceSlot).Enabled = ViewTraceToolStripMenuItemFlag(TraceSlot)
            ' DropDownItems returns ToolStripItem, which has no Checked property, hence the cast.
            CType(ToolStripDropDownButton1.DropDownItems(TraceSlot), ToolStripMenuItem).Checked = ViewTraceToolStripMenuItemCheckedFlag(TraceSlot)
        Next
        ' With no stored trace the whole drop-down is disabled.
        ToolStripDropDownButton1.Enabled = ViewTraceToolStripMenuItemFlag.Contains(True)
        Return Nothing
    End Function

    Public Function DrawViewTrace(ByVal gbmp As Graphics)
        ' The colour is picked by slot number, so slot 3 is always drawn in White.
        Dim ViewTraceColor() As Color = {Color.Cyan, Color.Lime, Color.Violet, Color.White, Color.Pink, Color.SkyBlue, Color.Gold, Color.SpringGreen, Color.Salmon, Color.Khaki}
        For TraceSlot = 0 To 9
            If ViewTraceToolStripMenuItemCheckedFlag(TraceSlot) Then
                Dim ViewTracePen As New Pen(ViewTraceColor(TraceSlot))
                ' Each segment joins point index−1 to point index, so a slot with 0 or 1 points
                ' draws nothing.
                For index = 1 To ViewTraCount(TraceSlot) - 1
                    ' Points are placed by their stored frequency through FreqToPixel, not by
                    ' their index, and are then offset into the plot area by MAIN_SHIFT_X and
                    ' MAIN_SHIFT_Y.
                    gbmp.DrawLine(ViewTracePen, MAIN_SHIFT_X + FreqToPixel(ViewTraFreqValue(TraceSlot, (index - 1) \ 601, (index - 1) Mod 601)), MAIN_SHIFT_Y + LevelToPixel(ViewTraAmpValue(TraceSlot, (index - 1) \ 601, (index - 1) Mod 601)), _
                                  MAIN_SHIFT_X + FreqToPixel(ViewTraFreqValue(TraceSlot, index \ 601, index Mod 601)), MAIN_SHIFT_Y + LevelToPixel(ViewTraAmpValue(TraceSlot, index \ 601, index Mod 601)))
                Next
                ViewTracePen.Dispose()
            End If
        Next
        Return Nothing
    End Function
#End Region

End Class

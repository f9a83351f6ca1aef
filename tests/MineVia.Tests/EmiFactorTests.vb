' The EMI pretest window's correction tables and stored traces.
Public Class EmiFactorTests
    Implements IDisposable

    ''' <summary>
    ''' The form under test. Each test gets a new instance of this class, so the constructor runs
    ''' before every test and Dispose runs after it.
    ''' </summary>
    Private R As ReadTraceForm
    ''' <summary>
    ''' A folder name made unique by a GUID in its 32-digit "N" form, so the files of one instance
    ''' never meet those of another.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "minevia-factor-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Folder)
        R = ShowEmi()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The three factor tables are emptied after each test, so rows added by one test cannot
        ' raise or lower the levels that the next test reads.
        Run(Sub()
                R.ProbeFactorDataGridView.Rows.Clear()
                R.CableLossDataGridView.Rows.Clear()
                R.PreampFactorDataGridView.Rows.Clear()
            End Sub)
    End Sub

    ''' <summary>The found peak nearest a frequency: its probe, cable, preamp and level columns.</summary>
    Private Function PeakRow(ByVal megahertz As Double) As Double()
        ' Takes the peak row from 1 to 20 whose frequency label is nearest. A "--" label reads as
        ' 0 through Val, and on a tie OrderBy keeps the lowest row.
        Dim row = Enumerable.Range(1, 20).OrderBy(Function(n) Math.Abs(Val(R.Controls.Find("Peak" & n & "FreqLabel", True)(0).Text) - megahertz)).First()
        ' The values come back in a fixed order: probe, cable, preamp, then level. For row 4 the
        ' names read are ReadPeak4ProbeLabel, ReadPeak4CableLabel, ReadPeak4PreampLabel and
        ' Peak4AmpLabel, so index 1 is the cable loss and index 3 is the level.
        Return {"ReadPeak" & row & "Probe", "ReadPeak" & row & "Cable", "ReadPeak" & row & "Preamp", "Peak" & row & "Amp"}.Select(Function(name) Val(R.Controls.Find(name & "Label", True)(0).Text)).ToArray()
    End Function

    <Fact>
    Public Sub CableLossTableRaisesTheTraceAndSavesBackEqual()
        Dim table As String = Path.Combine(Folder, "cable.csv")
        Dim saved As String = Path.Combine(Folder, "saved.csv")
        ' A header line and a flat 10 dB loss from 9 kHz to 3 GHz. This spans the whole axis, so
        ' every point is raised by the same 10 dB.
        File.WriteAllLines(table, {"Frequency (MHz),Value (dB)", "0.009,10", "3000,10"})
        Run(Sub()
                R.CableLossToolStripButton.PerformClick()
                Assert.True(R.CableLossGroupBox.Visible)
                R.OpenCableLossFileDialog.FileName = table
                Click(R.OpenCableLossButton)
                ' The grid's trailing new-row placeholder is not counted, so 2 means both data
                ' lines were loaded and the header did not become a row.
                Assert.Equal(2, R.CableLossDataGridView.Rows.Cast(Of DataGridViewRow)().Count(Function(row) Not row.IsNewRow))
            End Sub)
        SweepOnce(R)
        Run(Sub()
                ' The 57 dBuV signal at 1 MHz plus the 10 dB loss gives the 66 to 68 range. At 100
                ' MHz, 87 + 10 = 97 dBuV gives LevelRow(97) = 10 + CInt(13.5) = 24.
                Assert.Equal(10.0, PeakRow(1)(1))
                Assert.InRange(PeakRow(1)(3), 66.0, 68.0)
                Assert.InRange(DrawnAt(R, 100, Color.Yellow).Min(), LevelRow(97) - 3, LevelRow(97) + 3)
                R.SaveCableLossFileDialog.FileName = saved
                Click(R.SaveCableLossButton)
                ' The grid is emptied before reopening, so the comparison below sees only the rows
                ' read back from the saved file.
                R.CableLossDataGridView.Rows.Clear()
                R.OpenCableLossFileDialog.FileName = saved
                Click(R.OpenCableLossButton)
                ' Cells are compared as text, so the save must write 0.009 and 3000 exactly as
                ' they were read.
                Assert.Equal({"0.009", "10", "3000", "10"}, R.CableLossDataGridView.Rows.Cast(Of DataGridViewRow)().Where(Function(row) Not row.IsNewRow).SelectMany(Function(row) {CStr(row.Cells(0).Value), CStr(row.Cells(1).Value)}))
                R.CableLossToolStripButton.PerformClick()
                Assert.False(R.CableLossGroupBox.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub FactorsAreInterpolatedAndPreampCountsOnlyWithAuto()
        Run(Sub()
                ' Probe factor rises from 0 dB at 0.5 MHz to 6 dB at 2 MHz. Linear in frequency,
                ' 0.996 MHz gives 6 × 0.496 / 1.5 ≈ 1.98, inside 1.9 to 2.05.
                R.ProbeFactorDataGridView.Rows.Add("0.5", "0")
                R.ProbeFactorDataGridView.Rows.Add("2", "6")
                R.PreampFactorDataGridView.Rows.Add("0.009", "5")
                ' With Auto off for the first sweep, the preamp column must read 0 even though a 5
                ' dB row exists.
                R.PreampAutoCheckBox.Checked = False
            End Sub)
        SweepOnce(R)
        Dim without = PeakRow(1)
        Run(Sub() R.PreampAutoCheckBox.Checked = True)
        SweepOnce(R)
        Dim withPreamp = PeakRow(1)
        ' The 0.996 MHz point lies a third of the way from 0.5 to 2 MHz.
        Assert.InRange(without(0), 1.9, 2.05)
        Assert.Equal(0.0, without(2))
        Assert.Equal(5.0, withPreamp(2))
        ' Once Auto is on, the 5 dB preamp factor is subtracted, so the level falls by 4.5 to 5.5
        ' dB.
        Assert.InRange(withPreamp(3) - without(3), -5.5, -4.5)
    End Sub

    <Fact>
    Public Sub StoredTraceStaysDrawnAndReadsBack()
        Dim traces As String = Path.Combine(Folder, "view.trc")
        SweepOnce(R)
        Run(Sub()
                ' Storing into slot 1 enables its View item. Checking View keeps that stored trace
                ' drawn in cyan across later sweeps.
                R.Trace1ToolStripMenuItem.PerformClick()
                Assert.True(R.ViewTrace1ToolStripMenuItem.Enabled)
                R.ViewTrace1ToolStripMenuItem.PerformClick()
                Assert.True(R.ViewTrace1ToolStripMenuItem.Checked)
                ' A -40 dB cable row makes the next live sweep differ from the stored trace, so
                ' both colours show in one column.
                R.CableLossDataGridView.Rows.Add("0.009", "-40")
            End Sub)
        SweepOnce(R)
        Run(Sub()
                ' The live trace, 40 dB lower, is drawn over the stored one.
                Assert.InRange(DrawnAt(R, 100, Color.Cyan).Min(), LevelRow(87) - 3, LevelRow(87) + 3)
                ' LevelRow(87) = 10 + CInt(58.5) = 68, since CInt rounds half to even.
                ' LevelRow(47) = 10 + CInt(238.5) = 248.
                Assert.InRange(DrawnAt(R, 100, Color.Yellow).Min(), LevelRow(47) - 3, LevelRow(47) + 3)
                R.SaveViewTraceFileDialog.FileName = traces
                R.ViewTraceSaveToolStripButton.PerformClick()
                ' Slot 3 is filled before the file is loaded. After loading it is disabled,
                ' because the saved file held only slot 1.
                R.Trace3ToolStripMenuItem.PerformClick()
                Assert.True(R.ViewTrace3ToolStripMenuItem.Enabled)
                R.OpenViewTraceFileDialog.FileName = traces
                R.ToolStripButton1.PerformClick()
                Assert.False(R.ViewTrace3ToolStripMenuItem.Enabled)
                Assert.True(R.ViewTrace1ToolStripMenuItem.Checked)
                Assert.InRange(DrawnAt(R, 100, Color.Cyan).Min(), LevelRow(87) - 3, LevelRow(87) + 3)
                ' Unchecking View removes the cyan trace at once, without another sweep.
                R.ViewTrace1ToolStripMenuItem.PerformClick()
                Assert.Empty(DrawnAt(R, 100, Color.Cyan))
            End Sub)
    End Sub

End Class

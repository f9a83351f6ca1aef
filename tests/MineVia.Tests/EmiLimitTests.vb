' The EMI pretest window's limit lines: standard limits, limit files of the EMI folder, the
' additional and margin lines, the fail and warning masks.
Public Class EmiLimitTests

    ''' <summary>
    ''' The form under test, set up afresh for each test by the constructor.
    ''' </summary>
    Private R As ReadTraceForm
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "minevia-emi-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Folder)
        ' A description line, a header, two flat 60 dBuV points from 0.1 to 10 MHz, and a trailing
        ' line holding only a comma.
        File.WriteAllLines(Path.Combine(Folder, "user.csv"), {"Description:Flat 60", "Frequency (MHz),Level (dBuv)", "0.1,60", "10,60", ","})
        R = ShowEmi()
        ' One sweep first, so the peak table has rows to judge once a limit is chosen.
        SweepOnce(R)
        Run(Sub()
                ' The folder is set before StandardMenuItem is clicked, so the Other submenu the
                ' tests use can offer user.csv.
                R.EMIFolderTextBox.Text = Folder
                R.StandardMenuItem.PerformClick()
            End Sub)
    End Sub

    ''' <summary>The texts of the peak table row whose frequency is nearest.</summary>
    Private Function PeakRow(ByVal megahertz As Double) As String()
        ' Picks the nearest row as in the factor tests, then returns that row's Limit, Over,
        ' Warning and Fail texts in that order.
        Dim row = Enumerable.Range(1, 20).OrderBy(Function(n) Math.Abs(Val(R.Controls.Find("Peak" & n & "FreqLabel", True)(0).Text) - megahertz)).First()
        Return {"Limit", "Over", "Warning", "Fail"}.Select(Function(column) R.Controls.Find(column & row & "Label", True)(0).Text).ToArray()
    End Function

    <Fact>
    Public Sub StandardLimitIsDrawnAndJudgesThePeaks()
        Run(Sub()
                R.ConductionMenuItem22.PerformClick()
                Assert.Equal("Limit: EN55022 Conduction", R.MainLabelLine.Text)
                ' 56 dBuV from 0.5 to 5 MHz, 66 falling to 56 on the log axis from 0.15 to 0.5 MHz, none above 30 MHz.
                Assert.Contains(LevelRow(56), DrawnAt(R, 1, Color.Red))
                ' Sqrt(0.15 × 0.5) ≈ 0.274 MHz is the middle of the 0.15 to 0.5 MHz span on the
                ' log axis, where the falling line is at 61 dBuV. One row either way is allowed.
                Assert.Contains(DrawnAt(R, Math.Sqrt(0.15 * 0.5), Color.Red), Function(y) Math.Abs(y - LevelRow(61)) <= 1)
                Assert.Empty(DrawnAt(R, 100, Color.Red))
                ' The 1 MHz signal is 57 dBuV.
                Dim judged = PeakRow(1)
                ' The limit at 1 MHz is 56. The peak is about 1 dB over it (57 − 56), so it is
                ' marked Fail.
                Assert.Equal("56.00", judged(0))
                Assert.InRange(Val(judged(1)), 0.5, 1.5)
                Assert.Equal("Fail", judged(3))
                ' The 2400 MHz peak lies above 30 MHz, where this standard has no line, so all
                ' four columns stay "--".
                Assert.Equal({"--", "--", "--", "--"}, PeakRow(2400))
            End Sub)
    End Sub

    <Fact>
    Public Sub LimitFileIsDrawnWithItsMarginAndMasks()
        Run(Sub()
                R.OtherMenuItem.DropDownItems.Cast(Of ToolStripItem)().First(Function(item) item.Text = "user.csv").PerformClick()
                Assert.Equal("Limit: user.csv", R.MainLabelLine.Text)
                Assert.Contains(LevelRow(60), DrawnAt(R, 1, Color.Red))
                ' 3 dB below the limit: inside the 6 dB warning mask; a 6 dB fail mask makes it fail.
                Assert.Equal({"60.00", "Warn", "--"}, PeakRow(1).Skip(0).Where(Function(t, i) i <> 1))
                Pick(R.FailMaskComboBox, "6")
                Assert.Equal("Fail", PeakRow(1)(3))
                ' The fail mask is set back to 0 so that the margin checks start from the plain
                ' limit.
                Pick(R.FailMaskComboBox, "0")
                R.MarginAddNumericUpDown.Value = 5
                R.CheckBoxMarginAdd.Checked = True
                ' The orange margin line lies MarginAdd dB under the limit: 60 − 5 = 55, drawn at
                ' LevelRow(55) = 10 + CInt(202.5) = 212.
                Assert.Contains(LevelRow(55), DrawnAt(R, 1, Color.Orange))
                ' Changing the value while the box is checked redraws at once. The line at 50
                ' replaces the line at 55 rather than being added beside it.
                R.MarginAddNumericUpDown.Value = 10
                Assert.Contains(LevelRow(50), DrawnAt(R, 1, Color.Orange))
                Assert.DoesNotContain(LevelRow(55), DrawnAt(R, 1, Color.Orange))
                R.CheckBoxMarginAdd.Checked = False
                Assert.Empty(DrawnAt(R, 1, Color.Orange))
            End Sub)
    End Sub

    <Fact>
    Public Sub AdditionalLimitFollowsItsListAndCheckBox()
        Run(Sub()
                ' The combo box chooses the file, and the check box alone decides whether the blue
                ' line is drawn.
                Pick(R.AdditionalComboBox, "user.csv")
                R.AdditionalCheckBox.Checked = True
                Assert.Contains(LevelRow(60), DrawnAt(R, 1, Color.Blue))
                Assert.Equal("Additional: user.csv", R.AdditionalLabelLine.Text)
                R.AdditionalCheckBox.Checked = False
                Assert.Empty(DrawnAt(R, 1, Color.Blue))
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenFolderButtonChoosesTheEmiFolder()
        Dim other As String = Path.Combine(Folder, "other")
        Directory.CreateDirectory(other)
        ' A second CSV in a subfolder, with no description or header line. After the switch it
        ' must be the only entry listed.
        File.WriteAllLines(Path.Combine(other, "second.csv"), {"1,50", "2,50"})
        Run(Sub()
                ' The dialog opens on the folder of the box; its OK keeps it and the lists are read from it.
                R.EMIFolderTextBox.Text = other
                Click(R.OpenFolderButton)
                Assert.Equal(other, R.EMIFolderTextBox.Text)
                Assert.Equal({"second.csv"}, R.AdditionalComboBox.Items.Cast(Of String)())
            End Sub)
    End Sub

    <Fact>
    Public Sub AddButtonOpensTheLimitLineDialog()
        Dim opened As Boolean = False
        ' Closes every dialog that appears. Or keeps opened true once a LimitSetForm has been
        ' seen.
        DialogAnswer = Sub(dialog)
                           opened = opened Or TypeOf dialog Is LimitSetForm
                           dialog.Close()
                       End Sub
        Try
            Run(Sub() Click(R.AddLimitButton))
        Finally
            ' Cleared in Finally, so that a failure here does not leave this answer in place for
            ' later tests.
            DialogAnswer = Nothing
        End Try
        Assert.True(opened)
    End Sub

    <Fact>
    Public Sub RemovedLimitFileIsNoLongerDrawn()
        Run(Sub()
                R.OtherMenuItem.DropDownItems.Cast(Of ToolStripItem)().First(Function(item) item.Text = "user.csv").PerformClick()
                Dim dialog = Forms.LimitSetForm
                dialog.Show()
                ' Row 0 of the open file is selected before Remove. The checks below show that
                ' user.csv then stops being drawn and listed.
                dialog.LimitDataGridView.CurrentCell = dialog.LimitDataGridView(0, 0)
                Click(dialog.RemoveButton)
                dialog.Close()
                Assert.Empty(DrawnAt(R, 1, Color.Red))
                Assert.Empty(R.OtherMenuItem.DropDownItems)
            End Sub)
    End Sub

End Class

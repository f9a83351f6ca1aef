' The EMI pretest window's peak tables: found peaks and the edit table with its markers.
Public Class EmiPeakTests

    Private R As ReadTraceForm

    Public Sub New()
        R = ShowEmi()
        SweepOnce(R)
        Run(Sub()
                ' ButtonClean empties the table. Edit mode is clicked only when unchecked, so it
                ' ends up on whatever state the previous test left.
                Click(R.ButtonClean)
                If Not R.EditPeakTableToolStripButton.Checked Then R.EditPeakTableToolStripButton.PerformClick()
            End Sub)
    End Sub

    Private Function Column(ByVal megahertz As Double) As Integer
        ' The trace column on the same 600-pixel log axis as DrawnAt, but without its 10-pixel
        ' offset. Column(100) = CInt(0.7325 × 600) = 440.
        Return CInt(Math.Log10(megahertz / 0.009) / Math.Log10(3000 / 0.009) * 600)
    End Function

    <Fact>
    Public Sub TypedAndClickedFrequenciesFillTheirRowsAndMarkers()
        Run(Sub()
                Assert.True(R.EditPeakTableGroupBox.Visible)
                Assert.False(R.PeakGroupBox.Visible)
                TypeInto(R.EditFreq1TextBox, "100")
                Assert.InRange(Val(R.EditReadLevel1Label.Text), 85.0, 88.0)
                Assert.True(R.Peak1PictureBox.Visible)
                ' The marker sits in the frequency's column, 10 rows above the 87 dBuV level row:
                ' 68 − 10 = 58. PointNear allows 1 pixel across and 3 down.
                Assert.Equal(New Point(Column(100), LevelRow(87) - 10), R.Peak1PictureBox.Location, New PointNear())
                ' A click on the 433.92 MHz signal's column takes the frequency of the point drawn there.
                Fire(R.TracePictureBox, "MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 10 + Column(433.92), 200, 0))
                Assert.InRange(Val(R.EditFreq2TextBox.Text), 433.0, 435.0)
                Assert.InRange(Val(R.EditReadLevel2Label.Text), 71.0, 73.0)
                Assert.True(R.Peak2PictureBox.Visible)
                TypeInto(R.EditFreq1TextBox, "")
                Assert.False(R.Peak1PictureBox.Visible)
                Assert.Equal("--", R.EditReadLevel1Label.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AddCopiesThePeaksAndCleanEmptiesTheTable()
        Run(Sub()
                Click(R.AddPeakButton)
                ' Add copies the five found peaks into edit rows 1 to 5 in order and leaves row 6
                ' empty.
                Assert.Equal(Enumerable.Range(1, 5).Select(Function(n) R.Controls.Find("Peak" & n & "FreqLabel", True)(0).Text), Enumerable.Range(1, 5).Select(Function(n) R.Controls.Find("EditFreq" & n & "TextBox", True)(0).Text))
                Assert.Equal("", R.EditFreq6TextBox.Text)
                Assert.True(R.Peak5PictureBox.Visible)
                Click(R.ButtonClean)
                Assert.Equal("", R.EditFreq1TextBox.Text)
                Assert.False(R.Peak5PictureBox.Visible)
                ' Switching to the peak table view hides the edit group.
                R.PeakTableToolStripButton.PerformClick()
                Assert.True(R.PeakGroupBox.Visible)
                Assert.False(R.EditPeakTableGroupBox.Visible)
            End Sub)
    End Sub

    Private Class PointNear
        Implements IEqualityComparer(Of Point)
        Public Overloads Function Equals(ByVal a As Point, ByVal b As Point) As Boolean Implements IEqualityComparer(Of Point).Equals
            ' Points match within 1 pixel in X and 3 pixels in Y.
            Return Math.Abs(a.X - b.X) <= 1 AndAlso Math.Abs(a.Y - b.Y) <= 3
        End Function
        Public Overloads Function GetHashCode(ByVal p As Point) As Integer Implements IEqualityComparer(Of Point).GetHashCode
            ' A constant hash, so hashing never separates points that Equals treats as near.
            Return 0
        End Function
    End Class

End Class

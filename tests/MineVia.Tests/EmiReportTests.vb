Imports System.Drawing.Printing
Imports MineVia.My

' The EMI pretest window's report: picture and CSV files, the printed page, the web button and
' the EUT data boxes.
Public Class EmiReportTests

    Private R As ReadTraceForm
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "minevia-report-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Folder)
        R = ShowEmi()
        SweepOnce(R)
    End Sub

    <Fact>
    Public Sub SavesThePictureOrTheTraceAndPeakTable()
        Dim picture As String = Path.Combine(Folder, "trace.png")
        Dim table As String = Path.Combine(Folder, "trace.csv")
        Run(Sub()
                ' These two settings choose what the save button writes: only PNG here, only CSV
                ' below.
                MySettings.Default.SelectSavePng = True
                MySettings.Default.SelectSaveCsv = False
                R.SaveFileDialog1.FileName = picture
                R.SaveToolStripButton.PerformClick()
                Using saved As New Bitmap(picture)
                    Assert.Equal(New Size(621, 471), saved.Size)
                    ' Column 310 lies inside the 621 × 471 picture, so some yellow of the trace
                    ' must cross it.
                    Assert.Contains(Enumerable.Range(0, 471).Select(Function(y) saved.GetPixel(310, y).ToArgb()), Function(c) c = Color.Yellow.ToArgb())
                End Using
                MySettings.Default.SelectSavePng = False
                MySettings.Default.SelectSaveCsv = True
                R.SaveFileDialog1.FileName = table
                R.SaveToolStripButton.PerformClick()
            End Sub)
        Dim lines = File.ReadAllLines(table)
        Assert.Equal("Frequency (MHz),Level (dBuV)", lines(0))
        ' Index 602 is the peak header, since the title line and the 601 trace points fill indexes
        ' 0 to 601.
        Assert.Equal("No,Frequency (MHz),Read,Probe,Cable,Preamp,Level,Limit,Over,Warn,Fail", lines(602))
        Assert.Equal(0.009, Val(lines(1)), 3)
        ' Peak rows start at index 603. The first within 1 MHz of 100 is taken, and column 6 is
        ' its Level, after No, Frequency, Read, Probe, Cable and Preamp.
        Dim peak = lines.Skip(603).Select(Function(line) line.Split(","c)).First(Function(row) Math.Abs(Val(row(1)) - 100) < 1)
        Assert.InRange(Val(peak(6)), 85.0, 88.0)
        ' Twenty-one lines from index 602 on: the header plus 20 peak rows, one for each row of
        ' the peak table, empty rows included.
        Assert.Equal(21, lines.Length - 602)
    End Sub

    <Fact>
    Public Sub PrintedPageHoldsTheEutDataAndTheTrace()
        ' No printer here: the page is drawn on a bitmap of A4 at 100 dpi, as the print preview asks for it.
        Dim page As New Bitmap(827, 1169)
        Run(Sub()
                R.EUTTextBox.Text = "Test EUT"
                Using g = Graphics.FromImage(page)
                    g.Clear(Color.White)
                    ' The margin bounds leave 50 pixels on each side of the 827 × 1169 page: 827 −
                    ' 100 = 727 and 1169 − 100 = 1069.
                    Dim args As New PrintPageEventArgs(g, New Rectangle(50, 50, 727, 1069), New Rectangle(0, 0, 827, 1169), Nothing)
                    ' OnPrintPage is protected on PrintDocument, so it is reached through
                    ' reflection. This raises PrintPage with these arguments.
                    R.PrintDocument1.GetType().GetMethod("OnPrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(R.PrintDocument1, New Object() {args})
                End Using
            End Sub)
        ' The page is written to the temp folder for a look by eye. No assertion reads this file.
        page.Save(Path.Combine(Path.GetTempPath(), "minevia-page.png"))
        ' The EUT lines are drawn in black below the logos, the trace in yellow below them.
        Assert.Contains(Enumerable.Range(100, 40).SelectMany(Function(y) Enumerable.Range(50, 200).Select(Function(x) page.GetPixel(x, y).ToArgb())), Function(c) c = Color.Black.ToArgb())
        ' Every fourth column from 50 to 766 is scanned over rows 200 to 759.
        Assert.Contains(Enumerable.Range(200, 560).SelectMany(Function(y) Enumerable.Range(0, 180).Select(Function(x) page.GetPixel(50 + x * 4, y).ToArgb())), Function(c) c = Color.Yellow.ToArgb())
    End Sub

    <Fact>
    Public Sub PrintAndPreviewEachPrintThroughTheirOwnController()
        ' Each print is stopped at its start, with whether it goes to the preview noted.
        Dim previewed As New List(Of Boolean)
        Dim started As PrintEventHandler = Sub(sender, e)
                                               ' Cancelling in BeginPrint ends each job before any
                                               ' page is printed, after its controller kind has
                                               ' been noted.
                                               previewed.Add(R.PrintDocument1.PrintController.IsPreview)
                                               e.Cancel = True
                                           End Sub
        ' The preview prints when it is painted.
        DialogAnswer = Sub(dialog)
                           ' Refresh paints the preview control, which starts its print. TryCast
                           ' skips painting for other dialogs, which are only closed.
                           TryCast(dialog, PrintPreviewDialog)?.PrintPreviewControl.Refresh()
                           dialog.Close()
                       End Sub
        Try
            Answering(Sub()
                          AddHandler R.PrintDocument1.BeginPrint, started
                          ' The order is preview, print, preview. True, False, True shows that the
                          ' print button does not reuse the preview's controller, and that the
                          ' second preview does not reuse the printer's.
                          R.printerpreviewToolStripButton.PerformClick()
                          R.PrintToolStripButton.PerformClick()
                          R.printerpreviewToolStripButton.PerformClick()
                      End Sub)
        Finally
            DialogAnswer = Nothing
            ' The handler is removed even when the test fails, so later prints are not cancelled.
            Run(Sub() RemoveHandler R.PrintDocument1.BeginPrint, started)
        End Try
        Assert.Equal({True, False, True}, previewed)
    End Sub

    <Fact>
    Public Sub EUTNumberBoxesTakeDigitsOnly()
        Run(Sub()
                For Each box In {R.HumidityTextBox, R.PowerHzTextBox, R.PowerVTextBox, R.TemperatureTextBox}
                    Dim letter As New KeyPressEventArgs("a"c)
                    Dim digit As New KeyPressEventArgs("5"c)
                    Fire(box, "KeyPress", letter)
                    Fire(box, "KeyPress", digit)
                    ' A Handled letter is dropped from the box, and an unhandled digit is typed.
                    Assert.True(letter.Handled)
                    Assert.False(digit.Handled)
                Next
            End Sub)
    End Sub

End Class

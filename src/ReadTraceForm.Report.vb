Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

#Region "Report"
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        'the picture as PNG or BMP, or the trace and the peak table as CSV; the choice is kept
        If My.Settings.SelectSaveBmp Then
            SaveFileDialog1.FilterIndex = 2
        ElseIf My.Settings.SelectSaveCsv Then
            SaveFileDialog1.FilterIndex = 3
        Else
            SaveFileDialog1.FilterIndex = 1
        End If
        ' Cancelling leaves the saved choice unchanged.
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        ' Exactly one of the three settings ends up True.
        My.Settings.SelectSavePng = (SaveFileDialog1.FilterIndex = 1)
        My.Settings.SelectSaveBmp = (SaveFileDialog1.FilterIndex = 2)
        My.Settings.SelectSaveCsv = (SaveFileDialog1.FilterIndex = 3)
        Select Case SaveFileDialog1.FilterIndex
            Case 2
                TracePictureBox.Image.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
            Case 3
                ' The CSV is written as ASCII and overwrites any existing file.
                Dim fileWriter As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(SaveFileDialog1.FileName, False, System.Text.Encoding.ASCII)
                fileWriter.WriteLine("Frequency (MHz),Level (dBuV)")
                ' The trace lines are written only while the trace is running; both header lines
                ' are always written.
                If StartToolStripButton.Checked Then
                    For index = 0 To 600
                        ' Trim removes the leading space that Str puts before positive numbers.
                        fileWriter.WriteLine(Str(Peak_Table_Freq(index)).Trim() & "," & Str(Draw_Point_Array_Cubic(index)).Trim())
                    Next
                End If
                ' The 11 headings match PeakRowText: the row number followed by the ten
                ' PeakRowLabels texts.
                fileWriter.WriteLine("No,Frequency (MHz),Read,Probe,Cable,Preamp,Level,Limit,Over,Warn,Fail")
                For index = 1 To PEAK_COUNTER
                    fileWriter.WriteLine(Join(PeakRowText(index), ","))
                Next
                fileWriter.Close()
            Case Else
                TracePictureBox.Image.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
        End Select
    End Sub

    ''' <summary>
    ''' The texts of one peak table row, from the number to the fail mark.
    ''' </summary>
    Public Function PeakRowText(ByVal index As Integer) As String()
        ' The row number comes first, then the text of each label in PeakRowLabels order, 11
        ' entries in all.
        Dim RowText As New List(Of String) From {index.ToString}
        For Each ColumnName As String In PeakRowLabels(index)
            RowText.Add(Controls.Find(ColumnName, True)(0).Text)
        Next
        Return RowText.ToArray()
    End Function

    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        ' Mono's print preview leaves its own controller on the document: each button sets the one
        ' it needs.
        PrintDocument1.PrintController = New Printing.StandardPrintController()
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub printerpreviewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printerpreviewToolStripButton.Click
        ' The preview needs PreviewPrintController, which the print button then replaces with a
        ' standard one.
        PrintDocument1.PrintController = New Printing.PreviewPrintController()
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' One report page: the logos, the EUT data, the trace picture and the peak table.
    ''' It is drawn on a bitmap of the page at 3 pixels for each 1/100 in, then onto the page, so that text
    ''' and pictures keep the same places and sizes on a printer as in the preview.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim ReportFont As New Font("Arial", 8)
        ' PageBounds is in hundredths of an inch, so a page 850 wide gives a bitmap 2550 pixels
        ' wide.
        Dim PageBitmap As New Bitmap(e.PageBounds.Width * 3, e.PageBounds.Height * 3)
        PageBitmap.SetResolution(100, 100)
        Dim PageGraphics As Graphics = Graphics.FromImage(PageBitmap)
        ' After scaling, one drawing unit is 3 pixels, so the coordinates below are in page
        ' hundredths; a margin at 100 lands at pixel 300.
        PageGraphics.ScaleTransform(3, 3)
        Dim PageLeft As Integer = e.MarginBounds.Left
        Dim PageTop As Integer = e.MarginBounds.Top
        ' EUTData and EUTName are parallel arrays, so item i's title and value must stay at the
        ' same position in both.
        Dim EUTData() As TextBox = {EUTTextBox, ClientTextBox, ModelTextBox, SerialNoTextBox, PowerVTextBox, PowerHzTextBox, TemperatureTextBox, HumidityTextBox, DistanceTextBox, OperatorTextBox, ConditionTextBox, TestSiteTextBox, MemoTextBox}
        Dim EUTName() As String = {"EUT", "Client", "Model", "Serial No.", "Power (V)", "Power (Hz)", "Temperature (" & TemperatureUnitComboBox.Text & ")", "Humidity (%)", "Distance", "Operator", "Condition", "Test site", "Memo"}
        PageGraphics.DrawImage(DocumentLeftLogo, PageLeft, PageTop, 120, 40)
        PageGraphics.DrawImage(DocumentRightLogo, e.MarginBounds.Right - 120, PageTop, 120, 40)
        PageTop = PageTop + 50
        For index = 0 To EUTData.Length - 1
            ' Even entries go in the left column and odd ones at half the width, with one row per
            ' pair, 14 units apart; entry 5 is on the right, 28 units down.
            PageGraphics.DrawString(EUTName(index) & ": " & EUTData(index).Text, ReportFont, Brushes.Black, PageLeft + (index Mod 2) * e.MarginBounds.Width \ 2, PageTop + (index \ 2) * 14)
        Next
        ' The 13 entries fill 7 rows, so the picture starts 7·14 + 6 below them.
        PageTop = PageTop + 7 * 14 + 6
        ' The picture fills the margin width and keeps its aspect ratio: a width of 650 and an
        ' 800×600 image give 650·600/800 = 487.5, which CInt rounds to 488.
        PageGraphics.DrawImage(TracePictureBox.Image, PageLeft, PageTop, e.MarginBounds.Width, CInt(e.MarginBounds.Width * TracePictureBox.Image.Height / TracePictureBox.Image.Width))
        PageTop = PageTop + CInt(e.MarginBounds.Width * TracePictureBox.Image.Height / TracePictureBox.Image.Width) + 6
        ' Row 0 is the heading row and rows 1 to PEAK_COUNTER come from PeakRowText, each 14 units
        ' lower.
        For index = 0 To PEAK_COUNTER
            Dim RowText() As String = {"No", "Freq (MHz)", "Read", "Probe", "Cable", "Preamp", "Level", "Limit", "Over", "Warn", "Fail"}
            If index > 0 Then
                RowText = PeakRowText(index)
            End If
            For index2 = 0 To RowText.Length - 1
                ' The 11 columns are each one eleventh of the margin width, the product being
                ' taken before the integer division.
                PageGraphics.DrawString(RowText(index2), ReportFont, Brushes.Black, PageLeft + index2 * e.MarginBounds.Width \ 11, PageTop + index * 14)
            Next
        Next
        ReportFont.Dispose()
        PageGraphics.Dispose()
        ' Drawing the bitmap into PageBounds scales it back down to page size.
        e.Graphics.DrawImage(PageBitmap, e.PageBounds)
        PageBitmap.Dispose()
    End Sub

    Private Sub WebToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebToolStripButton.Click
        System.Diagnostics.Process.Start("http://www.vendor.example/en/index.aspx")
    End Sub

    Private Sub EUTNumberTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HumidityTextBox.KeyPress, PowerHzTextBox.KeyPress, PowerVTextBox.KeyPress, TemperatureTextBox.KeyPress
        ' Only digits and control keys such as Backspace are accepted, so 23.5 or −5 cannot be
        ' typed into these four boxes.
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
#End Region

End Class

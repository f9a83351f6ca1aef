' Lets the user create or edit a named limit line of up to 50 frequency/level pairs and saves it
' as a comma-separated ASCII text file in the folder shown on ReadTraceForm. On load, all 50 rows
' are cleared and disabled. LimitSetForm.LimitSelectFlag then picks the mode: new (blank form) or
' edit (name and description from the selected grid row, pairs read from the matching file). The
' key handlers restrict what can be typed into the rows. The OK button rewrites the whole file
' from the 50 rows, and Cancel closes without writing.
Partial Public Class LimitEditForm
    Inherits System.Windows.Forms.Form

    Private Sub LimitEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Every row starts empty and disabled, so rows left over from the last time the form
            ' was shown cannot leak into the new session. Each Find takes element (0), so each of
            ' the 50 named controls must exist.
            For I = 1 To 50
                Me.Controls.Find("FreqRange" & I & "TextBox", True)(0).Text = ""
                Me.Controls.Find("AmpRange" & I & "TextBox", True)(0).Text = ""
                Me.Controls.Find("FreqRange" & I & "TextBox", True)(0).Enabled = False
                Me.Controls.Find("AmpRange" & I & "TextBox", True)(0).Enabled = False
                Me.Controls.Find("Del" & I & "Button", True)(0).Enabled = False
            Next

            ' A flag of 1 means a new limit. OK stays disabled until LimitNameTextBox_TextChanged
            ' sees a non-empty name, and only the first row is opened for input.
            If LimitSetForm.LimitSelectFlag = 1 Then
                OKButton.Enabled = False
                LimitNameTextBox.Text = ""
                DescriptionTextBox.Text = ""
                FreqRange1TextBox.Enabled = True
                AmpRange1TextBox.Enabled = True
            Else
                OKButton.Enabled = True
                ' Both values come from the grid's current row in columns 0 and 1, not from the
                ' file. The file's own Description line is never read back.
                LimitNameTextBox.Text = LimitSetForm.LimitDataGridView(0, LimitSetForm.LimitDataGridView.CurrentCell.RowIndex).Value
                DescriptionTextBox.Text = LimitSetForm.LimitDataGridView(1, LimitSetForm.LimitDataGridView.CurrentCell.RowIndex).Value
                ' The file name is the limit name itself, with no extension added. If no such file
                ' exists, the form keeps the grid values and every row stays disabled.
                If My.Computer.FileSystem.FileExists(ReadTraceForm.EMIFolderTextBox.Text & IO.Path.DirectorySeparatorChar & LimitNameTextBox.Text) Then
                    Dim textLine() As Char
                    Dim fileReader As System.IO.StreamReader
                    fileReader = My.Computer.FileSystem.OpenTextFileReader(ReadTraceForm.EMIFolderTextBox.Text & IO.Path.DirectorySeparatorChar & LimitNameTextBox.Text, System.Text.Encoding.ASCII)
                    ' This counter is separate from the For loop variable above. It counts only
                    ' accepted lines, so skipped lines leave no gaps in the rows.
                    Dim I As Integer = 1
                    Do While fileReader.Peek() >= 0
                        textLine = fileReader.ReadLine()
                        ' InStr returns a position, and any non-zero position counts as True. A
                        ' line containing this text is skipped before it is split.
                        If InStr(New String(textLine), "Res/IF BW:", CompareMethod.Binary) Then
                            Continue Do
                        End If
                        Dim Voltage() As String = Split(New String(textLine), ",")
                        ' Only lines with exactly two numeric fields fill a row. For example,
                        ' "150.5,40" fills the next row. "Frequency (MHz),Level (dBuv)", "1,2,3"
                        ' and the "," written for empty rows are all skipped.
                        If Voltage.Length = 2 AndAlso IsNumeric(Voltage(0)) AndAlso IsNumeric(Voltage(1)) Then
                            ' Frequency is clamped to the range 0 to FREQ_MAXVALUE. For example,
                            ' "-3,40" loads as frequency 0.
                            If Val(Voltage(0)) > FREQ_MAXVALUE Then
                                Voltage(0) = FREQ_MAXVALUE
                            ElseIf Val(Voltage(0)) < 0 Then
                                Voltage(0) = 0
                            End If

                            Me.Controls.Find("FreqRange" & I & "TextBox", True)(0).Text = Voltage(0)
                            Me.Controls.Find("FreqRange" & I & "TextBox", True)(0).Enabled = True
                            ' Level is clamped between AMP_MINVALUE and AMP_MAXVALUE before it is
                            ' shown.
                            If Val(Voltage(1)) > AMP_MAXVALUE Then
                                Voltage(1) = AMP_MAXVALUE
                            ElseIf Val(Voltage(1)) < AMP_MINVALUE Then
                                Voltage(1) = AMP_MINVALUE
                            End If
                            Me.Controls.Find("AmpRange" & I & "TextBox", True)(0).Text = Voltage(1)
                            Me.Controls.Find("AmpRange" & I & "TextBox", True)(0).Enabled = True
                            Me.Controls.Find("Del" & I & "Button", True)(0).Enabled = True
                            I = I + 1
                        End If

                    Loop
                    ' After the last loaded pair, one more empty row is enabled so the user can
                    ' add a point. When all 50 rows are full, nothing further is opened.
                    If I <= 50 Then
                        Me.Controls.Find("FreqRange" & I & "TextBox", True)(0).Enabled = True
                        Me.Controls.Find("AmpRange" & I & "TextBox", True)(0).Enabled = True
                        Me.Controls.Find("Del" & I & "Button", True)(0).Enabled = True

                    End If

                    fileReader.Close()

                    ' This runs only after the rows are filled and the reader is closed.
                    Call SortingFreqRange()

                End If
            End If
        Catch ex As Exception
            ' Any failure, including a missing control, is only reported. The form still opens
            ' with whatever rows were filled before the error.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Closes without touching the file.
        Me.Close()
    End Sub

    Private Sub EditFreqTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        FreqRange1TextBox.KeyPress, FreqRange2TextBox.KeyPress, FreqRange3TextBox.KeyPress, FreqRange4TextBox.KeyPress, FreqRange5TextBox.KeyPress, FreqRange6TextBox.KeyPress, FreqRange7TextBox.KeyPress, FreqRange8TextBox.KeyPress, FreqRange9TextBox.KeyPress, FreqRange10TextBox.KeyPress, FreqRange11TextBox.KeyPress, FreqRange12TextBox.KeyPress, FreqRange13TextBox.KeyPress, FreqRange14TextBox.KeyPress, FreqRange15TextBox.KeyPress, FreqRange16TextBox.KeyPress, FreqRange17TextBox.KeyPress, FreqRange18TextBox.KeyPress, FreqRange19TextBox.KeyPress, FreqRange20TextBox.KeyPress, FreqRange21TextBox.KeyPress, FreqRange22TextBox.KeyPress, FreqRange23TextBox.KeyPress, FreqRange24TextBox.KeyPress, FreqRange25TextBox.KeyPress, FreqRange26TextBox.KeyPress, FreqRange27TextBox.KeyPress, FreqRange28TextBox.KeyPress, FreqRange29TextBox.KeyPress, FreqRange30TextBox.KeyPress, FreqRange31TextBox.KeyPress, FreqRange32TextBox.KeyPress, FreqRange33TextBox.KeyPress, FreqRange34TextBox.KeyPress, FreqRange35TextBox.KeyPress, FreqRange36TextBox.KeyPress, FreqRange37TextBox.KeyPress, FreqRange38TextBox.KeyPress, FreqRange39TextBox.KeyPress, FreqRange40TextBox.KeyPress, FreqRange41TextBox.KeyPress, FreqRange42TextBox.KeyPress, FreqRange43TextBox.KeyPress, FreqRange44TextBox.KeyPress, FreqRange45TextBox.KeyPress, FreqRange46TextBox.KeyPress, FreqRange47TextBox.KeyPress, FreqRange48TextBox.KeyPress, FreqRange49TextBox.KeyPress, FreqRange50TextBox.KeyPress
        ' A leading "." is refused. For example, with empty text "." is blocked, while with "12"
        ' it is accepted.
        If e.KeyChar = "." Then
            If sender.text = "" Then
                e.Handled = True
                Exit Sub
            End If
        End If
        ' Digits and control keys such as Backspace always pass. A "." passes only when the text
        ' has no dot yet. The check looks at the whole text, so with "12.5" a second "." is
        ' refused even if the existing dot is selected.
        If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse (sender.text.IndexOf(".") = -1 AndAlso sender.text <> "" AndAlso e.KeyChar = ".") Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub EditAmpTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
            AmpRange1TextBox.KeyPress, _
            AmpRange2TextBox.KeyPress, _
            AmpRange3TextBox.KeyPress, _
            AmpRange4TextBox.KeyPress, _
            AmpRange5TextBox.KeyPress, _
            AmpRange6TextBox.KeyPress, _
            AmpRange7TextBox.KeyPress, _
            AmpRange8TextBox.KeyPress, _
            AmpRange9TextBox.KeyPress, _
            AmpRange10TextBox.KeyPress, _
            AmpRange11TextBox.KeyPress, _
            AmpRange12TextBox.KeyPress, _
            AmpRange13TextBox.KeyPress, _
            AmpRange14TextBox.KeyPress, _
            AmpRange15TextBox.KeyPress, _
            AmpRange16TextBox.KeyPress, _
            AmpRange17TextBox.KeyPress, _
            AmpRange18TextBox.KeyPress, _
            AmpRange19TextBox.KeyPress, _
            AmpRange20TextBox.KeyPress, _
            AmpRange21TextBox.KeyPress, _
            AmpRange22TextBox.KeyPress, _
            AmpRange23TextBox.KeyPress, _
            AmpRange24TextBox.KeyPress, _
            AmpRange25TextBox.KeyPress, _
            AmpRange26TextBox.KeyPress, _
            AmpRange27TextBox.KeyPress, _
            AmpRange28TextBox.KeyPress, _
            AmpRange29TextBox.KeyPress, _
            AmpRange30TextBox.KeyPress, _
            AmpRange31TextBox.KeyPress, _
            AmpRange32TextBox.KeyPress, _
            AmpRange33TextBox.KeyPress, _
            AmpRange34TextBox.KeyPress, _
            AmpRange35TextBox.KeyPress, _
            AmpRange36TextBox.KeyPress, _
            AmpRange37TextBox.KeyPress, _
            AmpRange38TextBox.KeyPress, _
            AmpRange39TextBox.KeyPress, _
            AmpRange40TextBox.KeyPress, _
            AmpRange41TextBox.KeyPress, _
            AmpRange42TextBox.KeyPress, _
            AmpRange43TextBox.KeyPress, _
            AmpRange44TextBox.KeyPress, _
            AmpRange45TextBox.KeyPress, _
            AmpRange46TextBox.KeyPress, _
            AmpRange47TextBox.KeyPress, _
            AmpRange48TextBox.KeyPress, _
            AmpRange49TextBox.KeyPress, _
            AmpRange50TextBox.KeyPress
        ' The "." rule is the same as for the frequency boxes.
        If e.KeyChar = "." Then
            If sender.text = "" Then
                e.Handled = True
                Exit Sub
            End If
        End If
        ' The only difference from the frequency handler is that "-" is also accepted. It passes
        ' at any caret position and any number of times.
        If Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse e.KeyChar = "-" _
            OrElse (sender.text.IndexOf(".") = -1 AndAlso sender.text <> "" AndAlso e.KeyChar = ".") Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub LimitNameTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LimitNameTextBox.TextChanged
        ' OK is enabled only while the name is non-empty, because the name becomes the file name
        ' on save. The Load handler's clearing of the name also raises this event.
        If sender.Text = "" Then
            OKButton.Enabled = False
        Else
            OKButton.Enabled = True
        End If
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Try
            'save data to file
            Call SortingFreqRange()
            ' The existing file is overwritten, not appended to (append is False), and written as
            ' ASCII.
            Dim fileWriter As System.IO.StreamWriter
            fileWriter = My.Computer.FileSystem.OpenTextFileWriter(ReadTraceForm.EMIFolderTextBox.Text & IO.Path.DirectorySeparatorChar & LimitNameTextBox.Text, False, System.Text.Encoding.ASCII)
            ' These two header lines fail the two-numeric-field check on reload, so they never
            ' become rows.
            fileWriter.WriteLine("Description:" & DescriptionTextBox.Text)
            fileWriter.WriteLine("Frequency (MHz),Level (dBuv)")
            Dim mychar() As Char
            ' All 50 rows are written, including empty ones. An empty row produces the line ",",
            ' which the Load handler skips.
            For I = 1 To 50
                ' The string is converted to a Char array, and WriteLine writes those characters
                ' as one line.
                mychar = Me.Controls.Find("FreqRange" & I & "TextBox", True)(0).Text & "," & Me.Controls.Find("AmpRange" & I & "TextBox", True)(0).Text
                fileWriter.WriteLine(mychar)
            Next
            fileWriter.Close()
            ' The confirmation and close happen only after the writer has been closed. On an
            ' exception the form stays open and shows the error.
            MessageBox.Show("Save to " & LimitNameTextBox.Text, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class

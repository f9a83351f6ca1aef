' The Limit Line dialog: new, list, open, remove of limit files in the EMI folder.
Public Class LimitLineTests

    <Fact>
    Public Sub LimitFileIsMadeListedReopenedAndRemoved()
        ' A fresh folder for each run keeps limit files from other runs out of the list.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "minevia-limits-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim reopened As New List(Of String)
        ' answered records each LimitSelectFlag value already handled, so each editor mode is
        ' answered only once. Flag 1 is the New path here, and any other value the Open path.
        Dim answered As New HashSet(Of Integer)
        ' Only a LimitEditForm handed to this handler is answered; every other dialog is left
        ' alone.
        DialogAnswer = Sub(dialog)
                           Dim editor = TryCast(dialog, LimitEditForm)
                           If editor Is Nothing OrElse Not answered.Add(Forms.LimitSetForm.LimitSelectFlag) Then Return
                           If Forms.LimitSetForm.LimitSelectFlag = 1 Then
                               TypeInto(editor.LimitNameTextBox, "emc")
                               editor.DescriptionTextBox.Text = "Test limit"
                               ' The points are typed out of frequency order, and the last is out
                               ' of range, to exercise the editor's sorting and clamping.
                               For Each point In {({"300", "47"}), ({"30", "40"}), ({"5000", "200"})}
                                   ' Each point adds two entries, so the count halved gives the
                                   ' row: 0, 2 and 4 entries give rows 1, 2 and 3.
                                   Dim row As Integer = reopened.Count \ 2 + 1
                                   TypeInto(editor.Controls.Find("FreqRange" & row & "TextBox", True)(0), point(0))
                                   TypeInto(editor.Controls.Find("AmpRange" & row & "TextBox", True)(0), point(1))
                                   reopened.Add(point(0))
                                   reopened.Add(point(1))
                               Next
                               ' The OK click is queued with BeginInvoke, so it runs after this
                               ' handler returns, from the editor's own message loop.
                               editor.BeginInvoke(New MethodInvoker(Sub() Click(editor.OKButton)))
                           Else
                               ' In Open mode the list is refilled with the first four rows as the
                               ' editor shows them, for the check after the dialog closes.
                               reopened.Clear()
                               For row As Integer = 1 To 4
                                   reopened.Add(editor.Controls.Find("FreqRange" & row & "TextBox", True)(0).Text)
                                   reopened.Add(editor.Controls.Find("AmpRange" & row & "TextBox", True)(0).Text)
                               Next
                               editor.BeginInvoke(New MethodInvoker(Sub() Click(editor.CancelButton)))
                           End If
                       End Sub
        Try
            Dim shown = Answering(Sub()
                                      Forms.MainForm.Show()
                                      ' The EMI folder box points the dialog at the temporary
                                      ' folder.
                                      Forms.ReadTraceForm.EMIFolderTextBox.Text = folder
                                      Dim dialog = Forms.LimitSetForm
                                      dialog.Show()
                                      Click(dialog.NewButton)
                                      ' After saving, the current row names the new file and
                                      ' carries its description.
                                      Assert.Equal("emc.csv", dialog.LimitDataGridView(0, dialog.LimitDataGridView.CurrentCell.RowIndex).Value)
                                      Assert.Equal("Test limit", dialog.LimitDataGridView(1, 0).Value)
                                      Click(dialog.OpenButton)
                                      dialog.Close()
                                      ' Once the dialog closes, the trace form's combo box lists
                                      ' the new file.
                                      Assert.Equal({"emc.csv"}, Forms.ReadTraceForm.AdditionalComboBox.Items.Cast(Of String)())
                                  End Sub)
            ' Saving shows one message. The reopened rows show clamping, sorting and an empty
            ' fourth row.
            Assert.Equal({": Save to emc.csv"}, shown)
            ' Clamped to 3000 MHz and 150 dBuV, sorted by frequency, the next row left empty.
            Assert.Equal({"30", "40", "300", "47", "3000", "150", "", ""}, reopened)
            Run(Sub()
                    Dim dialog = Forms.LimitSetForm
                    dialog.Show()
                    ' Remove deletes the file from disk, not just the grid row.
                    Click(dialog.RemoveButton)
                    Assert.Equal(0, dialog.LimitDataGridView.RowCount)
                    dialog.Close()
                End Sub)
            Assert.False(File.Exists(Path.Combine(folder, "emc.csv")))
            ' A file without a description line shows none, wherever it is listed.
            File.WriteAllLines(Path.Combine(folder, "a.csv"), {"Description:Old limit,", "30,40"})
            ' Only a.csv starts with a description line; the other three hold data alone.
            For Each name In {"b", "c", "d"}
                File.WriteAllLines(Path.Combine(folder, name & ".csv"), {"30,40"})
            Next
            Run(Sub()
                    Dim dialog = Forms.LimitSetForm
                    dialog.Show()
                    Assert.Equal(4, dialog.LimitDataGridView.RowCount)
                    For Each row As DataGridViewRow In dialog.LimitDataGridView.Rows
                        Assert.Equal(If(row.Cells(0).Value = "a.csv", "Old limit", ""), row.Cells(1).Value)
                    Next
                    dialog.Close()
                End Sub)
        Finally
            ' The handler is cleared so later tests see their dialogs unanswered.
            DialogAnswer = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub EveryRowClampsWhatIsTyped()
        Run(Sub()
                Using editor As New LimitEditForm()
                    ' Row 4 and row 50 are both checked, to show that every row applies the same
                    ' limits: frequency at most 3000 and level at least -20.
                    For Each row In {4, 50}
                        Dim frequency = editor.Controls.Find("FreqRange" & row & "TextBox", True)(0)
                        Dim level = editor.Controls.Find("AmpRange" & row & "TextBox", True)(0)
                        frequency.Text = "5000"
                        level.Text = "-30"
                        Assert.Equal("3000", frequency.Text)
                        Assert.Equal("-20", level.Text)
                    Next
                    ' A row sorted up while its level is still a lone "-" takes it along.
                    editor.FreqRange1TextBox.Text = "300"
                    ' Row 2's frequency, 100, is below row 1's, so the rows swap, and the level
                    ' still being typed moves along with its row.
                    editor.AmpRange1TextBox.Text = "47"
                    editor.FreqRange2TextBox.Text = "100"
                    TypeInto(editor.AmpRange2TextBox, "-")
                    Assert.Equal({"100", "-", "300", "47"}, {editor.FreqRange1TextBox.Text, editor.AmpRange1TextBox.Text, editor.FreqRange2TextBox.Text, editor.AmpRange2TextBox.Text})
                End Using
            End Sub)
    End Sub

End Class

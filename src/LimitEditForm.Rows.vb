' Maintains an editable table of up to 50 limit-line rows, each made of a frequency box, an
' amplitude box and a delete button, all found by the row number inside the control names.
' Keystroke handlers clamp values as they are typed. Leaving a frequency box restores its earlier
' value if it was emptied, enables the next row and fills in a missing amplitude with 0. Most
' focus changes then call SortingFreqRange, which puts the filled rows in ascending frequency
' order; only rows before the first empty frequency box are sorted or shifted. NextFreqValue
' carries a frequency box's text from its Enter handler to its Leave handler, and closing the form
' passes the file name back to LimitSetForm.
Partial Public Class LimitEditForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every keystroke in any of the 50 frequency boxes. The comparison with FREQ_MAXVALUE
    ''' is late-bound, so the text is converted to a number first, and an empty box is skipped
    ''' because an empty string cannot be converted.
    ''' </summary>
    Private Sub FreqRangeTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreqRange1TextBox.TextChanged, FreqRange2TextBox.TextChanged, FreqRange3TextBox.TextChanged, FreqRange4TextBox.TextChanged, FreqRange5TextBox.TextChanged, FreqRange6TextBox.TextChanged, FreqRange7TextBox.TextChanged, FreqRange8TextBox.TextChanged, FreqRange9TextBox.TextChanged, FreqRange10TextBox.TextChanged, FreqRange11TextBox.TextChanged, FreqRange12TextBox.TextChanged, FreqRange13TextBox.TextChanged, FreqRange14TextBox.TextChanged, FreqRange15TextBox.TextChanged, FreqRange16TextBox.TextChanged, FreqRange17TextBox.TextChanged, FreqRange18TextBox.TextChanged, FreqRange19TextBox.TextChanged, FreqRange20TextBox.TextChanged, FreqRange21TextBox.TextChanged, FreqRange22TextBox.TextChanged, FreqRange23TextBox.TextChanged, FreqRange24TextBox.TextChanged, FreqRange25TextBox.TextChanged, FreqRange26TextBox.TextChanged, FreqRange27TextBox.TextChanged, FreqRange28TextBox.TextChanged, FreqRange29TextBox.TextChanged, FreqRange30TextBox.TextChanged, FreqRange31TextBox.TextChanged, FreqRange32TextBox.TextChanged, FreqRange33TextBox.TextChanged, FreqRange34TextBox.TextChanged, FreqRange35TextBox.TextChanged, FreqRange36TextBox.TextChanged, FreqRange37TextBox.TextChanged, FreqRange38TextBox.TextChanged, FreqRange39TextBox.TextChanged, FreqRange40TextBox.TextChanged, FreqRange41TextBox.TextChanged, FreqRange42TextBox.TextChanged, FreqRange43TextBox.TextChanged, FreqRange44TextBox.TextChanged, FreqRange45TextBox.TextChanged, FreqRange46TextBox.TextChanged, FreqRange47TextBox.TextChanged, FreqRange48TextBox.TextChanged, FreqRange49TextBox.TextChanged, FreqRange50TextBox.TextChanged  '制限線グループボックスコンテンツ
        If sender.Text <> "" Then
            If sender.Text > FREQ_MAXVALUE Then '3000MHzを超えたら3000を設定する
                ' Writing Text raises TextChanged again, but the new text equals the maximum, so
                ' that second pass changes nothing.
                sender.Text = FREQ_MAXVALUE
                ' Assigning Text puts the caret at the start, so it is moved back to the end and
                ' typing goes on after the digits.
                sender.Select(sender.Text.Length(), 0)
            ElseIf sender.Text = "00" Then   'MHzの00は0にする
                ' Typing 0 twice gives "00", which becomes "0"; other leading zeros such as "05"
                ' are left as they are.
                sender.Text = "0"
                sender.Select(sender.Text.Length(), 0)
            End If
        End If
    End Sub

    Private Sub AmpRangeTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AmpRange1TextBox.TextChanged, AmpRange2TextBox.TextChanged, AmpRange3TextBox.TextChanged, AmpRange4TextBox.TextChanged, AmpRange5TextBox.TextChanged, AmpRange6TextBox.TextChanged, AmpRange7TextBox.TextChanged, AmpRange8TextBox.TextChanged, AmpRange9TextBox.TextChanged, AmpRange10TextBox.TextChanged, AmpRange11TextBox.TextChanged, AmpRange12TextBox.TextChanged, AmpRange13TextBox.TextChanged, AmpRange14TextBox.TextChanged, AmpRange15TextBox.TextChanged, AmpRange16TextBox.TextChanged, AmpRange17TextBox.TextChanged, AmpRange18TextBox.TextChanged, AmpRange19TextBox.TextChanged, AmpRange20TextBox.TextChanged, AmpRange21TextBox.TextChanged, AmpRange22TextBox.TextChanged, AmpRange23TextBox.TextChanged, AmpRange24TextBox.TextChanged, AmpRange25TextBox.TextChanged, AmpRange26TextBox.TextChanged, AmpRange27TextBox.TextChanged, AmpRange28TextBox.TextChanged, AmpRange29TextBox.TextChanged, AmpRange30TextBox.TextChanged, AmpRange31TextBox.TextChanged, AmpRange32TextBox.TextChanged, AmpRange33TextBox.TextChanged, AmpRange34TextBox.TextChanged, AmpRange35TextBox.TextChanged, AmpRange36TextBox.TextChanged, AmpRange37TextBox.TextChanged, AmpRange38TextBox.TextChanged, AmpRange39TextBox.TextChanged, AmpRange40TextBox.TextChanged, AmpRange41TextBox.TextChanged, AmpRange42TextBox.TextChanged, AmpRange43TextBox.TextChanged, AmpRange44TextBox.TextChanged, AmpRange45TextBox.TextChanged, AmpRange46TextBox.TextChanged, AmpRange47TextBox.TextChanged, AmpRange48TextBox.TextChanged, AmpRange49TextBox.TextChanged, AmpRange50TextBox.TextChanged  '制限線グループボックスコンテンツ
        ' A lone "-" is skipped so that a negative value can be started, because "-" cannot be
        ' converted to a number for the comparisons below.
        If sender.Text <> "" AndAlso sender.Text <> "-" Then
            If sender.Text > AMP_MAXVALUE Then '150を超えたら150を設定する
                sender.Text = AMP_MAXVALUE
                sender.Select(sender.Text.Length(), 0)
            ElseIf sender.Text < AMP_MINVALUE Then '-20未満なら-20を設定する
                ' Both bounds are checked on every keystroke, so a value is clamped as soon as the
                ' partly typed text passes a bound.
                sender.Text = AMP_MINVALUE
                sender.Select(sender.Text.Length(), 0)
            ElseIf sender.Text = "00" Then   '00は0にする
                sender.Text = "0"
                sender.Select(sender.Text.Length(), 0)
            End If
        End If
    End Sub

    Private Sub LimitNameTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LimitNameTextBox.Leave
        If sender.Text <> "" Then
            ' InStr returns 0 only when ".csv" occurs nowhere in the name, so a name with ".csv"
            ' anywhere in it, even in the middle, is left unchanged; an empty name gets no
            ' extension.
            If InStr(sender.Text, ".csv") = 0 Then
                sender.Text = sender.Text & ".csv"
            End If
        End If
    End Sub

    Private Sub LimitEditForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The list in LimitSetForm is refreshed first, then the entry matching this form's name
        ' box (with ".csv" added on leave) is selected.
        LimitSetForm.ReShowFilename()
        LimitSetForm.SelectShowFilename(LimitNameTextBox.Text)
    End Sub

    Private Sub FreqRangeTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreqRange1TextBox.Leave, FreqRange2TextBox.Leave, FreqRange3TextBox.Leave, FreqRange4TextBox.Leave, FreqRange5TextBox.Leave, FreqRange6TextBox.Leave, FreqRange7TextBox.Leave, FreqRange8TextBox.Leave, FreqRange9TextBox.Leave, FreqRange10TextBox.Leave, FreqRange11TextBox.Leave, FreqRange12TextBox.Leave, FreqRange13TextBox.Leave, FreqRange14TextBox.Leave, FreqRange15TextBox.Leave, FreqRange16TextBox.Leave, FreqRange17TextBox.Leave, FreqRange18TextBox.Leave, FreqRange19TextBox.Leave, FreqRange20TextBox.Leave, FreqRange21TextBox.Leave, FreqRange22TextBox.Leave, FreqRange23TextBox.Leave, FreqRange24TextBox.Leave, FreqRange25TextBox.Leave, FreqRange26TextBox.Leave, FreqRange27TextBox.Leave, FreqRange28TextBox.Leave, FreqRange29TextBox.Leave, FreqRange30TextBox.Leave, FreqRange31TextBox.Leave, FreqRange32TextBox.Leave, FreqRange33TextBox.Leave, FreqRange34TextBox.Leave, FreqRange35TextBox.Leave, FreqRange36TextBox.Leave, FreqRange37TextBox.Leave, FreqRange38TextBox.Leave, FreqRange39TextBox.Leave, FreqRange40TextBox.Leave, FreqRange41TextBox.Leave, FreqRange42TextBox.Leave, FreqRange43TextBox.Leave, FreqRange44TextBox.Leave, FreqRange45TextBox.Leave, FreqRange46TextBox.Leave, FreqRange47TextBox.Leave, FreqRange48TextBox.Leave, FreqRange49TextBox.Leave, FreqRange50TextBox.Leave
        Dim Row As Integer
        ' The row number comes from the control name, e.g. "FreqRange12TextBox" gives "12", and
        ' Val gives 12.
        Dim Str As String = sender.name
        If sender.text = "" Then
            ' A box that was cleared during editing gets back the text saved on Enter; 9999 marks
            ' a box that was already empty on Enter, and such a box stays empty.
            If NextFreqValue <> 9999 Then sender.text = NextFreqValue

        End If
        Str = Replace(Str, "FreqRange", "")
        Str = Replace(Str, "TextBox", "")
        Row = Val(Str)

        ' Row 50 has no next row to enable.
        If Row < 50 Then
            ' This finds the sender again by name; the next row's boxes are enabled only when this
            ' row holds a frequency.
            If Me.Controls.Find("FreqRange" & Row & "TextBox", True)(0).Text <> "" Then  '入力されたらとなりの行を使用可能にする
                Me.Controls.Find("FreqRange" & Row + 1 & "TextBox", True)(0).Enabled = True
                Me.Controls.Find("AmpRange" & Row + 1 & "TextBox", True)(0).Enabled = True
            End If
        End If
        ' The row's delete button is enabled even when the frequency box was left empty.
        Me.Controls.Find("Del" & Row & "Button", True)(0).Enabled = True
        ' A new frequency with no amplitude gets 0. In that branch no sort is done here; it comes
        ' on the next amplitude Leave or another focus handler.
        If Me.Controls.Find("AmpRange" & Row & "TextBox", True)(0).Text = "" AndAlso Me.Controls.Find("FreqRange" & Row & "TextBox", True)(0).Text <> "" Then
            Me.Controls.Find("AmpRange" & Row & "TextBox", True)(0).Text = 0
        Else
            SortingFreqRange()
        End If
    End Sub

    ''' <summary>
    ''' Exchange sort over rows 1 onward. For each row i, every later filled row j with a smaller
    ''' frequency swaps both of its boxes with row i. For example, 300,100,200 becomes 100,300,200
    ''' when i=1, then 100,200,300 when i=2.
    ''' </summary>
    Function SortingFreqRange()
        Dim i As Integer
        Dim j As Integer
        Dim WorkUD As Double
        Dim WorkAmp As String
        ' The outer loop stops at the first empty frequency box, so rows after a gap are never
        ' moved.
        For i = 1 To 50
            If Me.Controls.Find("FreqRange" & i & "TextBox", True)(0).Text = "" Then
                Exit For
            Else
                For j = i To 50
                    If Me.Controls.Find("FreqRange" & j & "TextBox", True)(0).Text = "" Then
                        Exit For
                    End If
                    ' Val compares the numbers, so 100 sorts after 20 even though the string "100"
                    ' would come first.
                    If Val(Me.Controls.Find("FreqRange" & j & "TextBox", True)(0).Text) < Val(Me.Controls.Find("FreqRange" & i & "TextBox", True)(0).Text) Then
                        ''並べ替え
                        WorkUD = Me.Controls.Find("FreqRange" & j & "TextBox", True)(0).Text
                        Me.Controls.Find("FreqRange" & j & "TextBox", True)(0).Text = Me.Controls.Find("FreqRange" & i & "TextBox", True)(0).Text
                        ' The frequency goes through a Double, so it is written back in Double's
                        ' string form; e.g. "1.50" comes back as "1.5".
                        Me.Controls.Find("FreqRange" & i & "TextBox", True)(0).Text = WorkUD

                        ' The amplitude moves as text, so a box still empty or holding a lone "-"
                        ' moves as it is.
                        WorkAmp = Me.Controls.Find("AmpRange" & j & "TextBox", True)(0).Text
                        Me.Controls.Find("AmpRange" & j & "TextBox", True)(0).Text = Me.Controls.Find("AmpRange" & i & "TextBox", True)(0).Text
                        Me.Controls.Find("AmpRange" & i & "TextBox", True)(0).Text = WorkAmp
                    End If
                Next
            End If
        Next
        ' Returns Nothing, and every caller ignores the result.
        Return Nothing
    End Function

    Private Sub FreqRangeTextBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreqRange1TextBox.Enter, FreqRange2TextBox.Enter, FreqRange3TextBox.Enter, FreqRange4TextBox.Enter, FreqRange5TextBox.Enter, FreqRange6TextBox.Enter, FreqRange7TextBox.Enter, FreqRange8TextBox.Enter, FreqRange9TextBox.Enter, FreqRange10TextBox.Enter, FreqRange11TextBox.Enter, FreqRange12TextBox.Enter, FreqRange13TextBox.Enter, FreqRange14TextBox.Enter, FreqRange15TextBox.Enter, FreqRange16TextBox.Enter, FreqRange17TextBox.Enter, FreqRange18TextBox.Enter, FreqRange19TextBox.Enter, FreqRange20TextBox.Enter, FreqRange21TextBox.Enter, FreqRange22TextBox.Enter, FreqRange23TextBox.Enter, FreqRange24TextBox.Enter, FreqRange25TextBox.Enter, FreqRange26TextBox.Enter, FreqRange27TextBox.Enter, FreqRange28TextBox.Enter, FreqRange29TextBox.Enter, FreqRange30TextBox.Enter, FreqRange31TextBox.Enter, FreqRange32TextBox.Enter, FreqRange33TextBox.Enter, FreqRange34TextBox.Enter, FreqRange35TextBox.Enter, FreqRange36TextBox.Enter, FreqRange37TextBox.Enter, FreqRange38TextBox.Enter, FreqRange39TextBox.Enter, FreqRange40TextBox.Enter, FreqRange41TextBox.Enter, FreqRange42TextBox.Enter, FreqRange43TextBox.Enter, FreqRange44TextBox.Enter, FreqRange45TextBox.Enter, FreqRange46TextBox.Enter, FreqRange47TextBox.Enter, FreqRange48TextBox.Enter, FreqRange49TextBox.Enter, FreqRange50TextBox.Enter
        ' The text is saved so that the Leave handler can restore it if the user clears the box.
        If sender.text <> "" Then
            NextFreqValue = sender.text
        Else
            ' Entering an empty box sorts the filled rows first, so a new value is entered below
            ' rows that are already in order.
            NextFreqValue = 9999
            SortingFreqRange()
        End If
    End Sub

    Private Sub AmpRangeTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AmpRange1TextBox.Leave, AmpRange2TextBox.Leave, AmpRange3TextBox.Leave, AmpRange4TextBox.Leave, AmpRange5TextBox.Leave, AmpRange6TextBox.Leave, AmpRange7TextBox.Leave, AmpRange8TextBox.Leave, AmpRange9TextBox.Leave, AmpRange10TextBox.Leave, AmpRange11TextBox.Leave, AmpRange12TextBox.Leave, AmpRange13TextBox.Leave, AmpRange14TextBox.Leave, AmpRange15TextBox.Leave, AmpRange16TextBox.Leave, AmpRange17TextBox.Leave, AmpRange18TextBox.Leave, AmpRange19TextBox.Leave, AmpRange20TextBox.Leave, AmpRange21TextBox.Leave, AmpRange22TextBox.Leave, AmpRange23TextBox.Leave, AmpRange24TextBox.Leave, AmpRange25TextBox.Leave, AmpRange26TextBox.Leave, AmpRange27TextBox.Leave, AmpRange28TextBox.Leave, AmpRange29TextBox.Leave, AmpRange30TextBox.Leave, AmpRange31TextBox.Leave, AmpRange32TextBox.Leave, AmpRange33TextBox.Leave, AmpRange34TextBox.Leave, AmpRange35TextBox.Leave, AmpRange36TextBox.Leave, AmpRange37TextBox.Leave, AmpRange38TextBox.Leave, AmpRange39TextBox.Leave, AmpRange40TextBox.Leave, AmpRange41TextBox.Leave, AmpRange42TextBox.Leave, AmpRange43TextBox.Leave, AmpRange44TextBox.Leave, AmpRange45TextBox.Leave, AmpRange46TextBox.Leave, AmpRange47TextBox.Leave, AmpRange48TextBox.Leave, AmpRange49TextBox.Leave, AmpRange50TextBox.Leave
        ' This also sorts rows whose amplitude was set to 0 by the frequency Leave handler, which
        ' does not sort in that case.
        SortingFreqRange()
    End Sub

    Private Sub DescriptionTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DescriptionTextBox.Enter
        ' Moving to the description sorts the table, so the rows are in order before other fields
        ' are edited.
        SortingFreqRange()
    End Sub

    Private Sub LimitNameTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LimitNameTextBox.Enter
        ' Moving to the file name box sorts the table in the same way.
        SortingFreqRange()
    End Sub

    Private Sub DelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Del1Button.Click, Del2Button.Click, Del3Button.Click, Del4Button.Click, Del5Button.Click, Del6Button.Click, Del7Button.Click, Del8Button.Click, Del9Button.Click, Del10Button.Click, Del11Button.Click, Del12Button.Click, Del13Button.Click, Del14Button.Click, Del15Button.Click, Del16Button.Click, Del17Button.Click, Del18Button.Click, Del19Button.Click, Del20Button.Click, Del21Button.Click, Del22Button.Click, Del23Button.Click, Del24Button.Click, Del25Button.Click, Del26Button.Click, Del27Button.Click, Del28Button.Click, Del29Button.Click, Del30Button.Click, Del31Button.Click, Del32Button.Click, Del33Button.Click, Del34Button.Click, Del35Button.Click, Del36Button.Click, Del37Button.Click, Del38Button.Click, Del39Button.Click, Del40Button.Click, Del41Button.Click, Del42Button.Click, Del43Button.Click, Del44Button.Click, Del45Button.Click, Del46Button.Click, Del47Button.Click, Del48Button.Click, Del49Button.Click, Del50Button.Click  '削除ボタン
        Dim Row As Integer
        ' The row number comes from the button name, e.g. "Del7Button" gives 7.
        Dim Str As String = sender.name
        Str = Replace(Str, "Del", "")
        Str = Replace(Str, "Button", "")
        Row = Val(Str)
        Dim i As Integer
        Dim Rc As Integer = Row

        ' Row 50 is cleared in place; its two boxes stay enabled, so it can take input again.
        If Row = 50 Then
            FreqRange50TextBox.Text = ""
            AmpRange50TextBox.Text = ""
            Del50Button.Enabled = False
        Else
            ' When the next row is empty, this row is the last filled one. It is cleared but stays
            ' enabled as the entry row, and the row after it is disabled.
            If Me.Controls.Find("FreqRange" & Row + 1 & "TextBox", True)(0).Text = "" Then ''最後の行は削除
                Me.Controls.Find("FreqRange" & Row & "TextBox", True)(0).Text = ""
                Me.Controls.Find("AmpRange" & Row & "TextBox", True)(0).Text = ""
                Me.Controls.Find("FreqRange" & Row + 1 & "TextBox", True)(0).Enabled = False
                Me.Controls.Find("AmpRange" & Row + 1 & "TextBox", True)(0).Enabled = False
                Me.Controls.Find("Del" & Row + 1 & "Button", True)(0).Enabled = False
            Else
                ' Shifts each later filled row up by one and clears the row it came from. Rc ends
                ' on the last row that was emptied; e.g. with rows 1 to 5 filled, deleting row 2
                ' moves rows 3 to 5 up and leaves Rc=5 with row 5 empty.
                For i = Row To 50
                    ' Stops before a lookup of a row 51, which would not exist.
                    If i = 50 Then Exit For
                    If Me.Controls.Find("FreqRange" & i + 1 & "TextBox", True)(0).Text = "" Then Exit For
                    Me.Controls.Find("FreqRange" & i & "TextBox", True)(0).Text = Me.Controls.Find("FreqRange" & i + 1 & "TextBox", True)(0).Text
                    Me.Controls.Find("AmpRange" & i & "TextBox", True)(0).Text = Me.Controls.Find("AmpRange" & i + 1 & "TextBox", True)(0).Text
                    ''最後の行を1つ消す
                    Me.Controls.Find("FreqRange" & i + 1 & "TextBox", True)(0).Text = ""
                    Me.Controls.Find("AmpRange" & i + 1 & "TextBox", True)(0).Text = ""

                    Rc = Rc + 1
                Next
                ''最後の行が空なら最後の行を設定不可にする
                If Rc = 49 AndAlso FreqRange49TextBox.Text = "" Then
                    ' Rc=49 means row 49 was just emptied, so row 50 beyond it is disabled, the
                    ' same result the Rc<50 branch gives.
                    FreqRange50TextBox.Enabled = False
                    AmpRange50TextBox.Enabled = False
                    Del50Button.Enabled = False
                Else
                    ' Rc=50 means row 50 itself was emptied; with no row 51 to disable, row 50
                    ' stays enabled as the entry row.
                    If Rc < 50 Then
                        Me.Controls.Find("FreqRange" & Rc + 1 & "TextBox", True)(0).Enabled = False
                        Me.Controls.Find("AmpRange" & Rc + 1 & "TextBox", True)(0).Enabled = False
                        Me.Controls.Find("Del" & Rc + 1 & "Button", True)(0).Enabled = False
                    End If
                End If
                ' The shifted rows keep their order, but sorting here also covers rows that were
                ' not in order before the delete.
                SortingFreqRange()
            End If
        End If
    End Sub
End Class

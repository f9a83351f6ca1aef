' Keeps six marker entry groups and four trace mode selectors in step with a connected instrument,
' and checks the same entries against the start and stop boxes when none is connected. Each marker
' has Nor, Delta, Span and Center boxes, and each edit handler finds a marker's other boxes by
' building their names from the digit in the sender's name. When ConnectFlag is set, the handler
' sends an SCPI command, and ChangeMarkerSpanCenter reads the marker and delta positions back to
' refill all four boxes. When it is clear, the handler rejects out-of-range input by restoring
' TextLastString, and otherwise derives Span = Delta and Center = Nor + Delta / 2 locally. The
' trace radio buttons send a display mode, record it in TraStat and an image when RecordFlag is
' set, and then call CheckLimitTrace.
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    Function MkrNorTextBoxSetting(ByVal sender)

        ' Takes the fourth character of the control name, so "Mkr3NorTextBox" gives "3". This only
        ' works for one-digit marker numbers.
        Dim MkrNum As String = Mid(sender.name, 4, 1)
        Dim PrevDeltaValue, NorValue As Double
        Dim PrevNorValue As Double
        Dim SendErr As Boolean
        ' The string is compared to 0 numerically, so a Span box text of "0" or "0.0" counts as
        ' zero span. A zero span scales the entry by e-3 and any other span by e6, so "2.5" is
        ' sent as 2.5e6.
        If SpanTextBox.Text = 0 Then

            SendCommand(":CALC:MARK" & MkrNum & ":X " & sender.text & "e-3", False, SendErr)

        Else

            SendCommand(":CALC:MARK" & MkrNum & ":X " & sender.text & "e6", False, SendErr)

        End If

        Dim TempDouble As Double

        Dim StartValue, StopValue As Double

        Dim TempDeltaCheckBox As CheckBox
        ' When connected, the box is not range-checked here. Instead the instrument's own X
        ' position is read back and written over the entry, so the box shows where the marker
        ' actually landed.
        If ConnectFlag Then
            'Set Marker Nor value and Calculate Delta
            TempDouble = Double.Parse(SendCommand(":CALC:MARK" & MkrNum & ":X?", True, SendErr), Globalization.NumberStyles.Float)
            If SpanTextBox.Text = 0 Then

                Controls.Find("Mkr" & MkrNum & "NorTextBox", 1)(0).Text = TempDouble * 1000

            Else

                ' This undoes the e6 scaling of the send, so a readback of 2500000 shows as 2.5.
                ' The zero-span branch above multiplies by 1000 to undo e-3.
                Controls.Find("Mkr" & MkrNum & "NorTextBox", 1)(0).Text = TempDouble / 1000 ^ 2

            End If

        Else

            ' Offline checking uses the Start and Stop boxes as the allowed range. Any of these
            ' three parses throws if its box holds text that is not a number.
            NorValue = Double.Parse(sender.text, Globalization.NumberStyles.Float)
            StartValue = Double.Parse(StartFreqTextBox.Text, Globalization.NumberStyles.Float)
            StopValue = Double.Parse(StopFreqTextBox.Text, Globalization.NumberStyles.Float)

            ' Controls.Find with searchAllChildren set takes the first match, and indexing (0)
            ' throws if no control has that name.
            TempDeltaCheckBox = Controls.Find("Mkr" & MkrNum & "DeltaCheckBox", 1)(0)

            'if input Mkr Nor value larger than Stop Freq. or smaller than Start Freq. put back previous vlaue
            If StartValue > NorValue Or StopValue < NorValue Then

                ' An out-of-range entry is replaced by TextLastString and no other box is touched.
                sender.text = TextLastString

            Else
                'Set Marker Nor value when is not larger than stop or smaller than start

                PrevNorValue = Double.Parse(Controls.Find("Mkr" & MkrNum & "NorTextBox", 1)(0).Text, Globalization.NumberStyles.Float)

                ' With delta enabled, the second marker (Nor + Delta) is pulled back inside
                ' Start..Stop by shrinking Delta. For example, Start 0, Stop 1000, Nor 990 and
                ' Delta 20 give 1010, so Delta becomes 1000 - 990 = 10.
                If TempDeltaCheckBox.Checked = True Then
                    'if "delta" Checbox checked Calculate Delta Value
                    PrevDeltaValue = Double.Parse(Controls.Find("Mkr" & MkrNum & "DeltaTextBox", 1)(0).Text, Globalization.NumberStyles.Float)

                    If PrevNorValue + PrevDeltaValue > StopValue Then

                        PrevDeltaValue = StopValue - PrevNorValue
                        Controls.Find("Mkr" & MkrNum & "DeltaTextBox", 1)(0).Text = Double.Parse(PrevDeltaValue, Globalization.NumberStyles.Float)

                    ElseIf PrevNorValue + PrevDeltaValue < StartValue Then

                        PrevDeltaValue = StartValue - PrevNorValue
                        Controls.Find("Mkr" & MkrNum & "DeltaTextBox", 1)(0).Text = Double.Parse(PrevDeltaValue, Globalization.NumberStyles.Float)

                    End If

                    'compare and set the Mkr Delta

                    TempDouble = Double.Parse(Controls.Find("Mkr" & MkrNum & "SpanTextBox", 1)(0).Text, Globalization.NumberStyles.Float)

                    ' Span mirrors Delta. The box is rewritten only when the value differs, which
                    ' avoids needless text changes.
                    If TempDouble <> PrevDeltaValue Then
                        Controls.Find("Mkr" & MkrNum & "SpanTextBox", 1)(0).Text = Double.Parse(PrevDeltaValue, Globalization.NumberStyles.Float)
                    End If

                    TempDouble = Double.Parse(Controls.Find("Mkr" & MkrNum & "CenterTextBox", 1)(0).Text, Globalization.NumberStyles.Float)

                    ' Center is the midpoint of the pair. With Nor 100 and Delta 20, Center
                    ' becomes 100 + 20 / 2 = 110.
                    If TempDouble <> Double.Parse(PrevNorValue + PrevDeltaValue / 2, Globalization.NumberStyles.Float) Then

                        Controls.Find("Mkr" & MkrNum & "CenterTextBox", 1)(0).Text = Double.Parse(PrevNorValue + PrevDeltaValue / 2, Globalization.NumberStyles.Float)

                    End If

                End If

            End If

        End If

        ' The checkbox is looked up again because the connected branch never assigned it.
        ' ChangeMarkerSpanCenter does nothing unless ConnectFlag is set.
        TempDeltaCheckBox = Controls.Find("Mkr" & MkrNum & "DeltaCheckBox", 1)(0)
        If TempDeltaCheckBox.Checked Then

            ChangeMarkerSpanCenter(MkrNum)

        End If

    End Function

    ''' <summary>
    ''' Only an empty box or a lone "-" is restored before parsing. Other non-numeric text reaches
    ''' MkrDeltaTextBoxSetting as typed.
    ''' </summary>
    Private Sub MkrDeltaTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mkr1DeltaTextBox.Leave, Mkr3DeltaTextBox.Leave, Mkr2DeltaTextBox.Leave, Mkr6DeltaTextBox.Leave, Mkr5DeltaTextBox.Leave, Mkr4DeltaTextBox.Leave
        If sender.text = "" OrElse sender.text = "-" Then
            sender.text = TextLastString
        End If
        MkrDeltaTextBoxSetting(sender)
    End Sub

    ''' <summary>
    ''' Sets the delta marker offset, either on the instrument or in the boxes, and then refreshes
    ''' from the instrument. It uses the same zero-span scaling and the same digit-from-name rule as
    ''' the Nor handler.
    ''' </summary>
    Function MkrDeltaTextBoxSetting(ByVal sender)

        Dim MkrNum As String = Mid(sender.name, 4, 1)
        Dim PrevSpanValue, DeltaMarkerValue As Double
        Dim PrevNorValue As Double
        Dim SendErr As Boolean

        If ConnectFlag Then
            'Set Marker Delta value and Calculate Mkr Norvalue
            If SpanTextBox.Text = 0 Then
                ' In zero span the delta value is scaled by e-3, matching the marker X command.
                SendCommand(":CALC:DELT" & MkrNum & ":X " & sender.text & "e-3", False, SendErr)
            Else
                SendCommand(":CALC:DELT" & MkrNum & ":X " & sender.text & "e6", False, SendErr)
            End If
        Else

            Dim TempDouble, DeltaValue As Double
            Dim StartValue, StopValue As Double
            ' The range test applies to the delta marker's absolute position, Nor + Delta, not to
            ' Delta alone. For example, Nor 500 and Delta -600 give -100, which is below Start 0
            ' and is rejected.
            DeltaMarkerValue = Double.Parse(sender.text, Globalization.NumberStyles.Float) + Double.Parse(Controls.Find("Mkr" & MkrNum & "NorTextBox", 1)(0).Text, Globalization.NumberStyles.Float)


            StartValue = Double.Parse(StartFreqTextBox.Text, Globalization.NumberStyles.Float)
            StopValue = Double.Parse(StopFreqTextBox.Text, Globalization.NumberStyles.Float)

            'if input Mkr Nor value larger than Stop Freq. or smaller than Start Freq. put back previous vlaue
            If StartValue > DeltaMarkerValue Or StopValue < DeltaMarkerValue Then

                sender.text = TextLastString

            Else
                'Set Marker Nor value when is not larger than stop or smaller than start

                PrevNorValue = Double.Parse(Controls.Find("Mkr" & MkrNum & "NorTextBox", 1)(0).Text, Globalization.NumberStyles.Float)

                DeltaValue = Double.Parse(sender.Text, Globalization.NumberStyles.Float)

                PrevSpanValue = Double.Parse(Controls.Find("Mkr" & MkrNum & "SpanTextBox", 1)(0).Text, Globalization.NumberStyles.Float)
                ' Offline, Span takes the delta value directly and Center is Nor + Delta / 2. For
                ' example, Nor 200 and Delta 50 give Span 50 and Center 225.
                If PrevSpanValue <> DeltaValue Then

                    Controls.Find("Mkr" & MkrNum & "SpanTextBox", 1)(0).Text = Double.Parse(DeltaValue, Globalization.NumberStyles.Float)

                End If

                TempDouble = Double.Parse(Controls.Find("Mkr" & MkrNum & "CenterTextBox", 1)(0).Text, Globalization.NumberStyles.Float)

                If TempDouble <> Double.Parse(PrevNorValue + DeltaValue / 2, Globalization.NumberStyles.Float) Then

                    Controls.Find("Mkr" & MkrNum & "CenterTextBox", 1)(0).Text = Double.Parse(PrevNorValue + DeltaValue / 2, Globalization.NumberStyles.Float)

                End If

            End If

        End If

        'Set Marker Span.Center value

        ChangeMarkerSpanCenter(MkrNum)


    End Function

    ''' <summary>
    ''' Only acts while connected. It queries the marker X and delta X, converts both with the same
    ''' zero-span or e6 scaling used when sending, and overwrites the Nor, Delta, Span and Center
    ''' boxes for marker index. A string marker digit passed in is converted to Integer implicitly.
    ''' </summary>
    Function ChangeMarkerSpanCenter(ByVal index As Integer)
        Dim NorValue, SpanValue As Double
        Dim TempDouble As Double
        Dim SendErr As Boolean
        If ConnectFlag Then
            TempDouble = Double.Parse(SendCommand(":CALC:MARK" & index & ":X?", True, SendErr), Globalization.NumberStyles.Float)
            ' A readback in zero span is multiplied by 1000 for display. Otherwise it is divided
            ' by 1000 ^ 2, so 1.5e8 shows as 150.
            If SpanTextBox.Text = 0 Then
                Controls.Find("Mkr" & index & "NorTextBox", 1)(0).Text = TempDouble * 1000
                NorValue = TempDouble * 1000
            Else
                Controls.Find("Mkr" & index & "NorTextBox", 1)(0).Text = TempDouble / 1000 ^ 2
                NorValue = TempDouble / 1000 ^ 2
            End If

            TempDouble = Double.Parse(SendCommand(":CALC:DELT" & index & ":X?", True, SendErr), Globalization.NumberStyles.Float)

            ' In zero span the Span and Center boxes are forced to 0 below. SpanValue is not
            ' used in that case.
            If SpanTextBox.Text = 0 Then

                Controls.Find("Mkr" & index & "DeltaTextBox", 1)(0).Text = TempDouble * 1000
                SpanValue = TempDouble / 1000

            Else

                Controls.Find("Mkr" & index & "DeltaTextBox", 1)(0).Text = TempDouble / 1000 ^ 2
                ' In normal span the delta readback becomes the pair's span, and the center is Nor
                ' + Span / 2. For example, Nor 100 and delta 40 give Span 40 and Center 120.
                SpanValue = TempDouble / 1000 ^ 2

            End If

            If SpanTextBox.Text = 0 Then

                Controls.Find("Mkr" & index & "SpanTextBox", 1)(0).Text = 0
                Controls.Find("Mkr" & index & "CenterTextBox", 1)(0).Text = 0

            Else

                Controls.Find("Mkr" & index & "SpanTextBox", 1)(0).Text = Double.Parse(SpanValue, Globalization.NumberStyles.Float)
                Controls.Find("Mkr" & index & "CenterTextBox", 1)(0).Text = Double.Parse(NorValue + SpanValue / 2, Globalization.NumberStyles.Float)

            End If
        End If
        ' The function has no meaningful result. Callers use it only for its effect on the boxes.
        Return Nothing

    End Function

    Private Sub MkrSpanTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mkr3SpanTextBox.Leave, Mkr2SpanTextBox.Leave, Mkr1SpanTextBox.Leave, Mkr6SpanTextBox.Leave, Mkr5SpanTextBox.Leave, Mkr4SpanTextBox.Leave
        ' An empty box or any other text that is not a number, such as a lone "-", is restored
        ' before parsing.
        If Not Double.TryParse(sender.text, Globalization.NumberStyles.Float, Nothing, 0) Then
            sender.text = TextLastString
        End If
        MkrSpanTextBoxSet(sender)
    End Sub


    ''' <summary>
    ''' Applies a new pair span around the marker's current center. Unlike the Nor and Delta
    ''' handlers, the connected branch always scales by e6, with no zero-span case.
    ''' </summary>
    Function MkrSpanTextBoxSet(ByVal sender)

        Dim MkrNum As String = Mid(sender.name, 4, 1)
        Dim PrevCenterValue, CenterValue As Double
        Dim PrevNorValue As Double
        Dim SendErr As Boolean
        Dim Temp2 As Double
        If ConnectFlag Then
            ' The instrument recentres the pair itself, and the later ChangeMarkerSpanCenter call
            ' reads back the resulting positions.
            SendCommand(":CALC:DELT" & MkrNum & ":PAIR:SPAN " & sender.text & "e6", False, SendErr)

        Else
            Dim SpanValue As Double
            Dim StartValue, StopValue As Double
            ' The range check puts both ends of the pair, Center - Span / 2 and Center + Span / 2,
            ' inside Start..Stop, as a change of center does.
            SpanValue = Double.Parse(sender.text, Globalization.NumberStyles.Float)
            CenterValue = Double.Parse(Controls.Find("Mkr" & MkrNum & "CenterTextBox", 1)(0).Text, Globalization.NumberStyles.Float)


            StartValue = Double.Parse(StartFreqTextBox.Text, Globalization.NumberStyles.Float)
            StopValue = Double.Parse(StopFreqTextBox.Text, Globalization.NumberStyles.Float)

            'if input Mkr Nor value larger than Stop Freq. or smaller than Start Freq. put back previous vlaue

            If StartValue > CenterValue - Math.Abs(SpanValue / 2) Or StopValue < CenterValue + Math.Abs(SpanValue / 2) Then

                sender.text = TextLastString

            Else
                'Set Marker Nor value when is not larger than stop or smaller than start


                PrevCenterValue = Double.Parse(Controls.Find("Mkr" & MkrNum & "CenterTextBox", 1)(0).Text, Globalization.NumberStyles.Float)

                PrevNorValue = Double.Parse(Controls.Find("Mkr" & MkrNum & "NorTextBox", 1)(0).Text, Globalization.NumberStyles.Float)

                ' The first marker moves to Center - Span / 2. With Center 110 and Span 30, Nor
                ' becomes 95.
                If Not PrevNorValue = PrevCenterValue - (SpanValue / 2) Then

                    Controls.Find("Mkr" & MkrNum & "NorTextBox", 1)(0).Text = PrevCenterValue - SpanValue / 2

                End If

                ' This test uses the Nor value read before the update above. When it fails, Delta
                ' is set to the span, so the second marker lands at Nor + Span, which is 125 in
                ' the example.
                Temp2 = PrevNorValue + Double.Parse(Controls.Find("Mkr" & MkrNum & "DeltaTextBox", 1)(0).Text, Globalization.NumberStyles.Float)
                If Not Temp2 = PrevCenterValue + (SpanValue / 2) Then
                    Controls.Find("Mkr" & MkrNum & "DeltaTextBox", 1)(0).Text = SpanValue
                End If

            End If

        End If
        ChangeMarkerSpanCenter(MkrNum)

    End Function

    Private Sub MkrCenterTextBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mkr3CenterTextBox.Leave, Mkr2CenterTextBox.Leave, Mkr1CenterTextBox.Leave, Mkr6CenterTextBox.Leave, Mkr5CenterTextBox.Leave, Mkr4CenterTextBox.Leave
        ' TryParse with Float style rejects empty text, a lone "-" and any other non-number, so
        ' the setter below always gets a parseable entry or the restored one.
        If Not Double.TryParse(sender.text, Globalization.NumberStyles.Float, Nothing, 0) Then
            sender.text = TextLastString
        End If
        MkrCenterTextBoxSet(sender)
    End Sub


    ''' <summary>
    ''' Moves the marker pair to a new center while keeping its span. It mirrors MkrSpanTextBoxSet,
    ''' with the Center box as input and the Span box read from the form.
    ''' </summary>
    Function MkrCenterTextBoxSet(ByVal sender)

        Dim MkrNum As String = Mid(sender.name, 4, 1)
        Dim PrevNorValue As Double
        Dim SendErr As Boolean
        Dim Temp2 As Double
        If ConnectFlag Then
            ' The connected branch sends the center with e6 scaling in every span mode.
            SendCommand(":CALC:DELT" & MkrNum & ":PAIR:CENT " & sender.text & "e6", False, SendErr)

        Else
            Dim CenterValue, SpanValue As Double
            Dim StartValue, StopValue As Double
            CenterValue = Double.Parse(sender.Text, Globalization.NumberStyles.Float)

            SpanValue = Double.Parse(Controls.Find("Mkr" & MkrNum & "SpanTextBox", 1)(0).Text, Globalization.NumberStyles.Float)
            StartValue = Double.Parse(StartFreqTextBox.Text, Globalization.NumberStyles.Float)
            StopValue = Double.Parse(StopFreqTextBox.Text, Globalization.NumberStyles.Float)


            ' Both ends of the pair must stay within Start..Stop. For example, Center 120 and Span
            ' 20 need 110..130 to fit.
            If StartValue > CenterValue - Math.Abs(SpanValue / 2) Or StopValue < CenterValue + Math.Abs(SpanValue / 2) Then

                sender.text = TextLastString

            Else

                PrevNorValue = Double.Parse(Controls.Find("Mkr" & MkrNum & "NorTextBox", 1)(0).Text, Globalization.NumberStyles.Float)

                ' With Center 120 and Span 20, Nor becomes 110. The Delta check below uses the Nor
                ' value from before this change.
                If Not PrevNorValue = CenterValue - SpanValue / 2 Then

                    Controls.Find("Mkr" & MkrNum & "NorTextBox", 1)(0).Text = CenterValue - SpanValue / 2

                End If

                Temp2 = PrevNorValue + Double.Parse(Controls.Find("Mkr" & MkrNum & "DeltaTextBox", 1)(0).Text, Globalization.NumberStyles.Float)
                If Not Temp2 = CenterValue + (SpanValue / 2) Then
                    Controls.Find("Mkr" & MkrNum & "DeltaTextBox", 1)(0).Text = SpanValue
                End If

            End If

        End If
        ChangeMarkerSpanCenter(MkrNum)

    End Function


    ''' <summary>
    ''' Maps the selected text to a marker trace command. "Auto" turns automatic trace selection on,
    ''' and "Trace1" to "Trace4" pin the marker to that trace. Any other text sends nothing.
    ''' </summary>
    Private Sub MkrTacComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mkr1TacComboBox.SelectedIndexChanged, Mkr3TacComboBox.SelectedIndexChanged, Mkr2TacComboBox.SelectedIndexChanged, Mkr6TacComboBox.SelectedIndexChanged, Mkr5TacComboBox.SelectedIndexChanged, Mkr4TacComboBox.SelectedIndexChanged
        Dim MkrNum As String = Mid(sender.name, 4, 1)
        Dim SendErr As Boolean
        Select Case sender.text

            Case "Auto"

                SendCommand(":CALC:MARK" & MkrNum & ":TRAC:AUTO ON", False, SendErr)

            Case "Trace1"

                SendCommand(":CALC:MARK" & MkrNum & ":TRAC 1", False, SendErr)

            Case "Trace2"

                SendCommand(":CALC:MARK" & MkrNum & ":TRAC 2", False, SendErr)

            Case "Trace3"

                SendCommand(":CALC:MARK" & MkrNum & ":TRAC 3", False, SendErr)

            Case "Trace4"

                SendCommand(":CALC:MARK" & MkrNum & ":TRAC 4", False, SendErr)

        End Select

    End Sub




    ''' <summary>
    ''' CheckedChanged fires both on the button being unchecked and on the one being checked. Only
    ''' the checked one sends a mode. CheckLimitTrace still runs for both, so a single switch calls
    ''' it twice.
    ''' </summary>
    Private Sub TraCWRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tra1CWRadioButton.CheckedChanged, Tra2CWRadioButton.CheckedChanged, Tra4CWRadioButton.CheckedChanged, Tra3CWRadioButton.CheckedChanged
        ' The trace digit comes from the fourth character of the name, for example
        ' "Tra2CWRadioButton" gives "2".
        Dim NumString As String = Mid(sender.name, 4, 1)
        Dim SendErr As Boolean
        Dim TempPictureBox As PictureBox
        If ConnectFlag Then

            TempPictureBox = Controls.Find("Tra" & NumString & "StatPictureBox", 1)(0)
            ' The mode command, status image and TraStat update happen only when connected and
            ' only for the button that became checked.
            If sender.checked = True Then
                SendCommand(":DISP:TRAC" & NumString & ":MODE WRIT", False, SendErr)
                If RecordFlag Then
                    ' The string digit is compared numerically. Any digit other than 1, 2 or 3
                    ' falls to the Else branch and gets the fourth image.
                    If NumString = 1 Then

                        TempPictureBox.Image = My.Resources.tr_AC_W

                    ElseIf NumString = 2 Then

                        TempPictureBox.Image = My.Resources.tr_BC_W

                    ElseIf NumString = 3 Then

                        TempPictureBox.Image = My.Resources.tr_CC_W

                    Else

                        TempPictureBox.Image = My.Resources.tr_DC_W

                    End If

                    ' TraStat column 0 holds the trace's mode code: 0 here for write, 1 for max
                    ' hold and 2 for min hold. Row NumString - 1 maps trace 1 to row 0.
                    TraStat(NumString - 1, 0) = 0
                End If
            End If

        End If
        ' CheckLimitTrace runs whether or not the instrument is connected and whether or not the
        ' button became checked.
        CheckLimitTrace()

    End Sub

    ''' <summary>
    ''' This handler follows the same path as the write handler but sends MAXH, uses the MAX images
    ''' and stores mode code 1.
    ''' </summary>
    Private Sub TrcMaxRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tra1MaxRadioButton.CheckedChanged, Tra2MaxRadioButton.CheckedChanged, Tra4MaxRadioButton.CheckedChanged, Tra3MaxRadioButton.CheckedChanged
        Dim NumString As String = Mid(sender.name, 4, 1)
        Dim SendErr As Boolean
        Dim TempPictureBox As PictureBox
        If ConnectFlag Then
            TempPictureBox = Controls.Find("Tra" & NumString & "StatPictureBox", 1)(0)
            If sender.checked = True Then
                SendCommand(":DISP:TRAC" & NumString & ":MODE MAXH", False, SendErr)
                If RecordFlag Then
                    If NumString = 1 Then

                        TempPictureBox.Image = My.Resources.tr_AMAX

                    ElseIf NumString = 2 Then

                        TempPictureBox.Image = My.Resources.tr_BMAX

                    ElseIf NumString = 3 Then

                        TempPictureBox.Image = My.Resources.tr_CMAX

                    Else

                        TempPictureBox.Image = My.Resources.tr_DMAX

                    End If

                    ' Code 1 in TraStat marks max hold for this trace's row.
                    TraStat(NumString - 1, 0) = 1
                End If
            End If

        End If
        CheckLimitTrace()

    End Sub

    ''' <summary>
    ''' This handler follows the same path again but sends MINH, uses the MIN images and stores mode
    ''' code 2.
    ''' </summary>
    Private Sub TrcMinRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tra1MinRadioButton.CheckedChanged, Tra2MinRadioButton.CheckedChanged, Tra4MinRadioButton.CheckedChanged, Tra3MinRadioButton.CheckedChanged
        Dim NumString As String = Mid(sender.name, 4, 1)
        Dim SendErr As Boolean
        Dim TempPictureBox As PictureBox
        If ConnectFlag Then
            TempPictureBox = Controls.Find("Tra" & NumString & "StatPictureBox", 1)(0)
            If sender.checked = True Then
                SendCommand(":DISP:TRAC" & NumString & ":MODE MINH", False, SendErr)
                If RecordFlag Then
                    If NumString = 1 Then

                        TempPictureBox.Image = My.Resources.tr_AMIN

                    ElseIf NumString = 2 Then

                        TempPictureBox.Image = My.Resources.tr_BMIN

                    ElseIf NumString = 3 Then

                        TempPictureBox.Image = My.Resources.tr_CMIN

                    Else

                        TempPictureBox.Image = My.Resources.tr_DMIN

                    End If

                    ' Code 2 in TraStat marks min hold for this trace's row.
                    TraStat(NumString - 1, 0) = 2
                End If
            End If

        End If
        ' Like the other mode handlers, this calls CheckLimitTrace after every CheckedChanged,
        ' including while offline.
        CheckLimitTrace()

    End Sub

End Class

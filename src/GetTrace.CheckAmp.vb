' Clamps the number typed into a text control to the amplitude range for the unit selected in
' UnitComboBox, and writes the limit back when the value falls outside it. The control arrives as
' a late-bound Object, so Text and Select are resolved at run time. After any rewrite the caret
' moves to the end so typing continues after the new text.
Imports System.Globalization


Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' dBm bounds; the other units use literal limits below.
    ''' </summary>
    Private Const AMP_MAXVALUE As Double = 30
    Private Const AMP_MINVALUE As Double = -120

    Function CheckAmp(ByVal sender As Object)

        ' Parses with the current culture; empty or non-numeric text throws before any check runs.
        Dim amplitudeValue As Double = Double.Parse(sender.Text, NumberStyles.Float)
        ' A unit not listed below leaves the text unchanged.
        Select Case UnitComboBox.Text
            Case "dBm"

                If amplitudeValue > AMP_MAXVALUE Then
                    ' The Double limit is turned into a string on assignment, so "45" becomes
                    ' "30".
                    sender.Text = AMP_MAXVALUE
                    sender.Select(sender.Text.Length, 0)
                ElseIf amplitudeValue < AMP_MINVALUE Then
                    sender.Text = AMP_MINVALUE
                    sender.Select(sender.Text.Length, 0)
                ElseIf sender.Text = "00" Then
                    sender.Text = "0"
                    sender.Select(sender.Text.Length, 0)
                End If

            Case "dBmV"

                ' These are the dBm limits plus 46.99: 30 → 76.99 and -120 → -73.01.
                If amplitudeValue > 76.99 Then
                    sender.Text = 76.99
                    sender.Select(sender.Text.Length, 0)
                ElseIf amplitudeValue < -73.01 Then
                    sender.Text = -73.01
                    sender.Select(sender.Text.Length, 0)
                ElseIf sender.Text = "00" Then
                    sender.Text = "0"
                    sender.Select(sender.Text.Length, 0)
                End If

            Case "dBuV"

                ' The dBm limits shifted by 106.99 dB: 30 → 136.99, -120 → -13.01.
                If amplitudeValue > 136.99 Then
                    sender.Text = 136.99
                    sender.Select(sender.Text.Length, 0)
                ElseIf amplitudeValue < -13.01 Then
                    sender.Text = -13.01
                    sender.Select(sender.Text.Length, 0)
                ElseIf sender.Text = "00" Then
                    sender.Text = "0"
                    sender.Select(sender.Text.Length, 0)
                End If

            Case "Watts"
                If amplitudeValue > 1 Then
                    sender.Text = 1
                    sender.Select(sender.Text.Length, 0)
                ElseIf amplitudeValue < 0.000000000000001 Then
                    sender.Text = "0.000000000000001"
                    sender.Select(sender.Text.Length, 0)
                ElseIf sender.Text = "00" Then
                    sender.Text = "0"
                    sender.Select(sender.Text.Length, 0)
                End If

            Case "Volts"
                If amplitudeValue > 7.07 Then
                    sender.text = 7.07
                    sender.Select(sender.Text.Length, 0)
                ElseIf amplitudeValue < 0.0000002236 Then
                    sender.text = "0.0000002236"
                    sender.Select(sender.Text.Length, 0)
                ElseIf sender.text = "00" Then
                    sender.text = "0"
                    sender.Select(sender.Text.Length, 0)
                End If
        End Select

        ' Callers receive no value; the only effect is the rewritten text.
        Return Nothing
    End Function
End Class

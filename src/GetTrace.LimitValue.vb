Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Text and Select on sender are bound at run time, and a unit name not matched below leaves
    ''' the text unchanged.
    ''' </summary>
    Public Function LimitValueSetting(ByVal sender)

        ' Parse uses the current culture and throws FormatException on partial text such as "" or
        ' "-", before any limit is applied.
        Dim textValue As Double = Double.Parse(sender.text, System.Globalization.NumberStyles.Float)

        Select Case UnitComboBox.Text

            Case "dBm"
                If textValue > AMP_MAXVALUE Then   'dBm: Maximum is 30, Minimun is -120,
                    sender.Text = AMP_MAXVALUE
                    ' Setting Text puts the caret at the start, so it is moved back to the end to
                    ' let typing continue.
                    sender.Select(sender.Text.Length, 0)    ' if we want the setting action could be execu'ted for once, this line is necessary
                ElseIf textValue < AMP_MINVALUE Then
                    sender.Text = AMP_MINVALUE
                    sender.Select(sender.Text.Length, 0)
                ElseIf sender.Text = "00" Then  ' deal with the '0/00' problem
                    ' Only the exact text "00" is collapsed, and only when 0 is inside the range.
                    sender.Text = "0"
                    sender.Select(sender.Text.Length, 0)
                End If

            Case "dBmV"
                ' These are the dBm limits plus 46.99: 30 + 46.99 = 76.99 and -120 + 46.99 =
                ' -73.01.
                If textValue > 76.99 Then    'dBmV: maximum is 76.99, minimun is -73.01
                    sender.Text = 76.99
                    sender.Select(sender.Text.Length, 0)
                ElseIf textValue < -73.01 Then
                    sender.Text = -73.01
                    sender.Select(sender.Text.Length, 0)
                ElseIf sender.Text = "00" Then  ' deal with the '0/00' problem
                    sender.Text = "0"
                    sender.Select(sender.Text.Length, 0)
                End If

            Case "dBuV"
                If textValue > 136.99 Then    'dBuV: maximum is 136.99, minimun is -13.01
                    sender.Text = 136.99
                    sender.Select(sender.Text.Length, 0)
                ElseIf textValue < -13.01 Then
                    sender.Text = -13.01
                    sender.Select(sender.Text.Length, 0)
                ElseIf sender.Text = "00" Then  ' deal with the '0/00' problem
                    sender.Text = "0"
                    sender.Select(sender.Text.Length, 0)
                End If

            Case "Watts"
                ' 30 dBm is 1 W and -120 dBm is 1e-15 W. A zero entry is below the minimum, so it
                ' is raised to 1e-15 and the "00" branch never runs here.
                If textValue > 1 Then    'Watts: maximum is 1, minimun is 1e-15
                    sender.Text = 1
                    sender.Select(sender.Text.Length, 0)
                ElseIf textValue < 1.0E-15 Then
                    sender.Text = 1.0E-15
                    sender.Select(sender.Text.Length, 0)
                ElseIf sender.Text = "00" Then  ' deal with the '0/00' problem
                    sender.Text = "0"
                    sender.Select(sender.Text.Length, 0)
                End If

            Case "Volts"
                If textValue > 7.07 Then    'Volts: maximum is 7.07, minimun is 0.0000002236
                    sender.Text = 7.07
                    sender.Select(sender.Text.Length, 0)
                ElseIf textValue < 0.0000002236 Then
                    ' Zero is below 2.236E-07 (-120 dBm), so a zero entry is raised to this minimum.
                    sender.Text = "0.0000002236"
                    sender.Select(sender.Text.Length, 0)
                ElseIf sender.Text = "00" Then  ' deal with the '0/00' problem
                    sender.Text = "0"
                    sender.Select(sender.Text.Length, 0)
                End If

        End Select
    End Function


End Class

' Clamps an amplitude typed into a text control to limits chosen by the unit shown in
' UnitComboBox, rewriting the text when it falls outside them. CheckAmp parses the control's text,
' picks the limit pair by unit, and after any rewrite puts the caret at the end so typing
' continues after the new value. An in-range entry of exactly "00" is reduced to "0".
Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    Private Const AMP_MAXVALUE As Double = 30
    Private Const AMP_MINVALUE As Double = -120

    Public Function CheckAmp(ByVal sender)
        ' An empty or non-numeric entry, such as a lone "-", makes Double.Parse raise a
        ' FormatException here.
        Dim amplitude As Double = Double.Parse(sender.Text, Globalization.NumberStyles.Float)
        With UnitComboBox
            ' The unit must match exactly, including case. Any other unit text leaves the entry
            ' unchanged.
            Select Case .Text
                Case "dBm"
                    ' For example, "45" in dBm parses to 45, which is above 30, so the text
                    ' becomes "30".
                    If amplitude > AMP_MAXVALUE Then
                        sender.Text = AMP_MAXVALUE
                        sender.Select(sender.Text.Length, 0)
                    ElseIf amplitude < AMP_MINVALUE Then
                        sender.Text = AMP_MINVALUE
                        sender.Select(sender.Text.Length, 0)
                    ElseIf sender.Text = "00" Then
                        sender.Text = "0"
                        sender.Select(sender.Text.Length, 0)
                    End If
                Case "dBmV"
                    If amplitude > 76.99 Then
                        sender.Text = 76.99
                        sender.Select(sender.Text.Length, 0)
                    ElseIf amplitude < -73.01 Then
                        sender.Text = -73.01
                        sender.Select(sender.Text.Length, 0)
                    ElseIf sender.Text = "00" Then
                        sender.Text = "0"
                        sender.Select(sender.Text.Length, 0)
                    End If
                Case "dBuV"
                    If amplitude > 136.99 Then
                        sender.Text = 136.99
                        sender.Select(sender.Text.Length, 0)
                    ElseIf amplitude < -13.01 Then
                        sender.Text = -13.01
                        sender.Select(sender.Text.Length, 0)
                    ElseIf sender.Text = "00" Then
                        sender.Text = "0"
                        sender.Select(sender.Text.Length, 0)
                    End If
                Case "Watts"
                    If amplitude > 1 Then
                        sender.Text = 1
                        sender.Select(sender.Text.Length, 0)
                    ElseIf amplitude < 0.000000000000001 Then
                        ' The limit is written as a string because converting this Double to text
                        ' would give the exponent form "1E-15".
                        sender.Text = "0.000000000000001"
                        sender.Select(sender.Text.Length, 0)
                    ElseIf sender.Text = "00" Then
                        sender.Text = "0"
                        sender.Select(sender.Text.Length, 0)
                    End If
                Case "Volts"
                    If amplitude > 7.07 Then
                        sender.Text = 7.07
                        sender.Select(sender.Text.Length, 0)
                    ElseIf amplitude < 0.0000002236 Then
                        sender.Text = "0.0000002236"
                        sender.Select(sender.Text.Length, 0)
                    ElseIf sender.Text = "00" Then
                        sender.Text = "0"
                        sender.Select(sender.Text.Length, 0)
                    End If
            End Select
        End With

        ' The result is always Nothing. Only the changes made to sender matter.
        Return Nothing

    End Function

End Class

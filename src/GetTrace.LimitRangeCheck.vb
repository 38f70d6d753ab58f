' Clamps the number typed into a text control to a range chosen by the unit shown in UnitComboBox.
' Out-of-range values are replaced by the nearest bound, an in-range "00" collapses to "0", and
' after any rewrite the caret is moved to the end of the text.
Imports System.Globalization

Partial Public Class GetTrace
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' sender is late-bound, so it must expose Text and Select(start, length), as a TextBox does.
    ''' The result is always Nothing; the only effect is on sender.
    ''' </summary>
    Function LimitValueSetting(ByVal sender As Object)

        ' Parsing uses the current culture and allows a sign, a decimal point and an exponent, so
        ' "1e-3" parses to 0.001. Empty text or a lone "-" makes Double.Parse throw.
        Dim in_number As Double = Double.Parse(sender.text, Globalization.NumberStyles.Float)


        ' A unit text that matches no case leaves sender unchanged.
        Select Case UnitComboBox.Text

            Case "dBm"

                If in_number > AMP_MAXVALUE Then
                    sender.Text = AMP_MAXVALUE
                    ' Select with length 0 leaves the caret after the last character, so typing
                    ' continues at the end.
                    sender.Select(sender.Text.Length, 0)

                Else
                    If in_number < AMP_MINVALUE Then
                        sender.Text = AMP_MINVALUE
                        sender.Select(sender.Text.Length, 0)
                    Else
                        ' This is reached only when the value is in range; for example, "00"
                        ' parses to 0 and becomes "0".
                        If sender.Text = "00" Then
                            sender.Text = "0"
                            sender.Select(sender.Text.Length, 0)
                        End If
                    End If

                End If

            Case "dBmV"

                If in_number > 76.99 Then
                    sender.Text = 76.99
                    sender.Select(sender.Text.Length, 0)

                Else
                    If in_number < -73.01 Then
                        sender.Text = -73.01
                        sender.Select(sender.Text.Length, 0)
                    Else
                        If sender.Text = "00" Then
                            sender.Text = "0"
                            sender.Select(sender.Text.Length, 0)
                        End If
                    End If

                End If

            Case "dBuV"


                If in_number > 136.99 Then
                    sender.Text = 136.99
                    sender.Select(sender.Text.Length, 0)

                Else
                    If in_number < -13.01 Then
                        sender.Text = -13.01
                        sender.Select(sender.Text.Length, 0)
                    Else
                        If sender.Text = "00" Then
                            sender.Text = "0"
                            sender.Select(sender.Text.Length, 0)
                        End If
                    End If

                End If

            Case "Watts"


                If in_number > 1 Then
                    sender.Text = 1
                    sender.Select(sender.Text.Length, 0)

                Else
                    ' The lower bound is above zero, so typing "0" or any negative value is
                    ' replaced by the bound.
                    If in_number < 0.000000000000001 Then
                        sender.Text = 0.000000000000001
                        sender.Select(sender.Text.Length, 0)
                    Else
                        If sender.Text = "00" Then
                            sender.Text = "0"
                            sender.Select(sender.Text.Length, 0)
                        End If
                    End If

                End If

            Case "Volts"


                If in_number > 7.07 Then
                    sender.Text = 7.07
                    sender.Select(sender.Text.Length, 0)

                Else
                    ' As with Watts, the lower bound is positive, so a typed "0" is raised to it.
                    If in_number < 0.0000002236 Then
                        sender.Text = 0.0000002236
                        sender.Select(sender.Text.Length, 0)
                    Else
                        If sender.Text = "00" Then
                            sender.Text = "0"
                            sender.Select(sender.Text.Length, 0)
                        End If
                    End If

                End If
        End Select
        Return Nothing
    End Function


End Class

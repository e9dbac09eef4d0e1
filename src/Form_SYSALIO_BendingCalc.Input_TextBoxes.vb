' Restricts each numeric input field of the bending calculator form to unsigned decimal numbers
' and rewrites the field into a canonical form when focus leaves it. Every field has two handlers.
' KeyPress filters keystrokes one by one. Leave cleans up what was typed, then mostly calls
' Check_InpValues so the check always sees normalized text with "." as the decimal point.
' Timer1_Tick makes Button_Select_SFP blink, using the form field iTwinkleButtonCounter as its
' step count.
Option Explicit On
Imports System.Windows.Forms
Imports System.Windows.Forms.TextBox
Imports System.Threading
Imports System.Drawing

Partial Public Class Form_SYSALIO_BendingCalc
    Inherits System.Windows.Forms.Form

#Region "'''''''''''''''''''''''''''   Textboxes   '''''''''''''''''''''''''''"

    '+++++++++++ Flachendicht I +++++++++++

    Private Sub TextBox_I_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_I.KeyPress
        ' The control is referenced directly rather than through sender. Leaving e.Handled False
        ' lets a key through unchanged, and setting it True swallows the key.
        Dim tbInput As System.Windows.Forms.TextBox = TextBox_I
        Select Case Asc(e.KeyChar)
            ' Comma and period both become a "." inserted at the caret, replacing any selection.
            ' The typed key itself is suppressed, so a comma never reaches the field.
            Case 44, 46 ' =, und .
                Dim str As String
                str = tbInput.Text
                ' At most one decimal point per field, so a second point or comma is swallowed.
                If str.IndexOf(".") > -1 Then
                    e.Handled = True ' Bereits vorhanden
                Else
                    ' On an empty field "0." is appended instead, with the caret at the end, so
                    ' the text never starts with a bare point.
                    If str.Length = 0 Then
                        tbInput.AppendText("0" & ".")
                        e.Handled = True
                    Else
                        tbInput.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48 ' und 0
                Dim str As String
                str = tbInput.Text
                ' The condition holds only when the text is exactly "0", so a second leading zero
                ' is refused while "10" still accepts another 0. A digit 1–9 typed after "0" does
                ' get through, e.g. "07"; the Leave handler later turns that into "7".
                If str.IndexOf("0") = 0 And str.Length() = 1 Then
                    e.Handled = True
                End If
            ' Digits 1–9 and Backspace are accepted as typed.
            Case 49 To 57 'zwischen 1 und 9
            Case 8 ' = Backspace
            ' Letters, space, minus and every other key are swallowed, so negative values cannot
            ' be typed.
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the field. It rewrites the text, then calls Check_InpValues, so the
    ''' check only ever reads the cleaned value.
    ''' </summary>
    Private Sub TextBox_I_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_I.Leave
        With TextBox_I
            ' Val always treats "." as the decimal separator and stops at the first character it
            ' cannot read. Any comma is therefore mapped to "." first. Empty text, a lone ".", or
            ' any zero value such as "0.000" all become "0".
            If Len(.Text) = 0 Or Val(Replace$(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            ' Val returns a Double that is converted to Decimal and printed back out. This removes
            ' leading and trailing zeros: "007.50" becomes 7.5, which becomes "7.5".
            ' Decimal.ToString follows the current culture, so a "," it may produce is swapped
            ' back to ".".
            Dim myDecimal As Decimal
            myDecimal = Val(Replace$(.Text, ",", "."))
            .Text = Replace$(myDecimal.ToString, ",", ".")

            ' Called only after the text has been rewritten, so the check reads the final value.
            Call Check_InpValues()

        End With
    End Sub

    '+++++++++++ Flachendicht W +++++++++++

    Private Sub TextBox_W_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_W.KeyPress
        ' Same filtering as the TextBox_I handler, applied to TextBox_W.
        Dim tbInput As System.Windows.Forms.TextBox = TextBox_W
        Select Case Asc(e.KeyChar)
            Case 44, 46 ' =, und .
                Dim str As String
                str = tbInput.Text
                ' Typing "," into "3.2" is swallowed, and the text stays "3.2".
                If str.IndexOf(".") > -1 Then
                    e.Handled = True ' Bereits vorhanden
                Else
                    If str.Length = 0 Then
                        tbInput.AppendText("0" & ".")
                        e.Handled = True
                    Else
                        ' With "12" and the caret between the digits, a comma or point gives
                        ' "1.2".
                        tbInput.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48 ' und 0
                Dim str As String
                str = tbInput.Text
                If str.IndexOf("0") = 0 And str.Length() = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57 'zwischen 1 und 9
            Case 8 ' = Backspace
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same cleanup as TextBox_I_Leave. For example, "4." becomes "4", and "0.0" becomes "0".
    ''' </summary>
    Private Sub TextBox_W_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_W.Leave
        With TextBox_W
            If Len(.Text) = 0 Or Val(Replace$(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Dim myDecimal As Decimal
            myDecimal = Val(Replace$(.Text, ",", "."))
            .Text = Replace$(myDecimal.ToString, ",", ".")

            ' The check runs after TextBox_W has been normalized.
            Call Check_InpValues()


        End With

    End Sub
    '+++++++++++ Flachenlast kgm +++++++++++

    Private Sub TextBox_kgm_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_kgm.KeyPress
        ' Keystroke filter for TextBox_kgm, with the same rules as the other fields.
        Dim tbInput As System.Windows.Forms.TextBox = TextBox_kgm
        Select Case Asc(e.KeyChar)
            Case 44, 46 ' =, und .
                Dim str As String
                str = tbInput.Text
                ' Only one separator is allowed, whichever key produced it.
                If str.IndexOf(".") > -1 Then
                    e.Handled = True ' Bereits vorhanden
                Else
                    If str.Length = 0 Then
                        tbInput.AppendText("0" & ".")
                        e.Handled = True
                    Else
                        tbInput.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48 ' und 0
                Dim str As String
                str = tbInput.Text
                If str.IndexOf("0") = 0 And str.Length() = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57 'zwischen 1 und 9
            Case 8 ' = Backspace
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' The comma replacement also covers text that arrives with a comma, e.g. ",5". It does not
    ''' start with "." and does not end with ".", so it reaches the Decimal step as Val(".5") = 0.5
    ''' and is written as "0.5".
    ''' </summary>
    Private Sub TextBox_kgm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_kgm.Leave
        With TextBox_kgm
            If Len(.Text) = 0 Or Val(Replace$(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Dim myDecimal As Decimal
            myDecimal = Val(Replace$(.Text, ",", "."))
            .Text = Replace$(myDecimal.ToString, ",", ".")

            ' The check is repeated after every change to this field.
            Call Check_InpValues()

        End With
    End Sub

    '+++++++++++ E-Modul +++++++++++

    Private Sub TextBox_EModul_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_EModul.KeyPress
        ' Keystroke filter for TextBox_EModul. There are no thousands separators, so large values
        ' must be typed as plain digits.
        Dim tbInput As System.Windows.Forms.TextBox = TextBox_EModul
        Select Case Asc(e.KeyChar)
            Case 44, 46 ' =, und .
                Dim str As String
                str = tbInput.Text
                If str.IndexOf(".") > -1 Then
                    e.Handled = True ' Bereits vorhanden
                Else
                    If str.Length = 0 Then
                        tbInput.AppendText("0" & ".")
                        e.Handled = True
                    Else
                        tbInput.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48 ' und 0
                Dim str As String
                str = tbInput.Text
                If str.IndexOf("0") = 0 And str.Length() = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57 'zwischen 1 und 9
            Case 8 ' = Backspace
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' A large value such as "210000" comes back unchanged, because Decimal.ToString adds no group
    ''' separators.
    ''' </summary>
    Private Sub TextBox_EModul_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_EModul.Leave
        With TextBox_EModul
            If Len(.Text) = 0 Or Val(Replace$(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            ' Writing the value back through Decimal also drops trailing zeros, e.g. "70.0"
            ' becomes "70".
            Dim myDecimal As Decimal
            myDecimal = Val(Replace$(.Text, ",", "."))
            .Text = Replace$(myDecimal.ToString, ",", ".")

            Call Check_InpValues()

        End With
    End Sub

    '+++++++++++ SigmaBzul +++++++++++

    Private Sub TextBox_SigmaBzul_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_SigmaBzul.KeyPress
        ' Keystroke filter for TextBox_SigmaBzul, the same as the other fields.
        Dim tbInput As System.Windows.Forms.TextBox = TextBox_SigmaBzul
        Select Case Asc(e.KeyChar)
            Case 44, 46 ' =, und .
                Dim str As String
                str = tbInput.Text
                If str.IndexOf(".") > -1 Then
                    e.Handled = True ' Bereits vorhanden
                Else
                    If str.Length = 0 Then
                        tbInput.AppendText("0" & ".")
                        e.Handled = True
                    Else
                        tbInput.SelectedText = "."
                        ' The point replaces any selected text, so selecting "34" in "1345" and
                        ' typing "," gives "1.5".
                        e.Handled = True
                    End If
                End If
            Case 48 ' und 0
                Dim str As String
                str = tbInput.Text
                If str.IndexOf("0") = 0 And str.Length() = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57 'zwischen 1 und 9
            Case 8 ' = Backspace
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same cleanup for TextBox_SigmaBzul, followed by the shared check.
    ''' </summary>
    Private Sub TextBox_SigmaBzul_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_SigmaBzul.Leave
        With TextBox_SigmaBzul
            If Len(.Text) = 0 Or Val(Replace$(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Dim myDecimal As Decimal
            myDecimal = Val(Replace$(.Text, ",", "."))
            .Text = Replace$(myDecimal.ToString, ",", ".")

            Call Check_InpValues()

        End With
    End Sub

    '+++++++++++ q +++++++++++

    Private Sub TextBox_q_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_q.KeyPress
        ' Keystroke filter for TextBox_q, the same as the other fields.
        Dim tbInput As System.Windows.Forms.TextBox = TextBox_q
        Select Case Asc(e.KeyChar)
            Case 44, 46 ' =, und .
                Dim str As String
                str = tbInput.Text
                If str.IndexOf(".") > -1 Then
                    e.Handled = True ' Bereits vorhanden
                Else
                    If str.Length = 0 Then
                        tbInput.AppendText("0" & ".")
                        e.Handled = True
                    Else
                        tbInput.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48 ' und 0
                Dim str As String
                str = tbInput.Text
                ' Here too, only a field holding exactly "0" refuses another 0.
                If str.IndexOf("0") = 0 And str.Length() = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57 'zwischen 1 und 9
            Case 8 ' = Backspace
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same cleanup for TextBox_q. For example, ".25" becomes "0.25" before Check_InpValues runs.
    ''' </summary>
    Private Sub TextBox_q_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_q.Leave
        With TextBox_q
            If Len(.Text) = 0 Or Val(Replace$(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Dim myDecimal As Decimal
            myDecimal = Val(Replace$(.Text, ",", "."))
            .Text = Replace$(myDecimal.ToString, ",", ".")

            Call Check_InpValues()

        End With

    End Sub

    '+++++++++++ XPos +++++++++++

    Private Sub TextBox_XPos_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_XPos.KeyPress
        ' Keystroke filter for TextBox_XPos. Minus is swallowed, so the position cannot be typed
        ' as negative.
        Dim tbInput As System.Windows.Forms.TextBox = TextBox_XPos
        Select Case Asc(e.KeyChar)
            Case 44, 46 ' =, und .
                Dim str As String
                str = tbInput.Text
                If str.IndexOf(".") > -1 Then
                    e.Handled = True ' Bereits vorhanden
                Else
                    If str.Length = 0 Then
                        tbInput.AppendText("0" & ".")
                        e.Handled = True
                    Else
                        tbInput.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48 ' und 0
                Dim str As String
                str = tbInput.Text
                If str.IndexOf("0") = 0 And str.Length() = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57 'zwischen 1 und 9
            Case 8 ' = Backspace
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Same cleanup for TextBox_XPos, followed by the shared check.
    ''' </summary>
    Private Sub TextBox_XPos_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_XPos.Leave
        With TextBox_XPos
            If Len(.Text) = 0 Or Val(Replace$(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Dim myDecimal As Decimal
            myDecimal = Val(Replace$(.Text, ",", "."))
            ' Canonical text such as "1.5" is written back even when nothing changed, which keeps
            ' the format the same across all fields.
            .Text = Replace$(myDecimal.ToString, ",", ".")

            Call Check_InpValues()

        End With
    End Sub

    '+++++++++++ Dzul +++++++++++

    Private Sub TextBox_Dzul_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dzul.KeyPress
        ' Keystroke filter for TextBox_Dzul, the same as the other fields.
        Dim tbInput As System.Windows.Forms.TextBox = TextBox_Dzul
        Select Case Asc(e.KeyChar)
            Case 44, 46 ' =, und .
                Dim str As String
                str = tbInput.Text
                If str.IndexOf(".") > -1 Then
                    e.Handled = True ' Bereits vorhanden
                Else
                    If str.Length = 0 Then
                        tbInput.AppendText("0" & ".")
                        e.Handled = True
                    Else
                        tbInput.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48 ' und 0
                Dim str As String
                str = tbInput.Text
                If str.IndexOf("0") = 0 And str.Length() = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57 'zwischen 1 und 9
            Case 8 ' = Backspace
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Normalizes TextBox_Dzul like the other fields but does not call Check_InpValues, so leaving
    ''' this field triggers no check.
    ''' </summary>
    Private Sub TextBox_Dzul_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dzul.Leave
        With TextBox_Dzul
            If Len(.Text) = 0 Or Val(Replace$(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            ' The same Decimal round trip applies here, so "0.50" becomes "0.5".
            Dim myDecimal As Decimal
            myDecimal = Val(Replace$(.Text, ",", "."))
            .Text = Replace$(myDecimal.ToString, ",", ".")

        End With
    End Sub

#End Region 'Textboxes

    ''' <summary>
    ''' Each call is one blink step. The color toggles between white and Button_BG_Color, and the
    ''' counter rises each time the color returns from white. Starting from the background color,
    ''' ticks 1–8 produce four white flashes. Tick 9 sees a count of 4, restores the color, stops
    ''' the timer and resets the counter to 0, ready for the next Start.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The interval is set from inside the handler, so only the first tick uses whatever
        ' interval the timer was started with. Every later step is 150 ms apart.
        Timer1.Interval = 150
        ' Stopping here and resetting the counter to 0 ensures the next run again gives exactly
        ' four flashes.
        If iTwinkleButtonCounter = 4 Then
            Button_Select_SFP.BackColor = Button_BG_Color
            Timer1.Stop()
            iTwinkleButtonCounter = 0
        Else
            ' Only the step from white back to the background color counts, so the counter tracks
            ' completed flashes.
            If Button_Select_SFP.BackColor = Color.White Then
                Button_Select_SFP.BackColor = Button_BG_Color
                iTwinkleButtonCounter = iTwinkleButtonCounter + 1
            Else
                Button_Select_SFP.BackColor = Color.White
            End If
        End If

    End Sub


End Class

' Filters and tidies numeric input for the dimension text boxes 7 to 19 of the data wizard form.
' Each field n can pair a KeyPress handler, which lets through only digits, backspace and one
' decimal point, with a Leave handler that rewrites the text as a point-separated decimal when
' focus moves away. Field 7 has only a Leave handler and field 19 only a KeyPress handler. Both
' handlers of field n act only while iDW_Dim_Typ(n) is not 2; with 2 they do nothing. Apart from
' that array and the text box itself the handlers share no state, so the order in which they run
' doesn't matter.
Partial Class frm_sysalio_datawizard_dim
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Normalises TextBox_Dim7 when it loses focus, in two passes: a string pass that fixes empty,
    ''' zero, leading-point and trailing-point text, then a numeric round trip through Decimal that
    ''' strips leading zeros and trailing fractional zeros. Example: "007.50" becomes 7.5 and is
    ''' written back as "7.5".
    ''' </summary>
    Private Sub TextBox_Dim7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim7.Leave
        'Formatierung Textbox

        If iDW_Dim_Typ(7) <> 2 Then

            With TextBox_Dim7

                ' The comma is swapped for a point because Val reads only a point as the decimal
                ' separator and stops at the first character it can't parse. So "abc", "0.000" and
                ' "" all give 0 and collapse to "0". Or evaluates both sides, and Val of an empty
                ' string is 0, so both tests agree for empty text.
                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                ElseIf Mid(.Text, 1, 1) = "." Then
                    ' Text that starts with the point, such as ".25", gets a leading zero so it
                    ' reads "0.25".
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    ' Mid is 1-based, so Mid(.Text, Len(.Text), 1) is the last character, and
                    ' "12." loses its dangling point to become "12". A lone "." never reaches this
                    ' branch, because Val(".") is 0 and the first branch has already turned it
                    ' into "0".
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If

                ' Val returns a Double that is then converted to Decimal. A magnitude beyond the
                ' range of Decimal raises OverflowException, which is swallowed, so the text from
                ' the string pass stays in the box.
                Try
                    Dim dValue As Decimal = Val(Replace(.Text, ",", "."))
                    ' Decimal.ToString follows the current culture, which may write a comma as the
                    ' separator. The Replace turns "2,5" back into "2.5", so the field always
                    ' shows a point.
                    .Text = Replace(dValue.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Filters keystrokes for TextBox_Dim8 by character code. Setting e.Handled to True drops the
    ''' key, so only the codes accepted below reach the text box.
    ''' </summary>
    Private Sub TextBox_Dim8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim8.KeyPress
        'Only numbers with decimal sign
        'Punkt automatisch einfügen

        If iDW_Dim_Typ(8) <> 2 Then

            With TextBox_Dim8
                ' 44 and 46 are comma and point, 48 to 57 are the digits 0 to 9, and 8 is
                ' backspace.
                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim str As String = .Text
                        ' A separator is dropped if the text already holds a point anywhere, so at
                        ' most one point can be typed. A comma never enters the text, because both
                        ' branches below insert a point and suppress the original key.
                        If str.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If str.Length = 0 Then
                            ' In an empty box the separator becomes "0.", so the value never
                            ' starts with a bare point. The typed key itself is then suppressed so
                            ' that no second character is added.
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            ' SelectedText puts the point at the caret, replacing any selected
                            ' text, so a point typed mid-number lands where it was typed.
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        Dim str2 As String = .Text
                        ' A zero is refused only when the whole text is exactly "0", which stops
                        ' "00". Zeros after other digits or after the point, as in "10" or "0.05",
                        ' still pass, and the caret position isn't consulted.
                        If str2.IndexOf("0") = 0 And str2.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case 49 To 57
                        'all fine - do nothing
                    Case 8
                        'erlaubt - noop
                    Case Else
                        ' Every other character, including minus signs, spaces and letters, is
                        ' swallowed.
                        e.Handled = True
                End Select
            End With

        End If
    End Sub

    ''' <summary>
    ''' Applies the same two-pass normalisation as field 7 to TextBox_Dim8, governed by
    ''' iDW_Dim_Typ(8).
    ''' </summary>
    Private Sub TextBox_Dim8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim8.Leave
        'Formatierung Textbox

        If iDW_Dim_Typ(8) <> 2 Then

            With TextBox_Dim8

                ' Example: "0,0" becomes "0.0", Val gives 0, and the field is reset to "0".
                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                ElseIf Mid(.Text, 1, 1) = "." Then
                    ' Example: ".5" becomes "0.5", and the Decimal round trip below leaves it
                    ' unchanged.
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        ' Example: "4." is cut to "4" by dropping its final character.
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If

                ' After the string pass, the Decimal conversion tidies values such as "0100.10"
                ' into "100.1".
                Try
                    Dim dValue As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dValue.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim9, following the same rules as field 8 and active only while
    ''' iDW_Dim_Typ(9) is not 2.
    ''' </summary>
    Private Sub TextBox_Dim9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim9.KeyPress
        'Only numbers with decimal sign
        'Punkt automatisch einfügen

        If iDW_Dim_Typ(9) <> 2 Then

            With TextBox_Dim9
                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim str As String = .Text
                        ' IndexOf returns -1 when there is no point, so any other result means the
                        ' field already has its one decimal point.
                        If str.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If str.Length = 0 Then
                            ' The box is empty here, so AppendText leaves exactly "0." in it.
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            ' Inserting "." directly, rather than letting the key through, is what
                            ' turns a typed comma into a point.
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        Dim str2 As String = .Text
                        ' Example: with "0" in the box a further 0 is dropped, while with "0." or
                        ' "" it is accepted. A zero typed in front of other digits, giving "05",
                        ' is not blocked here; the Leave handler turns it into "5".
                        If str2.IndexOf("0") = 0 And str2.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case 49 To 57
                        'all fine - do nothing
                    Case 8
                        'erlaubt - noop
                    Case Else
                        ' Rejected keys never appear in the box.
                        e.Handled = True
                End Select
            End With

        End If
    End Sub

    ''' <summary>
    ''' Leave normalisation for TextBox_Dim9, skipped when iDW_Dim_Typ(9) is 2.
    ''' </summary>
    Private Sub TextBox_Dim9_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim9.Leave
        'Formatierung Textbox

        If iDW_Dim_Typ(9) <> 2 Then

            With TextBox_Dim9

                ' Empty text and any text Val reads as zero, such as "0." or "-0", end up as "0".
                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                ElseIf Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        ' Mid(.Text, 1, Len(.Text) - 1) keeps every character but the last.
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If

                Try
                    ' Example: "3.140" gives Decimal 3.14 and is shown as "3.14".
                    Dim dValue As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dValue.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim10, following the same rules as fields 8 and 9.
    ''' </summary>
    Private Sub TextBox_Dim10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim10.KeyPress
        'Only numbers with decimal sign
        'Punkt automatisch einfügen

        If iDW_Dim_Typ(10) <> 2 Then

            With TextBox_Dim10
                Select Case Asc(e.KeyChar)
                    ' Comma and point take the same branch, and either one ends up as a point in
                    ' the text.
                    Case 44, 46
                        Dim str As String = .Text
                        If str.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        ' With empty text, "0." is written and the key is swallowed; the user then
                        ' continues with the fraction.
                        If str.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        Dim str2 As String = .Text
                        ' VB's And evaluates both sides, but neither test has side effects.
                        ' Together they hold only when the text equals "0".
                        If str2.IndexOf("0") = 0 And str2.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    ' Digits 1 to 9 are always accepted, wherever the caret is and whatever the
                    ' text holds.
                    Case 49 To 57
                        'all fine - do nothing
                    Case 8
                        'erlaubt - noop
                    Case Else
                        ' Handled = True drops the character before the text box sees it.
                        e.Handled = True
                End Select
            End With

        End If
    End Sub

    ''' <summary>
    ''' Leave normalisation for TextBox_Dim10, governed by iDW_Dim_Typ(10).
    ''' </summary>
    Private Sub TextBox_Dim10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim10.Leave
        'Formatierung Textbox

        If iDW_Dim_Typ(10) <> 2 Then

            With TextBox_Dim10

                ' Example: "0,000" becomes "0.000", Val gives 0, and the result is "0".
                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                ElseIf Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        ' Trailing point: "25." becomes "25".
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If

                Try
                    ' If the Decimal conversion overflows, the Catch leaves the text from the
                    ' string pass in place.
                    Dim dValue As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dValue.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim11, active while iDW_Dim_Typ(11) is not 2.
    ''' </summary>
    Private Sub TextBox_Dim11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim11.KeyPress
        'Only numbers with decimal sign
        'Punkt automatisch einfügen

        If iDW_Dim_Typ(11) <> 2 Then

            With TextBox_Dim11
                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim str As String = .Text
                        ' Once a point exists, every further comma or point is ignored, so "1.2.3"
                        ' cannot be typed.
                        If str.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If str.Length = 0 Then
                            ' Only the empty case prepends a zero. With text present the point
                            ' goes in at the caret, so typing a point before "5" yields ".5",
                            ' which the Leave handler later turns into "0.5".
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        Dim str2 As String = .Text
                        ' A second leading zero is refused only while the text is the single
                        ' character "0".
                        If str2.IndexOf("0") = 0 And str2.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case 49 To 57
                        'all fine - do nothing
                    Case 8
                        'erlaubt - noop
                    Case Else
                        ' Backspace is the only control code let through; Enter (13), for example,
                        ' is swallowed here.
                        e.Handled = True
                End Select
            End With

        End If
    End Sub

    ''' <summary>
    ''' Leave normalisation for TextBox_Dim11, governed by iDW_Dim_Typ(11).
    ''' </summary>
    Private Sub TextBox_Dim11_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim11.Leave
        'Formatierung Textbox

        If iDW_Dim_Typ(11) <> 2 Then

            With TextBox_Dim11

                ' Replacing the comma makes Val read "1,5" as 1.5; otherwise Val would stop at the
                ' comma and return 1.
                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                ElseIf Mid(.Text, 1, 1) = "." Then
                    ' Adds the leading zero to text that starts with the point.
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If

                Try
                    ' Val goes through Double, which holds only about 15 significant digits, so
                    ' longer inputs are rounded before the Decimal conversion.
                    Dim dValue As Decimal = Val(Replace(.Text, ",", "."))
                    ' Turns a culture-dependent comma separator back into a point.
                    .Text = Replace(dValue.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim12, active while iDW_Dim_Typ(12) is not 2.
    ''' </summary>
    Private Sub TextBox_Dim12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim12.KeyPress
        'Only numbers with decimal sign
        'Punkt automatisch einfügen

        If iDW_Dim_Typ(12) <> 2 Then

            With TextBox_Dim12
                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim str As String = .Text
                        ' Example: with "7.5" in the box, a comma key is dropped.
                        If str.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If str.Length = 0 Then
                            ' Example: in an empty box, a comma key produces "0.".
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            ' Example: with "12" and the caret at the end, a point key produces
                            ' "12.".
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        Dim str2 As String = .Text
                        ' Example: with "0", a further 0 is dropped; with "0.", a 0 gives "0.0".
                        If str2.IndexOf("0") = 0 And str2.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case 49 To 57
                        'all fine - do nothing
                    Case 8
                        'erlaubt - noop
                    Case Else
                        ' Any code outside the cases listed above is dropped.
                        e.Handled = True
                End Select
            End With

        End If
    End Sub

    ''' <summary>
    ''' Leave normalisation for TextBox_Dim12, governed by iDW_Dim_Typ(12).
    ''' </summary>
    Private Sub TextBox_Dim12_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim12.Leave
        'Formatierung Textbox

        If iDW_Dim_Typ(12) <> 2 Then

            With TextBox_Dim12

                ' Val reads only leading numeric text, so "12abc" keeps 12 and is not reset; only
                ' text that yields exactly 0 becomes "0".
                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                ElseIf Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        ' Drops the dangling point left by input such as "8.".
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If

                Try
                    ' The round trip through Decimal removes the trailing zeros of "8.00", giving
                    ' "8".
                    Dim dValue As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dValue.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim13, active while iDW_Dim_Typ(13) is not 2.
    ''' </summary>
    Private Sub TextBox_Dim13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim13.KeyPress
        'Only numbers with decimal sign
        'Punkt automatisch einfügen

        If iDW_Dim_Typ(13) <> 2 Then

            With TextBox_Dim13
                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim str As String = .Text
                        ' The point check covers the whole text, not just the part before the
                        ' caret.
                        If str.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If str.Length = 0 Then
                            ' Produces "0." in an empty box.
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        Dim str2 As String = .Text
                        ' Blocks "00" and nothing else among the zero keys.
                        If str2.IndexOf("0") = 0 And str2.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case 49 To 57
                        'all fine - do nothing
                    Case 8
                        'erlaubt - noop
                    Case Else
                        e.Handled = True
                End Select
            End With

        End If
    End Sub

    ''' <summary>
    ''' Leave normalisation for TextBox_Dim13, governed by iDW_Dim_Typ(13).
    ''' </summary>
    Private Sub TextBox_Dim13_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim13.Leave
        'Formatierung Textbox

        If iDW_Dim_Typ(13) <> 2 Then

            With TextBox_Dim13

                ' Example: "0.0" is read as 0 and reset to "0".
                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                ElseIf Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If

                Try
                    ' Example: "0012" becomes Decimal 12 and is shown as "12".
                    Dim dValue As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dValue.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim14, active while iDW_Dim_Typ(14) is not 2.
    ''' </summary>
    Private Sub TextBox_Dim14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim14.KeyPress
        'Only numbers with decimal sign
        'Punkt automatisch einfügen

        If iDW_Dim_Typ(14) <> 2 Then

            With TextBox_Dim14
                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim str As String = .Text
                        If str.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If str.Length = 0 Then
                            ' Prefixes "0" so the text never begins with a point.
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        Dim str2 As String = .Text
                        If str2.IndexOf("0") = 0 And str2.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case 49 To 57
                        'all fine - do nothing
                    Case 8
                        'erlaubt - noop
                    Case Else
                        ' Letters, signs and whitespace are suppressed.
                        e.Handled = True
                End Select
            End With

        End If
    End Sub

    ''' <summary>
    ''' Leave normalisation for TextBox_Dim14, governed by iDW_Dim_Typ(14).
    ''' </summary>
    Private Sub TextBox_Dim14_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim14.Leave
        'Formatierung Textbox

        If iDW_Dim_Typ(14) <> 2 Then

            With TextBox_Dim14

                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                ElseIf Mid(.Text, 1, 1) = "." Then
                    ' Example: ".75" becomes "0.75".
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If

                Try
                    Dim dValue As Decimal = Val(Replace(.Text, ",", "."))
                    ' Writes the point form back even when the culture prints a comma.
                    .Text = Replace(dValue.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim15, active while iDW_Dim_Typ(15) is not 2.
    ''' </summary>
    Private Sub TextBox_Dim15_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim15.KeyPress
        'Only numbers with decimal sign
        'Punkt automatisch einfügen

        If iDW_Dim_Typ(15) <> 2 Then

            With TextBox_Dim15
                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim str As String = .Text
                        ' A second decimal key is ignored once any point is present.
                        If str.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If str.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        Dim str2 As String = .Text
                        ' True only for the exact text "0".
                        If str2.IndexOf("0") = 0 And str2.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case 49 To 57
                        'all fine - do nothing
                    Case 8
                        'erlaubt - noop
                    Case Else
                        e.Handled = True
                End Select
            End With

        End If
    End Sub

    ''' <summary>
    ''' Leave normalisation for TextBox_Dim15, governed by iDW_Dim_Typ(15).
    ''' </summary>
    Private Sub TextBox_Dim15_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim15.Leave
        'Formatierung Textbox

        If iDW_Dim_Typ(15) <> 2 Then

            With TextBox_Dim15

                ' Empty, unparsable or zero text collapses to "0".
                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                ElseIf Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If

                Try
                    ' Overflow leaves the string-pass result untouched.
                    Dim dValue As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dValue.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim16, active while iDW_Dim_Typ(16) is not 2.
    ''' </summary>
    Private Sub TextBox_Dim16_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim16.KeyPress
        'Only numbers with decimal sign
        'Punkt automatisch einfügen

        If iDW_Dim_Typ(16) <> 2 Then

            With TextBox_Dim16
                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim str As String = .Text
                        If str.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If str.Length = 0 Then
                            ' An empty box receives "0." in place of the typed separator.
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        Dim str2 As String = .Text
                        If str2.IndexOf("0") = 0 And str2.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case 49 To 57
                        'all fine - do nothing
                    Case 8
                        'erlaubt - noop
                    Case Else
                        ' Drops every key that is not a digit, separator or backspace.
                        e.Handled = True
                End Select
            End With

        End If
    End Sub

    ''' <summary>
    ''' Leave normalisation for TextBox_Dim16, governed by iDW_Dim_Typ(16).
    ''' </summary>
    Private Sub TextBox_Dim16_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim16.Leave
        'Formatierung Textbox

        If iDW_Dim_Typ(16) <> 2 Then

            With TextBox_Dim16

                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                ElseIf Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        ' Example: "9." becomes "9".
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If

                Try
                    Dim dValue As Decimal = Val(Replace(.Text, ",", "."))
                    ' Example: "9.90" is shown as "9.9".
                    .Text = Replace(dValue.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim17, active while iDW_Dim_Typ(17) is not 2.
    ''' </summary>
    Private Sub TextBox_Dim17_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim17.KeyPress
        'Only numbers with decimal sign
        'Punkt automatisch einfügen

        If iDW_Dim_Typ(17) <> 2 Then

            With TextBox_Dim17
                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim str As String = .Text
                        If str.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If str.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            ' The point is inserted at the caret and the original key is
                            ' suppressed.
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        Dim str2 As String = .Text
                        If str2.IndexOf("0") = 0 And str2.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case 49 To 57
                        'all fine - do nothing
                    Case 8
                        'erlaubt - noop
                    Case Else
                        e.Handled = True
                End Select
            End With

        End If
    End Sub

    ''' <summary>
    ''' Leave normalisation for TextBox_Dim17, governed by iDW_Dim_Typ(17).
    ''' </summary>
    Private Sub TextBox_Dim17_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim17.Leave
        'Formatierung Textbox

        If iDW_Dim_Typ(17) <> 2 Then

            With TextBox_Dim17

                ' Example: "0,00" becomes "0".
                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                ElseIf Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If

                Try
                    Dim dValue As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dValue.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim18, active while iDW_Dim_Typ(18) is not 2.
    ''' </summary>
    Private Sub TextBox_Dim18_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim18.KeyPress
        'Only numbers with decimal sign
        'Punkt automatisch einfügen

        If iDW_Dim_Typ(18) <> 2 Then

            With TextBox_Dim18
                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim str As String = .Text
                        If str.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If str.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        Dim str2 As String = .Text
                        ' Example: "0" followed by 0 stays "0".
                        If str2.IndexOf("0") = 0 And str2.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case 49 To 57
                        'all fine - do nothing
                    Case 8
                        'erlaubt - noop
                    Case Else
                        e.Handled = True
                End Select
            End With

        End If
    End Sub

    ''' <summary>
    ''' Leave normalisation for TextBox_Dim18, governed by iDW_Dim_Typ(18).
    ''' </summary>
    Private Sub TextBox_Dim18_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim18.Leave
        'Formatierung Textbox

        If iDW_Dim_Typ(18) <> 2 Then

            With TextBox_Dim18

                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                ElseIf Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If

                Try
                    ' Example: "1,250" becomes "1.250", then Decimal 1.25, shown as "1.25".
                    Dim dValue As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dValue.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim19, active while iDW_Dim_Typ(19) is not 2. Field 19 has no
    ''' Leave handler, so its text gets no normalisation when focus moves away.
    ''' </summary>
    Private Sub TextBox_Dim19_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim19.KeyPress
        'Only numbers with decimal sign
        'Punkt automatisch einfügen

        If iDW_Dim_Typ(19) <> 2 Then

            With TextBox_Dim19
                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim str As String = .Text
                        ' Ignores a separator once the text already contains a point.
                        If str.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If str.Length = 0 Then
                            ' Example: in an empty box, a point key produces "0.".
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            ' Puts the point in at the caret, just as in the other fields.
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        Dim str2 As String = .Text
                        ' Refuses a zero only when the text is exactly "0".
                        If str2.IndexOf("0") = 0 And str2.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case 49 To 57
                        'all fine - do nothing
                    Case 8
                        'erlaubt - noop
                    Case Else
                        ' Every code not accepted above is dropped here.
                        e.Handled = True
                End Select
            End With

        End If
    End Sub

End Class

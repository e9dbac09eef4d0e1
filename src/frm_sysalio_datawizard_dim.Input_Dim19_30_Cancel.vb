' Restricts and normalizes the numeric entries of dimension boxes 19 to 30. KeyPress handlers for
' boxes 20 to 30 filter keystrokes so that only digits, backspace and one period get through.
' Leave handlers for boxes 19 to 30 rewrite the text, once focus moves away, into a plain number
' with a period as separator. Every KeyPress and Leave handler first reads the shared array
' iDW_Dim_Typ at its own box index and does nothing when that entry is 2. Text that is not typed
' escapes KeyPress and is only cleaned up on Leave. Cancel clears the shared flag bDW_Dim_Changed
' and closes the form.
Option Strict Off
Option Explicit On
Partial Public Class frm_sysalio_datawizard_dim
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------------------------------------------------
    'Es dürfen in der Eingabe nur Zahlen eingegeben werden !
    'Die Eingabe erfolgt sofort nach dem Verlassen des Feldes bzw. nach der Eingabe des Wertes 
    '----------------------------------------------------------------------------------------------------------

    'Dim 19-30
    '------------
    Private Sub TextBox_Dim19_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim19.Leave
        ' When iDW_Dim_Typ(19) is 2, the box is left alone and its text is not forced into a
        ' number; any other value applies the normalization below.
        If iDW_Dim_Typ(19) <> 2 Then
            With TextBox_Dim19

                ' Commas are turned into periods before Val, because Val only reads a period as a
                ' decimal point and stops at the first other character. Text that Val reads as
                ' zero, such as "0.000" or ".", and text with no leading number, such as "abc",
                ' both become "0".
                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                Else
                    ' Only reached for a nonzero value. A leading period gets a zero in front, so
                    ' ".5" becomes "0.5". A comma at the start is not caught here, and the Val
                    ' pass below turns ",5" into "0.5" instead.
                    If Mid(.Text, 1, 1) = "." Then
                        .Text = "0" & (.Text)
                    ElseIf Len(.Text) > 1 Then
                        ' A trailing period is cut off, so "12." becomes "12". A lone "." never
                        ' gets this far, because it has already become "0" above.
                        If Mid(.Text, Len(.Text), 1) = "." Then
                            .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If

                Try
                    ' The Double from Val is stored into a Decimal by implicit conversion, which
                    ' Option Strict Off allows. It is then written back through ToString, which
                    ' uses the current culture's separator, and Replace turns a comma back into a
                    ' period. Leading and trailing zeros drop out, so "007.50" gives 7.5 and the
                    ' box shows "7.5". A value too large for Decimal raises OverflowException,
                    ' which is caught, so the text from the steps above stays.
                    Dim dDummy As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dDummy.ToString, ",", ".")
                Catch ex As OverflowException
                    ' The text then stays as entered.
                End Try

            End With
        End If
    End Sub
    ''' <summary>
    ''' Filters each keystroke typed into TextBox_Dim20 before the box inserts it; setting e.Handled
    ''' to True drops the character. Digits 1 to 9 and backspace pass unchanged, a zero is refused
    ''' only when the text is exactly "0", and a comma or period becomes a single period. What still
    ''' gets through, such as "05" or a trailing ".", is tidied by TextBox_Dim20_Leave.
    ''' </summary>
    Private Sub TextBox_Dim20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim20.KeyPress
        ' When iDW_Dim_Typ(20) is 2, nothing is filtered and every typed character reaches the
        ' box.
        If iDW_Dim_Typ(20) <> 2 Then
            With TextBox_Dim20

                ' Select Case takes the first matching branch. So 44, 46 and 48 are dealt with
                ' above before the range test below, which would otherwise also catch them.
                Select Case Asc(e.KeyChar)
                    ' Comma and period are both accepted, but the keystroke itself is always
                    ' marked handled and a period is inserted instead. So a comma never reaches
                    ' the text by typing, and only one separator is allowed.
                    Case 44, 46
                        Dim sTempStr As String = .Text
                        ' Once a period exists, any further comma or period key is thrown away, so
                        ' "3.5" plus "," stays "3.5".
                        If sTempStr.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If sTempStr.Length = 0 Then
                            ' The box is empty, so the end of the text is where the caret is.
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            ' Both separator keys put a period in at the caret, since the keystroke itself
                            ' is suppressed.
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    ' Zero lies outside the range test below, so it would otherwise always be
                    ' accepted; this branch adds the one refusal.
                    Case 48
                        'nicht zulässig bei führender 0
                        Dim sTempStr As String = .Text
                        ' With text "0", a second zero is refused. With "10" or "0.0", the zero
                        ' passes because the length test fails.
                        If sTempStr.IndexOf("0") = 0 And sTempStr.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    ' Everything not yet matched except codes 49 to 57, the digits 1 to 9, lands
                    ' here: letters, minus, space and control characters. Digits 1 to 9 match no
                    ' branch and are accepted.
                    Case Is < 49, Is > 57
                        If Asc(e.KeyChar) <> 8 Then
                            '8 = Backspace
                            'nur Zahlen zulassen 
                            e.Handled = True
                        End If
                End Select

            End With
        End If
    End Sub
    ''' <summary>
    ''' Runs when focus leaves TextBox_Dim20 and completes what the KeyPress filter allows. "05"
    ''' typed after a zero becomes "5", "0." from a separator typed into an empty box becomes "0",
    ''' and "2.50" becomes "2.5".
    ''' </summary>
    Private Sub TextBox_Dim20_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim20.Leave
        If iDW_Dim_Typ(20) <> 2 Then
            With TextBox_Dim20

                ' Commas cannot be typed into this box, but the Replace still lets text that
                ' arrived another way, such as "1,5", parse as 1.5.
                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                Else
                    If Mid(.Text, 1, 1) = "." Then
                        .Text = "0" & (.Text)
                    ElseIf Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then
                            .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If

                ' If the Decimal conversion overflows, for example after thirty typed nines, the
                ' text keeps the form produced above.
                Try
                    Dim dDummy As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dDummy.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With
        End If
    End Sub

    ''' <summary>
    ''' Each box has its own copy of the keystroke filter, so changing the accepted keys here
    ''' affects TextBox_Dim21 only. The copy is gated by iDW_Dim_Typ(21).
    ''' </summary>
    Private Sub TextBox_Dim21_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim21.KeyPress
        If iDW_Dim_Typ(21) <> 2 Then
            With TextBox_Dim21

                Select Case Asc(e.KeyChar)
                    ' 44 is a comma and 46 a period. Either one, when accepted, is written as a
                    ' period, which is the separator Val parses on Leave.
                    Case 44, 46
                        Dim sTempStr As String = .Text
                        ' Exiting here leaves the key dropped and the text unchanged.
                        If sTempStr.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If sTempStr.Length = 0 Then
                            ' An empty box gets "0." rather than ".", so typed text never begins
                            ' with a bare period.
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            ' Inserted at the caret, replacing any selected text: with "12" and
                            ' the caret between the digits, the result is "1.2".
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        'nicht zulässig bei führender 0
                        Dim sTempStr As String = .Text
                        ' IndexOf("0") = 0 means the text starts with a zero, and a length of 1
                        ' makes it exactly "0". A leading zero as in "05" can still appear by
                        ' typing another digit after the zero; it is removed on Leave.
                        If sTempStr.IndexOf("0") = 0 And sTempStr.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case Is < 49, Is > 57
                        If Asc(e.KeyChar) <> 8 Then
                            '8 = Backspace
                            'nur Zahlen zulassen 
                            e.Handled = True
                        End If
                End Select

            End With
        End If
    End Sub
    ''' <summary>
    ''' Leave normalization for TextBox_Dim21, skipped when iDW_Dim_Typ(21) is 2. "1.2" from the
    ''' example above stays "1.2", while "0.0" reads as zero and becomes "0".
    ''' </summary>
    Private Sub TextBox_Dim21_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim21.Leave
        If iDW_Dim_Typ(21) <> 2 Then
            With TextBox_Dim21

                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                Else
                    If Mid(.Text, 1, 1) = "." Then
                        .Text = "0" & (.Text)
                    ElseIf Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then
                            .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If

                Try
                    ' Under a culture that writes a comma, 1.2 prints as "1,2" and Replace
                    ' restores "1.2", so the stored text uses a period whatever the system
                    ' setting.
                    Dim dDummy As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dDummy.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With
        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim22, with the same rules as box 20. The checks look at the
    ''' text as it is before the typed character is inserted.
    ''' </summary>
    Private Sub TextBox_Dim22_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim22.KeyPress
        If iDW_Dim_Typ(22) <> 2 Then
            With TextBox_Dim22

                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        ' This is the content before the current key is applied.
                        Dim sTempStr As String = .Text
                        If sTempStr.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        ' Setting SelectedText or calling AppendText changes Text directly. So
                        ' e.Handled must be True, or the period key would add a second separator
                        ' and a comma key a comma.
                        If sTempStr.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        'nicht zulässig bei führender 0
                        Dim sTempStr As String = .Text
                        ' Only a lone zero blocks; "20" plus "0" gives "200".
                        If sTempStr.IndexOf("0") = 0 And sTempStr.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    ' Backspace has code 8 and must pass so that the user can delete; the Delete
                    ' key does not raise KeyPress at all.
                    Case Is < 49, Is > 57
                        If Asc(e.KeyChar) <> 8 Then
                            '8 = Backspace
                            'nur Zahlen zulassen 
                            e.Handled = True
                        End If
                End Select

            End With
        End If
    End Sub
    ''' <summary>
    ''' Normalizes TextBox_Dim22 on leaving, unless iDW_Dim_Typ(22) is 2. Worked case: "0.25" has a
    ''' nonzero value, neither starts nor ends with a period, and comes back from the Decimal step
    ''' as "0.25".
    ''' </summary>
    Private Sub TextBox_Dim22_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim22.Leave
        If iDW_Dim_Typ(22) <> 2 Then
            With TextBox_Dim22

                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                Else
                    If Mid(.Text, 1, 1) = "." Then
                        .Text = "0" & (.Text)
                    ElseIf Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then
                            .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If


                Try
                    ' The minus key is filtered while typing, so a negative number only arrives by
                    ' other means. It passes through Val and Decimal with its sign kept: "-3"
                    ' stays "-3".
                    Dim dDummy As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dDummy.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With
        End If
    End Sub

    ''' <summary>
    ''' Filter for TextBox_Dim23, with the same rules as the boxes before it, keyed by
    ''' iDW_Dim_Typ(23).
    ''' </summary>
    Private Sub TextBox_Dim23_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim23.KeyPress
        If iDW_Dim_Typ(23) <> 2 Then
            With TextBox_Dim23

                ' Asc gives the character code of the typed key, so the cases below are ASCII
                ' codes: 44 comma, 46 period, 48 zero, 49 to 57 the digits 1 to 9, and 8
                ' backspace.
                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim sTempStr As String = .Text
                        If sTempStr.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If sTempStr.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        'nicht zulässig bei führender 0
                        Dim sTempStr As String = .Text
                        ' "0" followed by a zero is refused, while "100" followed by a zero gives
                        ' "1000".
                        If sTempStr.IndexOf("0") = 0 And sTempStr.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case Is < 49, Is > 57
                        ' A letter such as "a" (97) is above 57 and dropped. A minus sign (45) is
                        ' below 49 and dropped, so negative values cannot be typed.
                        If Asc(e.KeyChar) <> 8 Then
                            '8 = Backspace
                            'nur Zahlen zulassen 
                            e.Handled = True
                        End If
                End Select

            End With
        End If
    End Sub
    ''' <summary>
    ''' Leave handler for TextBox_Dim23. The steps run in order: the leading-period and
    ''' trailing-period fixes act on the raw text, and the Decimal step then rewrites the result.
    ''' </summary>
    Private Sub TextBox_Dim23_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim23.Leave
        If iDW_Dim_Typ(23) <> 2 Then
            With TextBox_Dim23

                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                Else
                    If Mid(.Text, 1, 1) = "." Then
                        .Text = "0" & (.Text)
                    ElseIf Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then
                            .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If


                Try
                    ' Val reads only the leading number, so text like "4.5.6" placed in the box by
                    ' other means ends as "4.5".
                    Dim dDummy As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dDummy.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With
        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim24. When iDW_Dim_Typ(24) is 2, every branch is skipped.
    ''' </summary>
    Private Sub TextBox_Dim24_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim24.KeyPress
        If iDW_Dim_Typ(24) <> 2 Then
            With TextBox_Dim24

                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim sTempStr As String = .Text
                        If sTempStr.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        ' Typing a comma into an empty box yields "0." just as a period does.
                        If sTempStr.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            ' With "7" and the caret at the end, a comma press gives "7."; if
                            ' nothing follows, the trailing period is cut off on Leave.
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        'nicht zulässig bei führender 0
                        Dim sTempStr As String = .Text
                        If sTempStr.IndexOf("0") = 0 And sTempStr.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case Is < 49, Is > 57
                        ' Enter (13) also falls in this range and is marked handled.
                        If Asc(e.KeyChar) <> 8 Then
                            '8 = Backspace
                            'nur Zahlen zulassen 
                            e.Handled = True
                        End If
                End Select

            End With
        End If
    End Sub
    ''' <summary>
    ''' Leave handler for TextBox_Dim24. Trace for "7.": the value 7 is nonzero and the first
    ''' character is not a period but the last is, so the text is cut to "7", and the Decimal pass
    ''' keeps "7".
    ''' </summary>
    Private Sub TextBox_Dim24_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim24.Leave
        If iDW_Dim_Typ(24) <> 2 Then
            With TextBox_Dim24

                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                Else
                    If Mid(.Text, 1, 1) = "." Then
                        .Text = "0" & (.Text)
                    ElseIf Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then
                            .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If


                Try
                    ' On overflow the text from the earlier steps remains and no message is shown.
                    Dim dDummy As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dDummy.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With
        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim25, keyed by iDW_Dim_Typ(25), with the same separator, zero
    ''' and range rules as the other boxes.
    ''' </summary>
    Private Sub TextBox_Dim25_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim25.KeyPress
        If iDW_Dim_Typ(25) <> 2 Then
            With TextBox_Dim25

                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim sTempStr As String = .Text
                        ' An existing period turns every further comma or period key into a no-op.
                        If sTempStr.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If sTempStr.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        'nicht zulässig bei führender 0
                        Dim sTempStr As String = .Text
                        ' Refuses "00" but not "0.", so a fractional value starting with zero can
                        ' still be typed.
                        If sTempStr.IndexOf("0") = 0 And sTempStr.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case Is < 49, Is > 57
                        If Asc(e.KeyChar) <> 8 Then
                            '8 = Backspace
                            'nur Zahlen zulassen 
                            e.Handled = True
                        End If
                End Select

            End With
        End If
    End Sub
    ''' <summary>
    ''' Leave handler for TextBox_Dim25. Trace for ".": Val gives 0, so the first branch sets "0"
    ''' and the later steps only reconfirm it.
    ''' </summary>
    Private Sub TextBox_Dim25_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim25.Leave
        If iDW_Dim_Typ(25) <> 2 Then
            With TextBox_Dim25

                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                Else
                    If Mid(.Text, 1, 1) = "." Then
                        .Text = "0" & (.Text)
                    ElseIf Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then
                            .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If

                Try
                    ' ToString of the Decimal has no thousands separators, so "1234.5" comes back
                    ' as "1234.5", not grouped.
                    Dim dDummy As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dDummy.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With
        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim26, gated by iDW_Dim_Typ(26). A typed period goes in through
    ''' SelectedText, not through the keystroke itself.
    ''' </summary>
    Private Sub TextBox_Dim26_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim26.KeyPress
        If iDW_Dim_Typ(26) <> 2 Then
            With TextBox_Dim26

                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim sTempStr As String = .Text
                        ' Because typed commas become periods, testing for a period alone is
                        ' enough for typed input.
                        If sTempStr.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If sTempStr.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        'nicht zulässig bei führender 0
                        Dim sTempStr As String = .Text
                        If sTempStr.IndexOf("0") = 0 And sTempStr.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case Is < 49, Is > 57
                        ' Codes 49 to 57 are excluded here, so the digits 1 to 9 reach the box
                        ' untouched.
                        If Asc(e.KeyChar) <> 8 Then
                            '8 = Backspace
                            'nur Zahlen zulassen 
                            e.Handled = True
                        End If
                End Select

            End With
        End If
    End Sub
    ''' <summary>
    ''' Leave handler for TextBox_Dim26, skipped when iDW_Dim_Typ(26) is 2. Trace for "0.": Val
    ''' gives 0, so the text becomes "0".
    ''' </summary>
    Private Sub TextBox_Dim26_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim26.Leave
        If iDW_Dim_Typ(26) <> 2 Then
            With TextBox_Dim26

                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                Else
                    If Mid(.Text, 1, 1) = "." Then
                        .Text = "0" & (.Text)
                    ElseIf Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then
                            .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If


                Try
                    Dim dDummy As Decimal = Val(Replace(.Text, ",", "."))
                    ' The round trip through Decimal drops trailing zeros after the period:
                    ' "3.000" becomes "3".
                    .Text = Replace(dDummy.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With
        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim27, keyed by iDW_Dim_Typ(27).
    ''' </summary>
    Private Sub TextBox_Dim27_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim27.KeyPress
        If iDW_Dim_Typ(27) <> 2 Then
            With TextBox_Dim27

                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim sTempStr As String = .Text
                        If sTempStr.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If sTempStr.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            ' The period goes in where the caret is, so "25" with the caret after
                            ' the 2 becomes "2.5".
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        'nicht zulässig bei führender 0
                        Dim sTempStr As String = .Text
                        If sTempStr.IndexOf("0") = 0 And sTempStr.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case Is < 49, Is > 57
                        If Asc(e.KeyChar) <> 8 Then
                            '8 = Backspace
                            'nur Zahlen zulassen 
                            e.Handled = True
                        End If
                End Select

            End With
        End If
    End Sub
    ''' <summary>
    ''' Leave handler for TextBox_Dim27. Trace for "2.5": the value is nonzero and the text has no
    ''' leading or trailing period, so only the Decimal pass runs and returns "2.5".
    ''' </summary>
    Private Sub TextBox_Dim27_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim27.Leave
        If iDW_Dim_Typ(27) <> 2 Then
            With TextBox_Dim27

                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                Else
                    If Mid(.Text, 1, 1) = "." Then
                        .Text = "0" & (.Text)
                    ElseIf Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then
                            .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If


                Try
                    ' Any OverflowException is swallowed here, and the handler still completes
                    ' normally.
                    Dim dDummy As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dDummy.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With
        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim28, keyed by iDW_Dim_Typ(28).
    ''' </summary>
    Private Sub TextBox_Dim28_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim28.KeyPress
        If iDW_Dim_Typ(28) <> 2 Then
            With TextBox_Dim28

                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim sTempStr As String = .Text
                        If sTempStr.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        ' An empty box gets "0." and the key itself is suppressed.
                        If sTempStr.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        'nicht zulässig bei führender 0
                        Dim sTempStr As String = .Text
                        If sTempStr.IndexOf("0") = 0 And sTempStr.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case Is < 49, Is > 57
                        If Asc(e.KeyChar) <> 8 Then
                            '8 = Backspace
                            'nur Zahlen zulassen 
                            e.Handled = True
                        End If
                End Select

            End With
        End If
    End Sub
    ''' <summary>
    ''' Leave handler for TextBox_Dim28. Trace for "0.75": the value is nonzero and the first
    ''' character is "0", not a period, so the Decimal pass returns "0.75".
    ''' </summary>
    Private Sub TextBox_Dim28_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim28.Leave
        If iDW_Dim_Typ(28) <> 2 Then
            With TextBox_Dim28

                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                Else
                    If Mid(.Text, 1, 1) = "." Then
                        .Text = "0" & (.Text)
                    ElseIf Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then
                            .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If


                Try
                    ' A comma in text that arrived another way is replaced before Val, so "0,75"
                    ' also ends as "0.75".
                    Dim dDummy As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dDummy.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With
        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim29, keyed by iDW_Dim_Typ(29).
    ''' </summary>
    Private Sub TextBox_Dim29_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim29.KeyPress
        If iDW_Dim_Typ(29) <> 2 Then
            With TextBox_Dim29

                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim sTempStr As String = .Text
                        If sTempStr.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If sTempStr.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            ' Selected text is overwritten: with "123" fully selected, a period
                            ' press leaves ".". Leave then turns that into "0".
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        'nicht zulässig bei führender 0
                        Dim sTempStr As String = .Text
                        If sTempStr.IndexOf("0") = 0 And sTempStr.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Case Is < 49, Is > 57
                        If Asc(e.KeyChar) <> 8 Then
                            '8 = Backspace
                            'nur Zahlen zulassen 
                            e.Handled = True
                        End If
                End Select

            End With
        End If
    End Sub
    ''' <summary>
    ''' Leave handler for TextBox_Dim29. Trace for "000": Val gives 0, so the text becomes "0".
    ''' </summary>
    Private Sub TextBox_Dim29_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim29.Leave
        If iDW_Dim_Typ(29) <> 2 Then
            With TextBox_Dim29

                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                Else
                    If Mid(.Text, 1, 1) = "." Then
                        .Text = "0" & (.Text)
                    ElseIf Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then
                            .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If


                Try
                    ' The Decimal step also removes leading zeros of a nonzero value: "0042"
                    ' becomes "42".
                    Dim dDummy As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dDummy.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With
        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for TextBox_Dim30, the last of the boxes, keyed by iDW_Dim_Typ(30).
    ''' </summary>
    Private Sub TextBox_Dim30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim30.KeyPress
        If iDW_Dim_Typ(30) <> 2 Then
            With TextBox_Dim30

                Select Case Asc(e.KeyChar)
                    Case 44, 46
                        Dim sTempStr As String = .Text
                        If sTempStr.IndexOf(".") > -1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                        If sTempStr.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        'nicht zulässig bei führender 0
                        Dim sTempStr As String = .Text
                        If sTempStr.IndexOf("0") = 0 And sTempStr.Length = 1 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    ' Space (32) and letters land here and are dropped, so only digits, backspace
                    ' and the separator handling remain.
                    Case Is < 49, Is > 57
                        If Asc(e.KeyChar) <> 8 Then
                            '8 = Backspace
                            'nur Zahlen zulassen 
                            e.Handled = True
                        End If
                End Select

            End With
        End If
    End Sub
    ''' <summary>
    ''' Leave handler for TextBox_Dim30, with the same steps as the other boxes, skipped when
    ''' iDW_Dim_Typ(30) is 2.
    ''' </summary>
    Private Sub TextBox_Dim30_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim30.Leave
        If iDW_Dim_Typ(30) <> 2 Then
            With TextBox_Dim30

                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                Else
                    If Mid(.Text, 1, 1) = "." Then
                        .Text = "0" & (.Text)
                    ElseIf Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then
                            .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If


                Try
                    ' "9.90" becomes 9.9 and is shown as "9.9".
                    Dim dDummy As Decimal = Val(Replace(.Text, ",", "."))
                    .Text = Replace(dDummy.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With
        End If
    End Sub


    ''' <summary>
    ''' Closes the form after marking the dimensions as unchanged; the text boxes are not reset
    ''' here.
    ''' </summary>
    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        ' The flag is cleared before Close, so any code that reads bDW_Dim_Changed while or after
        ' the form closes finds False, whatever was typed.
        bDW_Dim_Changed = False
        Me.Close()
    End Sub

End Class

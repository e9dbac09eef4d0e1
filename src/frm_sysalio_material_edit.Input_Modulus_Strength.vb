' Keeps the dimension text boxes on the material edit form limited to decimal numbers made of
' digits and a point. The boxes are handled by copies of two handlers. KeyPress filters each
' keystroke as it is typed: it lets digits and backspace through, turns a typed comma or point
' into at most one point, and refuses a second zero in a box holding just "0". Leave rewrites the
' finished text when focus moves on, repairing what typing alone cannot, such as an empty box, a
' bare leading or trailing point, or leading zeros. The handlers keep no state beyond the text of
' their own box, so a rule change must be repeated in every copy for the boxes to stay alike.
Imports System.Windows.Forms
Imports System.Drawing.Imaging

Partial Public Class frm_sysalio_material_edit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Normalizes the box when focus leaves it. Empty or zero-valued text becomes "0", a bare
    ''' leading point gets a zero in front, and a trailing point is cut off; the number is then
    ''' re-read and written back in its shortest form. Example: ".50" becomes "0.50" and then "0.5";
    ''' "abc" gives Val 0 and becomes "0".
    ''' </summary>
    Private Sub TextBox_Dim1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim1.Leave

        Dim tb As TextBox = Me.TextBox_Dim1
        ' Both sides of Or are evaluated, because Or does not short-circuit; this is harmless
        ' since neither Len nor Val fails on empty text. Val stops at the first character it
        ' cannot read, so text with no leading number, such as "x5", also counts as zero here.
        If Len(tb.Text) = 0 Or Val(Replace(tb.Text, ",", ".")) = 0 Then
            tb.Text = "0"
        ElseIf Mid$(tb.Text, 1, 1) = "." Then
            ' Reached only for nonzero values, for example ".25" becomes "0.25".
            tb.Text = "0" & tb.Text
        ElseIf Len(tb.Text) > 1 Then
            ' A lone "." never reaches this check: Val reads it as 0, so the first branch has
            ' already set "0".
            If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                ' Drops the last character, so "12." becomes "12". A trailing comma is not cut
                ' here, but after the replace Val still reads "12," as 12.
                tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
            End If
        End If

        ' Val reads only the leading number and always takes '.' as the decimal point whatever the
        ' culture, which is why a comma is turned into a point first. Its Double result is
        ' converted to Decimal, so "007.50" ends up as 7.5. Digits beyond about 15 significant
        ' ones are rounded away, and a value beyond the Decimal range makes the conversion throw;
        ' the text is then left as it is.
        Try
            Dim d As Decimal = Val(Replace(tb.Text, ",", "."))
            ' Decimal.ToString follows the current culture, so where the decimal separator is a
            ' comma a result such as "3,25" is turned back into "3.25", the form the KeyPress
            ' filters produce.
            tb.Text = Replace(d.ToString, ",", ".")
        Catch ex As OverflowException
        End Try

        ' Only the local reference is cleared; the text box itself stays on the form and is not
        ' affected.
        tb = Nothing

    End Sub
    ''' <summary>
    ''' Filters each typed character before it reaches the box; setting e.Handled makes the text box
    ''' drop the key. Digits 1 to 9 and backspace pass unchanged, zero passes unless the box holds
    ''' exactly "0", and a comma or point becomes one inserted point. Every other character is
    ''' dropped.
    ''' </summary>
    Private Sub TextBox_Dim2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim2.KeyPress

        Dim tb As TextBox = Me.TextBox_Dim2
        Dim pos As Integer
        ' Asc gives the character code: 44 is a comma, 46 a point, 48 to 57 the digits '0' to '9',
        ' and 8 is backspace.
        Select Case Asc(e.KeyChar)
            Case 44, 46
                Dim aktText As String = tb.Text
                ' Only '.' is searched for, because typed separators are replaced by an inserted
                ' point. A second separator is ignored.
                pos = aktText.IndexOf(".")
                ' A point already in the text blocks a new one, even when that point lies inside
                ' the selection the key would replace.
                If pos > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        ' On an empty box the separator becomes "0.", so the text never starts
                        ' with a bare point, and AppendText leaves the caret after it.
                        tb.AppendText("0.")
                        e.Handled = True
                    Else
                        ' The point goes in at the caret, in place of any selected text. The
                        ' typed key is then swallowed, so a typed comma never lands in the box.
                        tb.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48
                Dim aktText As String = tb.Text
                ' IndexOf finds the first zero. With pos 0 and length 1 the text is exactly "0",
                ' so a second zero that would make "00" is dropped.
                pos = aktText.IndexOf("0")
                ' In "10" the zero sits at index 1 and "0.5" has length 3, so a zero is accepted
                ' in both.
                If pos = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            ' Digits 1 to 9 pass without checks, so "0" followed by 5 gives "05"; the Leave
            ' handler later rewrites that as "5".
            Case 49 To 57
            ' Backspace passes so the user can still delete. The Delete key produces no character
            ' and does not raise KeyPress at all.
            Case 8
            Case Else
                ' Any other character is dropped, so a minus sign, letters and spaces cannot be
                ' typed into the box.
                e.Handled = True
        End Select

        tb = Nothing

    End Sub
    ''' <summary>
    ''' Same normalization as TextBox_Dim1_Leave, for this box. Text holding a comma, for example
    ''' "3,25" set from code, is read as 3.25 and written back as "3.25".
    ''' </summary>
    Private Sub TextBox_Dim2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim2.Leave

        Dim tb As TextBox = Me.TextBox_Dim2
        ' "0.000" is nonzero text but Val reads 0, so it collapses to "0" here.
        If Len(tb.Text) = 0 Or Val(Replace(tb.Text, ",", ".")) = 0 Then
            tb.Text = "0"
        ElseIf Mid$(tb.Text, 1, 1) = "." Then
            tb.Text = "0" & tb.Text
        ElseIf Len(tb.Text) > 1 Then
            If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
            End If
        End If

        Try
            Dim d As Decimal = Val(Replace(tb.Text, ",", "."))
            ' Re-reading through Decimal drops leading zeros: "007" gives Val 7 and is written
            ' back as "7".
            tb.Text = Replace(d.ToString, ",", ".")
        Catch ex As OverflowException
        End Try

        tb = Nothing

    End Sub
    ''' <summary>
    ''' This uses the same keystroke filter as TextBox_Dim2_KeyPress, and the separator goes in at
    ''' the caret.
    ''' </summary>
    Private Sub TextBox_Dim3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim3.KeyPress

        Dim tb As TextBox = Me.TextBox_Dim3
        Dim pos As Integer
        Select Case Asc(e.KeyChar)
            ' Comma and point take the same path, so a user on either keyboard layout gets a point
            ' in the box.
            Case 44, 46
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf(".")
                If pos > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        ' Typing a comma into an empty box also yields "0.", because the typed key
                        ' itself is dropped.
                        tb.AppendText("0.")
                        e.Handled = True
                    Else
                        ' Example: with text "12" and the caret between the digits, a typed comma
                        ' gives "1.2".
                        tb.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf("0")
                ' Only the exact text "0" blocks a zero; with text "0.0" the length is 3, so more
                ' zeros can follow.
                If pos = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57
            Case 8
            Case Else
                e.Handled = True
        End Select

        tb = Nothing

    End Sub
    ''' <summary>
    ''' Same normalization as TextBox_Dim1_Leave, for this box. Example: text "1.2.3" set from code
    ''' is read by Val only up to the second point, so it becomes "1.2".
    ''' </summary>
    Private Sub TextBox_Dim3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim3.Leave

        Dim tb As TextBox = Me.TextBox_Dim3
        ' Val skips blanks, so "12 345" counts as 12345 and is later written back without the
        ' space.
        If Len(tb.Text) = 0 Or Val(Replace(tb.Text, ",", ".")) = 0 Then
            tb.Text = "0"
        ElseIf Mid$(tb.Text, 1, 1) = "." Then
            tb.Text = "0" & tb.Text
        ElseIf Len(tb.Text) > 1 Then
            If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
            End If
        End If

        Try
            Dim d As Decimal = Val(Replace(tb.Text, ",", "."))
            ' For "0.5." the trailing point is cut first and the number then written as "0.5".
            tb.Text = Replace(d.ToString, ",", ".")
        Catch ex As OverflowException
        End Try

        tb = Nothing

    End Sub
    ''' <summary>
    ''' This uses the same keystroke filter as TextBox_Dim2_KeyPress, and the separator goes in at
    ''' the caret.
    ''' </summary>
    Private Sub TextBox_Dim4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim4.KeyPress

        Dim tb As TextBox = Me.TextBox_Dim4
        Dim pos As Integer
        Select Case Asc(e.KeyChar)
            ' The check for an existing point runs before anything is inserted, so the second of
            ' two typed separators is ignored.
            Case 44, 46
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf(".")
                If pos > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        tb.AppendText("0.")
                        e.Handled = True
                    Else
                        ' When the whole text is selected, for example "3", a typed point replaces
                        ' it and leaves "." alone; on Leave this becomes "0".
                        tb.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf("0")
                ' Typing "0" into an empty box is allowed and gives "0"; a second "0" is then
                ' dropped here.
                If pos = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57
            Case 8
            Case Else
                e.Handled = True
        End Select

        tb = Nothing

    End Sub
    ''' <summary>
    ''' Same normalization as TextBox_Dim1_Leave, for this box. A negative value such as "-3" set
    ''' from code gives Val -3, which is nonzero, so it survives as "-3" even though the KeyPress
    ''' filter refuses a typed minus sign.
    ''' </summary>
    Private Sub TextBox_Dim4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim4.Leave

        Dim tb As TextBox = Me.TextBox_Dim4
        ' Text such as "5abc" gives Val 5; the checks below leave it alone, and the Decimal step
        ' writes back "5".
        If Len(tb.Text) = 0 Or Val(Replace(tb.Text, ",", ".")) = 0 Then
            tb.Text = "0"
        ElseIf Mid$(tb.Text, 1, 1) = "." Then
            tb.Text = "0" & tb.Text
        ElseIf Len(tb.Text) > 1 Then
            If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
            End If
        End If

        Try
            Dim d As Decimal = Val(Replace(tb.Text, ",", "."))
            ' A value like "2.50" loses its trailing zero and is written as "2.5".
            tb.Text = Replace(d.ToString, ",", ".")
        Catch ex As OverflowException
        End Try

        tb = Nothing

    End Sub
    ''' <summary>
    ''' This uses the same keystroke filter as TextBox_Dim2_KeyPress, and the separator goes in at
    ''' the caret.
    ''' </summary>
    Private Sub TextBox_Dim5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim5.KeyPress

        Dim tb As TextBox = Me.TextBox_Dim5
        Dim pos As Integer
        Select Case Asc(e.KeyChar)
            ' The separator case ends by setting e.Handled on every branch, so the typed character
            ' itself never reaches the box.
            Case 44, 46
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf(".")
                If pos > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        tb.AppendText("0.")
                        e.Handled = True
                    Else
                        tb.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf("0")
                ' The zero check looks at the whole text, not at the caret: with text "0" and the
                ' caret before it, a zero is still refused.
                If pos = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            ' With text "0" and the caret before it, typing 5 gives "50", because digits 1 to 9
            ' are never checked against the caret position.
            Case 49 To 57
            Case 8
            Case Else
                e.Handled = True
        End Select

        tb = Nothing

    End Sub
    ''' <summary>
    ''' Same normalization as TextBox_Dim1_Leave, for this box. Example: ".0" gives Val 0, so the
    ''' first branch sets "0" before the leading-point branch is considered.
    ''' </summary>
    Private Sub TextBox_Dim5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim5.Leave

        Dim tb As TextBox = Me.TextBox_Dim5
        If Len(tb.Text) = 0 Or Val(Replace(tb.Text, ",", ".")) = 0 Then
            tb.Text = "0"
        ElseIf Mid$(tb.Text, 1, 1) = "." Then
            tb.Text = "0" & tb.Text
        ElseIf Len(tb.Text) > 1 Then
            If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
            End If
        End If

        Try
            Dim d As Decimal = Val(Replace(tb.Text, ",", "."))
            ' Whole numbers stay whole: "100" becomes the Decimal 100 and is written back as
            ' "100", without a point.
            tb.Text = Replace(d.ToString, ",", ".")
        Catch ex As OverflowException
        End Try

        tb = Nothing

    End Sub

    ''' <summary>
    ''' This uses the same keystroke filter as TextBox_Dim2_KeyPress, and the separator goes in at
    ''' the caret.
    ''' </summary>
    Private Sub TextBox_Dim6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim6.KeyPress

        Dim tb As TextBox = Me.TextBox_Dim6
        Dim pos As Integer
        Select Case Asc(e.KeyChar)
            ' Both separator codes end in the same branch, so the box can only ever receive '.'
            ' from a keystroke.
            Case 44, 46
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf(".")
                If pos > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        tb.AppendText("0.")
                        e.Handled = True
                    Else
                        ' Replaces the selection, or inserts at the caret when nothing is
                        ' selected, and moves the caret after the point.
                        tb.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf("0")
                ' pos is -1 when the text holds no zero, which can never equal 0, so a zero is
                ' accepted in "5".
                If pos = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57
            Case 8
            Case Else
                e.Handled = True
        End Select

        tb = Nothing

    End Sub
    ''' <summary>
    ''' Same normalization as TextBox_Dim1_Leave, for this box. Example: "0.1" gives the Double 0.1,
    ''' which converts to the Decimal 0.1 and is written back as "0.1".
    ''' </summary>
    Private Sub TextBox_Dim6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim6.Leave

        Dim tb As TextBox = Me.TextBox_Dim6
        ' Both the empty test and the zero test send the text to "0", so the box is never left
        ' empty after focus moves on.
        If Len(tb.Text) = 0 Or Val(Replace(tb.Text, ",", ".")) = 0 Then
            tb.Text = "0"
        ElseIf Mid$(tb.Text, 1, 1) = "." Then
            tb.Text = "0" & tb.Text
        ElseIf Len(tb.Text) > 1 Then
            If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
            End If
        End If

        Try
            Dim d As Decimal = Val(Replace(tb.Text, ",", "."))
            tb.Text = Replace(d.ToString, ",", ".")
        Catch ex As OverflowException
        End Try

        tb = Nothing

    End Sub

    ''' <summary>
    ''' This uses the same keystroke filter as TextBox_Dim2_KeyPress, and the separator goes in at
    ''' the caret.
    ''' </summary>
    Private Sub TextBox_Dim7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim7.KeyPress

        Dim tb As TextBox = Me.TextBox_Dim7
        Dim pos As Integer
        Select Case Asc(e.KeyChar)
            ' Handles a comma exactly like a point: with text "4" and the caret at the end, a
            ' typed comma gives "4.".
            Case 44, 46
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf(".")
                If pos > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        tb.AppendText("0.")
                        e.Handled = True
                    Else
                        tb.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf("0")
                ' "And" here does not short-circuit either; both comparisons are always evaluated,
                ' which is harmless for these integer tests.
                If pos = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57
            Case 8
            Case Else
                e.Handled = True
        End Select

        tb = Nothing

    End Sub
    ''' <summary>
    ''' Same normalization as TextBox_Dim1_Leave, for this box. Example: "0005.20" gives Val 5.2 and
    ''' is written back as "5.2".
    ''' </summary>
    Private Sub TextBox_Dim7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim7.Leave

        Dim tb As TextBox = Me.TextBox_Dim7
        If Len(tb.Text) = 0 Or Val(Replace(tb.Text, ",", ".")) = 0 Then
            tb.Text = "0"
        ElseIf Mid$(tb.Text, 1, 1) = "." Then
            tb.Text = "0" & tb.Text
        ElseIf Len(tb.Text) > 1 Then
            If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
            End If
        End If

        Try
            Dim d As Decimal = Val(Replace(tb.Text, ",", "."))
            ' If the Decimal conversion throws, the text keeps whatever the checks above produced,
            ' for example "12" from "12.".
            tb.Text = Replace(d.ToString, ",", ".")
        Catch ex As OverflowException
        End Try

        tb = Nothing

    End Sub

    ''' <summary>
    ''' This uses the same keystroke filter as TextBox_Dim2_KeyPress, and the separator goes in at
    ''' the caret.
    ''' </summary>
    Private Sub TextBox_Dim8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim8.KeyPress

        Dim tb As TextBox = Me.TextBox_Dim8
        Dim pos As Integer
        Select Case Asc(e.KeyChar)
            ' After a point is inserted, later separators find it through IndexOf and are dropped,
            ' so the text holds at most one typed point.
            Case 44, 46
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf(".")
                If pos > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        tb.AppendText("0.")
                        e.Handled = True
                    Else
                        tb.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf("0")
                ' Text "00" can only arrive from code or by deleting a digit; this check does not
                ' stop further zeros then, since the length is no longer 1.
                If pos = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57
            Case 8
            Case Else
                e.Handled = True
        End Select

        tb = Nothing

    End Sub
    ''' <summary>
    ''' Same normalization as TextBox_Dim1_Leave, for this box. Example: "00" gives Val 0 and
    ''' becomes "0".
    ''' </summary>
    Private Sub TextBox_Dim8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim8.Leave

        Dim tb As TextBox = Me.TextBox_Dim8
        ' Text like "." or "0." reads as 0 and is set to "0" here, before the point checks run.
        If Len(tb.Text) = 0 Or Val(Replace(tb.Text, ",", ".")) = 0 Then
            tb.Text = "0"
        ElseIf Mid$(tb.Text, 1, 1) = "." Then
            tb.Text = "0" & tb.Text
        ElseIf Len(tb.Text) > 1 Then
            If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
            End If
        End If

        Try
            Dim d As Decimal = Val(Replace(tb.Text, ",", "."))
            tb.Text = Replace(d.ToString, ",", ".")
        Catch ex As OverflowException
        End Try

        tb = Nothing

    End Sub

    ''' <summary>
    ''' This uses the same keystroke filter as TextBox_Dim2_KeyPress, and the separator goes in at
    ''' the caret.
    ''' </summary>
    Private Sub TextBox_Dim9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim9.KeyPress

        Dim tb As TextBox = Me.TextBox_Dim9
        Dim pos As Integer
        Select Case Asc(e.KeyChar)
            ' Separator case for this box: with text "7" fully selected, a typed point leaves ".",
            ' which Leave later turns into "0".
            Case 44, 46
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf(".")
                If pos > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        tb.AppendText("0.")
                        e.Handled = True
                    Else
                        tb.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf("0")
                ' With text "0" a zero is refused, but a point is accepted and gives "0.", after
                ' which zeros are allowed.
                If pos = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57
            Case 8
            Case Else
                e.Handled = True
        End Select

        tb = Nothing

    End Sub
    ''' <summary>
    ''' Same normalization as TextBox_Dim1_Leave, for this box. Example: "8." has its trailing point
    ''' removed and becomes "8".
    ''' </summary>
    Private Sub TextBox_Dim9_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim9.Leave

        Dim tb As TextBox = Me.TextBox_Dim9
        If Len(tb.Text) = 0 Or Val(Replace(tb.Text, ",", ".")) = 0 Then
            tb.Text = "0"
        ElseIf Mid$(tb.Text, 1, 1) = "." Then
            tb.Text = "0" & tb.Text
        ElseIf Len(tb.Text) > 1 Then
            If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
            End If
        End If

        Try
            ' Val returns a Double, so the Decimal holds only the digits a Double keeps; "0.30" is
            ' written back as "0.3".
            Dim d As Decimal = Val(Replace(tb.Text, ",", "."))
            tb.Text = Replace(d.ToString, ",", ".")
        Catch ex As OverflowException
        End Try

        tb = Nothing

    End Sub
    ''' <summary>
    ''' This uses the same keystroke filter as TextBox_Dim2_KeyPress, and the separator goes in at
    ''' the caret.
    ''' </summary>
    Private Sub TextBox_Dim10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim10.KeyPress

        Dim tb As TextBox = Me.TextBox_Dim10
        Dim pos As Integer
        Select Case Asc(e.KeyChar)
            ' A typed point in an empty box becomes "0." here rather than ".", so Leave never has
            ' to add the leading zero for typed input.
            Case 44, 46
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf(".")
                If pos > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        tb.AppendText("0.")
                        e.Handled = True
                    Else
                        tb.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf("0")
                ' Example: with text "0" a typed zero is dropped, while with text "20" IndexOf
                ' returns 1 and the zero is accepted.
                If pos = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57
            Case 8
            Case Else
                e.Handled = True
        End Select

        tb = Nothing

    End Sub
    ''' <summary>
    ''' Same normalization as TextBox_Dim1_Leave, for this box. Example: "9abc" gives Val 9 and
    ''' becomes "9".
    ''' </summary>
    Private Sub TextBox_Dim10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim10.Leave

        Dim tb As TextBox = Me.TextBox_Dim10
        If Len(tb.Text) = 0 Or Val(Replace(tb.Text, ",", ".")) = 0 Then
            tb.Text = "0"
        ElseIf Mid$(tb.Text, 1, 1) = "." Then
            tb.Text = "0" & tb.Text
        ElseIf Len(tb.Text) > 1 Then
            If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
            End If
        End If

        Try
            Dim d As Decimal = Val(Replace(tb.Text, ",", "."))
            tb.Text = Replace(d.ToString, ",", ".")
        Catch ex As OverflowException
        End Try

        tb = Nothing

    End Sub
    ''' <summary>
    ''' This uses the same keystroke filter as TextBox_Dim2_KeyPress, and the separator goes in at
    ''' the caret.
    ''' </summary>
    Private Sub TextBox_Dim11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim11.KeyPress

        Dim tb As TextBox = Me.TextBox_Dim11
        Dim pos As Integer
        Select Case Asc(e.KeyChar)
            ' Separator case for this box: with text "15" and the caret at the start, a typed
            ' point gives ".15", which Leave turns into "0.15".
            Case 44, 46
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf(".")
                If pos > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        tb.AppendText("0.")
                        e.Handled = True
                    Else
                        tb.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf("0")
                ' The check runs on the text before the keystroke, so typing a first zero into an
                ' empty box passes.
                If pos = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57
            Case 8
            Case Else
                e.Handled = True
        End Select

        tb = Nothing

    End Sub
    ''' <summary>
    ''' Same normalization as TextBox_Dim1_Leave, for this box. Example: "3.000" gives Val 3 and
    ''' becomes "3".
    ''' </summary>
    Private Sub TextBox_Dim11_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim11.Leave

        Dim tb As TextBox = Me.TextBox_Dim11
        If Len(tb.Text) = 0 Or Val(Replace(tb.Text, ",", ".")) = 0 Then
            tb.Text = "0"
        ElseIf Mid$(tb.Text, 1, 1) = "." Then
            tb.Text = "0" & tb.Text
        ElseIf Len(tb.Text) > 1 Then
            If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
            End If
        End If

        Try
            Dim d As Decimal = Val(Replace(tb.Text, ",", "."))
            tb.Text = Replace(d.ToString, ",", ".")
        Catch ex As OverflowException
        End Try

        tb = Nothing

    End Sub
    ''' <summary>
    ''' This uses the same keystroke filter as TextBox_Dim2_KeyPress, and the separator goes in at
    ''' the caret.
    ''' </summary>
    Private Sub TextBox_Dim12_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim12.KeyPress

        Dim tb As TextBox = Me.TextBox_Dim12
        Dim pos As Integer
        Select Case Asc(e.KeyChar)
            ' The separator is inserted by code instead of letting the typed key through, which is
            ' how a typed comma ends up as a point.
            Case 44, 46
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf(".")
                If pos > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        tb.AppendText("0.")
                        e.Handled = True
                    Else
                        tb.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf("0")
                ' With pos 0 and length 1 the box holds "0"; any other text lets the zero through.
                If pos = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57
            Case 8
            Case Else
                e.Handled = True
        End Select

        tb = Nothing

    End Sub
    ''' <summary>
    ''' Same normalization as TextBox_Dim1_Leave, for this box. Example: "0.75" keeps its leading
    ''' zero, as the Decimal 0.75 prints as "0.75".
    ''' </summary>
    Private Sub TextBox_Dim12_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim12.Leave

        Dim tb As TextBox = Me.TextBox_Dim12
        If Len(tb.Text) = 0 Or Val(Replace(tb.Text, ",", ".")) = 0 Then
            tb.Text = "0"
        ElseIf Mid$(tb.Text, 1, 1) = "." Then
            tb.Text = "0" & tb.Text
        ElseIf Len(tb.Text) > 1 Then
            If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
            End If
        End If

        Try
            Dim d As Decimal = Val(Replace(tb.Text, ",", "."))
            tb.Text = Replace(d.ToString, ",", ".")
        Catch ex As OverflowException
        End Try

        tb = Nothing

    End Sub
    ''' <summary>
    ''' This uses the same keystroke filter as TextBox_Dim2_KeyPress, and the separator goes in at
    ''' the caret.
    ''' </summary>
    Private Sub TextBox_Dim13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim13.KeyPress

        Dim tb As TextBox = Me.TextBox_Dim13
        Dim pos As Integer
        Select Case Asc(e.KeyChar)
            ' Separator case for this box: with text "6" and the caret at the end, a typed comma
            ' gives "6.", and Leave later trims it to "6".
            Case 44, 46
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf(".")
                If pos > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        tb.AppendText("0.")
                        e.Handled = True
                    Else
                        tb.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf("0")
                ' Blocks only a repeated lone zero; "05" can still be typed by following "0" with
                ' 5.
                If pos = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57
            Case 8
            Case Else
                e.Handled = True
        End Select

        tb = Nothing

    End Sub
    ''' <summary>
    ''' Same normalization as TextBox_Dim1_Leave, for this box. Example: "  42" has leading blanks
    ''' that Val skips, so it becomes "42".
    ''' </summary>
    Private Sub TextBox_Dim13_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Dim13.Leave

        Dim tb As TextBox = Me.TextBox_Dim13
        If Len(tb.Text) = 0 Or Val(Replace(tb.Text, ",", ".")) = 0 Then
            tb.Text = "0"
        ElseIf Mid$(tb.Text, 1, 1) = "." Then
            tb.Text = "0" & tb.Text
        ElseIf Len(tb.Text) > 1 Then
            If Mid$(tb.Text, Len(tb.Text), 1) = "." Then
                tb.Text = Mid$(tb.Text, 1, Len(tb.Text) - 1)
            End If
        End If

        Try
            Dim d As Decimal = Val(Replace(tb.Text, ",", "."))
            tb.Text = Replace(d.ToString, ",", ".")
        Catch ex As OverflowException
        End Try

        tb = Nothing

    End Sub
    ''' <summary>
    ''' This uses the same keystroke filter as TextBox_Dim2_KeyPress, and the separator goes in at
    ''' the caret.
    ''' </summary>
    Private Sub TextBox_Dim14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim14.KeyPress

        Dim tb As TextBox = Me.TextBox_Dim14
        Dim pos As Integer
        Select Case Asc(e.KeyChar)
            ' Separator case for this box: both codes insert one point at the caret, and the typed
            ' character is always dropped.
            Case 44, 46
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf(".")
                If pos > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        tb.AppendText("0.")
                        e.Handled = True
                    Else
                        tb.SelectedText = "."
                        e.Handled = True
                    End If
                End If
            Case 48
                Dim aktText As String = tb.Text
                pos = aktText.IndexOf("0")
                ' Example: text "0" refuses a zero, while text "0." has length 2 and accepts it,
                ' giving "0.0".
                If pos = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57
            Case 8
            Case Else
                e.Handled = True
        End Select

        ' Only the local reference is cleared; the box keeps its text and handlers.
        tb = Nothing

    End Sub


End Class

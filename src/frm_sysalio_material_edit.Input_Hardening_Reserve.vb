' Restricts and tidies numeric entry in the boxes TextBox_Dim14 to TextBox_Dim27. Each KeyPress
' handler lets through only digits, backspace and a single decimal point. It turns a typed comma
' into a point and refuses a second leading zero, so typed text is already close to a plain
' number. Each Leave handler rewrites whatever the box holds when focus moves on: empty or zero
' text becomes "0", a bare leading or trailing point is fixed, and the value is re-rendered
' through Val and Decimal with a point separator. The handlers share no state, and each reads and
' writes only its own box's Text.
Partial Public Class frm_sysalio_material_edit
    Inherits System.Windows.Forms.Form

#Region "EVENTS"

    ''' <summary>
    ''' Runs when focus leaves the box and rewrites its text into a canonical number with a point
    ''' separator, however the text got there. For example " 12abc" becomes "12", because Val skips
    ''' spaces and stops at the first character it cannot read.
    ''' </summary>
    Private Sub TextBox_Dim14_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim14.Leave
        With TextBox_Dim14
            ' Both sides of Or are evaluated, but Val of an empty string is 0 anyway. Any text Val
            ' reads as zero lands here, so "", ".", "0.000", "-0" and "abc" all become "0".
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                ' ".75" becomes "0.75". Only a point is tested here, so a leading comma is left
                ' for the conversion below to normalise.
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                ' Drops one trailing point, so "12." becomes "12". A lone "." never reaches this
                ' branch, because Val reads it as 0 and the first branch has already replaced it.
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            ' Val reads only a point as the decimal separator and stops at a comma, so without the
            ' Replace "1,5" would read as 1. The Double that Val returns is converted to Decimal,
            ' which keeps at most 15 significant digits and throws OverflowException past the
            ' Decimal range; the text is then left as it is.
            Try
                Dim d As Decimal = Val(Replace(.Text, ",", "."))
                ' Decimal.ToString formats with the current culture, so where the decimal
                ' separator is a comma 7.5 would show as "7,5"; the Replace turns it back into
                ' "7.5". Trailing zeros are lost on the way through Double, so "7.50" comes out as
                ' "7.5".
                .Text = Replace(d.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Filters each typed character before the box inserts it; setting e.Handled to True swallows
    ''' the key. Digits and backspace pass through to default handling, comma and point are replaced
    ''' by a single point, and every other character is dropped.
    ''' </summary>
    Private Sub TextBox_Dim15_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim15.KeyPress
        With TextBox_Dim15
            ' Asc gives the character code: 44 is a comma, 46 a point, 48 to 57 the digits 0 to 9,
            ' and 8 backspace.
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim aktText As String = .Text
                    ' Only one point is allowed per box. The test looks at the whole text, not at
                    ' the selection, so a new point is refused even when the existing point is
                    ' selected.
                    If (aktText.IndexOf(".") > -1) Then
                        e.Handled = True
                        Exit Sub
                    ElseIf aktText.Length = 0 Then
                        ' A separator typed into an empty box gives "0." instead of a bare point,
                        ' and the comma itself is never inserted. AppendText leaves the caret at
                        ' the end, so the next digit follows the point.
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        ' The point goes in at the caret, in place of any selected text.
                        .SelectedText = "."
                        ' Handled is set on this path too, so the original key, which may be a
                        ' comma, is discarded once the point has been put in its place.
                        e.Handled = True
                    End If
                Case 48
                    Dim aktText As String = .Text
                    ' Blocks a zero only when the whole text is exactly "0", so "00" cannot be
                    ' typed. "10" followed by 0, or "0." followed by 0, is still allowed. A
                    ' leading zero before other digits, as in "05", can still be typed and is
                    ' removed on Leave.
                    If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                ' These empty cases leave e.Handled False, so the digits 1 to 9 and backspace get
                ' the box's normal insert or delete.
                Case 49 To 57
                Case 8
                Case Else
                    ' Every other character, including a minus sign, letters and a carriage return
                    ' (13), is discarded, so typed values are never negative.
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as TextBox_Dim14_Leave, applied to this box. Traced: "05" is not zero and
    ''' neither starts nor ends with a point, and the conversion gives 5, so the box shows "5".
    ''' </summary>
    Private Sub TextBox_Dim15_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim15.Leave
        With TextBox_Dim15
            ' Backspacing the box down to "" or "." lands here and restores "0", so the field
            ' never stays blank after it loses focus.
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
                ' If the text reads as more than the Decimal range, for example "1e30" set other
                ' than by typing, the conversion throws and the text keeps the form produced by
                ' the steps above.
                Dim d As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(d.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as TextBox_Dim15_KeyPress, for this box. In an empty box the keys "," then
    ''' "5" produce "0.5": the comma is replaced by "0." and the digit passes through.
    ''' </summary>
    Private Sub TextBox_Dim16_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim16.KeyPress
        With TextBox_Dim16
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim aktText As String = .Text
                    If (aktText.IndexOf(".") > -1) Then
                        e.Handled = True
                        Exit Sub
                    ElseIf aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim aktText As String = .Text
                    ' IndexOf("0") = 0 together with Length = 1 means the text is exactly "0"; And
                    ' evaluates both tests, which is harmless here.
                    If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Traced for this box: "0012.500" reads as 12.5, is neither zero nor a bare-point case, and is
    ''' rewritten as "12.5".
    ''' </summary>
    Private Sub TextBox_Dim16_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim16.Leave
        With TextBox_Dim16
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
                ' The Double from Val is converted to Decimal implicitly, so what shows is the
                ' Decimal rendering, for example 0.1 as "0.1".
                Dim d As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(d.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Key filter for this box. A typed comma and a typed point have the same effect, so the
    ''' separator in the text is always a point.
    ''' </summary>
    Private Sub TextBox_Dim17_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim17.KeyPress
        With TextBox_Dim17
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim aktText As String = .Text
                    If (aktText.IndexOf(".") > -1) Then
                        e.Handled = True
                        Exit Sub
                    ElseIf aktText.Length = 0 Then
                        ' Because of the "0." prefix, text typed from an empty box never begins
                        ' with a bare point.
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim aktText As String = .Text
                    ' With the text "0" fully selected, typing 0 is still refused, because the
                    ' check reads the current text and not what would replace it.
                    If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' A value set in code, such as "-3.5", keeps its sign here: Val gives -3.5, which is not zero,
    ''' and the conversion renders "-3.5".
    ''' </summary>
    Private Sub TextBox_Dim17_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim17.Leave
        With TextBox_Dim17
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    ' Mid from position 1 with length Len - 1 keeps every character but the last,
                    ' removing exactly one trailing point.
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            Try
                ' The Replace also lets a comma separator that arrived other than by typing be
                ' read: ",25" gives 0.25 and is shown as "0.25".
                Dim d As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(d.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Key filter for this box, identical in its rules to the other KeyPress handlers. It touches
    ''' no other control, so each box is edited independently.
    ''' </summary>
    Private Sub TextBox_Dim18_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim18.KeyPress
        With TextBox_Dim18
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim aktText As String = .Text
                    If (aktText.IndexOf(".") > -1) Then
                        e.Handled = True
                        Exit Sub
                    ElseIf aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim aktText As String = .Text
                    If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Traced: "0.0" is read as 0 and becomes "0" in the first branch; the conversion then leaves
    ''' "0" unchanged.
    ''' </summary>
    Private Sub TextBox_Dim18_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim18.Leave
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
                ' Val ignores spaces inside the text, so " 3 . 5 " reads as 3.5 and the box then
                ' shows "3.5".
                Dim d As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(d.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Key filter for this box. Backspace passes through, so the user can delete down to "" or ".",
    ''' which the Leave handler turns into "0".
    ''' </summary>
    Private Sub TextBox_Dim19_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim19.KeyPress
        With TextBox_Dim19
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim aktText As String = .Text
                    If (aktText.IndexOf(".") > -1) Then
                        e.Handled = True
                        Exit Sub
                    ElseIf aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim aktText As String = .Text
                    If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Runs on every Leave, even when nothing was edited, so a value set in code as "2,0" is
    ''' reformatted to "2" once the box has had focus.
    ''' </summary>
    Private Sub TextBox_Dim19_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim19.Leave
        With TextBox_Dim19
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
                Dim d As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(d.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Key filter for this box. With "3.1" in the box a further point or comma is swallowed, while
    ''' digits are still accepted wherever the caret is.
    ''' </summary>
    Private Sub TextBox_Dim20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim20.KeyPress
        With TextBox_Dim20
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim aktText As String = .Text
                    If (aktText.IndexOf(".") > -1) Then
                        e.Handled = True
                        Exit Sub
                    ElseIf aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim aktText As String = .Text
                    If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Traced: "4." ends in a point, so the trailing-point branch makes it "4" before the
    ''' conversion, which also gives "4".
    ''' </summary>
    Private Sub TextBox_Dim20_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim20.Leave
        With TextBox_Dim20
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
                Dim d As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(d.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Key filter for this box. The point goes in through SelectedText, so with the caret between 1
    ''' and 2 in "12" the result is "1.2".
    ''' </summary>
    Private Sub TextBox_Dim21_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim21.KeyPress
        With TextBox_Dim21
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim aktText As String = .Text
                    If (aktText.IndexOf(".") > -1) Then
                        e.Handled = True
                        Exit Sub
                    ElseIf aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim aktText As String = .Text
                    If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Traced: ".5" is not zero and starts with a point, so it becomes "0.5"; the conversion then
    ''' renders 0.5, and the Replace keeps the point.
    ''' </summary>
    Private Sub TextBox_Dim21_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim21.Leave
        With TextBox_Dim21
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
                Dim d As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(d.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Key filter for this box. The empty-box case inserts two characters at once, "0.", rather
    ''' than the point alone.
    ''' </summary>
    Private Sub TextBox_Dim22_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim22.KeyPress
        With TextBox_Dim22
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim aktText As String = .Text
                    If (aktText.IndexOf(".") > -1) Then
                        e.Handled = True
                        Exit Sub
                    ElseIf aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim aktText As String = .Text
                    If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Traced: "100" passes all three checks unchanged and stays "100". No grouping separator
    ''' appears, because Decimal.ToString with no format writes none.
    ''' </summary>
    Private Sub TextBox_Dim22_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim22.Leave
        With TextBox_Dim22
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
                Dim d As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(d.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Key filter for this box. The zero rule reads only the text, so the caret position plays no
    ''' part in whether a 0 is refused.
    ''' </summary>
    Private Sub TextBox_Dim23_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim23.KeyPress
        With TextBox_Dim23
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim aktText As String = .Text
                    If (aktText.IndexOf(".") > -1) Then
                        e.Handled = True
                        Exit Sub
                    ElseIf aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim aktText As String = .Text
                    If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Traced: "12abc" reads as 12, because Val stops at the first character it cannot parse, so
    ''' the box shows "12".
    ''' </summary>
    Private Sub TextBox_Dim23_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim23.Leave
        With TextBox_Dim23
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
                Dim d As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(d.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Key filter for this box. Typing 0 into an empty box is allowed, since the text is not yet
    ''' "0"; a second 0 is then refused.
    ''' </summary>
    Private Sub TextBox_Dim24_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim24.KeyPress
        With TextBox_Dim24
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim aktText As String = .Text
                    If (aktText.IndexOf(".") > -1) Then
                        e.Handled = True
                        Exit Sub
                    ElseIf aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim aktText As String = .Text
                    If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Traced: "0.000001" is small but not zero, so it is kept and passes through the conversion as
    ''' "0.000001".
    ''' </summary>
    Private Sub TextBox_Dim24_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim24.Leave
        With TextBox_Dim24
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
                Dim d As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(d.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Key filter for this box: digits, backspace and one point, with a comma turned into a point.
    ''' </summary>
    Private Sub TextBox_Dim25_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim25.KeyPress
        With TextBox_Dim25
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim aktText As String = .Text
                    If (aktText.IndexOf(".") > -1) Then
                        e.Handled = True
                        Exit Sub
                    ElseIf aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim aktText As String = .Text
                    If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Traced: text "1e3" set other than by typing is read by Val as 1000, which is not zero, and
    ''' the box then shows "1000".
    ''' </summary>
    Private Sub TextBox_Dim25_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim25.Leave
        With TextBox_Dim25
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
                Dim d As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(d.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Key filter for this box. Any key that is neither a digit, backspace, comma nor point is
    ''' swallowed before it reaches the text.
    ''' </summary>
    Private Sub TextBox_Dim26_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim26.KeyPress
        With TextBox_Dim26
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim aktText As String = .Text
                    If (aktText.IndexOf(".") > -1) Then
                        e.Handled = True
                        Exit Sub
                    ElseIf aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim aktText As String = .Text
                    If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Traced: "-0.0" is read as 0 and so becomes "0" in the first branch.
    ''' </summary>
    Private Sub TextBox_Dim26_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim26.Leave
        With TextBox_Dim26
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
                Dim d As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(d.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Key filter for this box, with the same rules as the other KeyPress handlers: digits,
    ''' backspace and one point, "0." in an empty box, and no second leading zero.
    ''' </summary>
    Private Sub TextBox_Dim27_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim27.KeyPress
        With TextBox_Dim27
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim aktText As String = .Text
                    If (aktText.IndexOf(".") > -1) Then
                        e.Handled = True
                        Exit Sub
                    ElseIf aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim aktText As String = .Text
                    If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

#End Region

End Class

' Filters keystrokes and tidies the text of five numeric fields on the part editing form: length,
' alpha, beta and two length tolerances. Each field has a KeyPress handler that passes only
' digits, backspace and a single period, and a Leave handler that rewrites the text as a plain
' decimal with a period separator once focus moves away. Alpha and beta trigger the form's
' recalculation on every key release. Length recalculates when it loses focus, after its own
' rewrite. The tolerance fields are only filtered and normalised here.
Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the field to digits, backspace and at most one period. The comma and period keys both
    ''' put a period at the caret, in place of any selected text.
    ''' </summary>
    Private Sub TextBox_Length_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Length.KeyPress
        With TextBox_Length
            ' The codes are ASCII: 44 is comma, 46 period, 48 the digit zero, 49 to 57 the digits
            ' one to nine, and 8 backspace. Everything else falls to Case Else and is suppressed,
            ' including Ctrl-key characters such as the one for paste.
            Select Case Asc(e.KeyChar)
                ' The key itself is always suppressed and the separator is written by code, so a
                ' comma key yields "." and an empty field gets "0." instead of a bare ".".
                Case 44, 46 ' , \ .
                    Dim sText As String = .Text
                    ' A second separator is refused, even when the current selection covers the
                    ' existing period.
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else
                        If sText.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    Dim sText As String = .Text
                    ' A zero is refused only when the whole text is exactly "0", so "00" cannot be
                    ' typed. "0" followed by "5" still gives "05", which the Leave handler later
                    ' turns into "5".
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then e.Handled = True
                ' The digits one to nine and backspace need no check and are left to the text
                ' box's default handling.
                Case 49 To 57, 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    Private Sub TextBox_Length_Leave(sender As Object, e As EventArgs) Handles TextBox_Length.Leave
        With TextBox_Length
            ' Val reads only the leading numeric part and expects a period, so commas are mapped
            ' first. Empty text, or text that reads as zero such as ".", "0." or "0.00", collapses
            ' to "0".
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" + .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            ' The final value comes from Val again, by way of a Double and then a Decimal.
            ' Redundant zeros therefore vanish: "007" gives 7 and "3.10" gives 3.1.
            Dim myDezimal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            ' Decimal.ToString follows the current culture, which may print a comma. Swapping it
            ' back keeps the field in the period form that the KeyPress filter produces.
            .Text = Replace(myDezimal.ToString, ",", ".")
        End With

        ' The tolerance text is rebuilt only in the second tolerance mode, and only after the
        ' length text has been tidied. Mass, price, surface and volume follow the new length.
        If RadioButtonTol2.Checked Then Create_TolString()
        Show_Mass_Price_CutLoss()
        Show_Ao_V()
    End Sub

    ''' <summary>
    ''' Same filter as the length field: separator keys write a period by code, a lone "0" blocks
    ''' another zero, digits and backspace pass, and everything else is dropped.
    ''' </summary>
    Private Sub TextBox_Alpha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Alpha.KeyPress
        With TextBox_Alpha
            Select Case Asc(e.KeyChar)
                Case 44, 46 ' , \ .
                    Dim sText As String = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else
                        If sText.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    Dim sText As String = .Text
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then e.Handled = True
                Case 49 To 57, 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as for length, but nothing is recalculated on leave; the KeyUp handler
    ''' covers alpha while it is typed.
    ''' </summary>
    Private Sub TextBox_Alpha_Leave(sender As Object, e As EventArgs) Handles TextBox_Alpha.Leave
        With TextBox_Alpha
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" + .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            Dim myDezimal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(myDezimal.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Runs on every key release, even for keys the KeyPress filter rejected or arrow keys that
    ''' change nothing, so the results track the text as it is typed rather than only the tidied
    ''' value.
    ''' </summary>
    Private Sub TextBox_Alpha_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_Alpha.KeyUp
        Show_Mass_Price_CutLoss()
    End Sub

    ''' <summary>
    ''' Beta mirrors alpha: the same keystroke filter, the same normalisation on leave and a
    ''' recalculation on each key release.
    ''' </summary>
    Private Sub TextBox_Beta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Beta.KeyPress
        With TextBox_Beta
            Select Case Asc(e.KeyChar)
                Case 44, 46 ' , \ .
                    Dim sText As String = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else
                        If sText.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    Dim sText As String = .Text
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then e.Handled = True
                Case 49 To 57, 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Text pasted by mouse bypasses the KeyPress filter. Here it is reduced to its leading number,
    ''' so "1.2.3" becomes "1.2" and "abc" becomes "0".
    ''' </summary>
    Private Sub TextBox_Beta_Leave(sender As Object, e As EventArgs) Handles TextBox_Beta.Leave
        With TextBox_Beta
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" + .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            Dim myDezimal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(myDezimal.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Same live recalculation as for alpha, run before the Leave handler has tidied the text.
    ''' </summary>
    Private Sub TextBox_Beta_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_Beta.KeyUp
        Show_Mass_Price_CutLoss()
    End Sub

    ''' <summary>
    ''' The two tolerance fields use the same filter and normalisation as the others, and neither
    ''' handler pair starts any recalculation.
    ''' </summary>
    Private Sub TextBox_LTol1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_LTol1.KeyPress
        With TextBox_LTol1
            Select Case Asc(e.KeyChar)
                Case 44, 46 ' , \ .
                    Dim sText As String = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else
                        If sText.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    Dim sText As String = .Text
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then e.Handled = True
                Case 49 To 57, 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' After leaving, the first tolerance holds a plain decimal such as "0.1"; a typed "0." ends up
    ''' as "0".
    ''' </summary>
    Private Sub TextBox_LTol1_Leave(sender As Object, e As EventArgs) Handles TextBox_LTol1.Leave
        With TextBox_LTol1
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" + .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            Dim myDezimal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(myDezimal.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Identical filter for the second tolerance: at most one period, no leading double zero, and
    ''' only digits and backspace otherwise.
    ''' </summary>
    Private Sub TextBox_LTol2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_LTol2.KeyPress
        With TextBox_LTol2
            Select Case Asc(e.KeyChar)
                Case 44, 46 ' , \ .
                    Dim sText As String = .Text
                    If sText.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else
                        If sText.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    Dim sText As String = .Text
                    If sText.IndexOf("0") = 0 And sText.Length = 1 Then e.Handled = True
                Case 49 To 57, 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Identical normalisation for the second tolerance, so both tolerance fields always leave
    ''' focus holding a period-separated decimal.
    ''' </summary>
    Private Sub TextBox_LTol2_Leave(sender As Object, e As EventArgs) Handles TextBox_LTol2.Leave
        With TextBox_LTol2
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" + .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            Dim myDezimal As Decimal = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(myDezimal.ToString, ",", ".")
        End With
    End Sub

End Class

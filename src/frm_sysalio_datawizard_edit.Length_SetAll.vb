' Turns the length options and the three allowance boxes of the edit form into shared default
' values, and gives each value a button that copies it into every row of the sDW_Typ table. Each
' numeric box accepts only digits and one point. It copies its text into an sDW_Default_* field on
' every key release and is normalised on Leave. The Set-All handlers read those fields at click
' time. The length button first runs Get_LL, which validates the ticked lengths and leaves a flag
' string and an error code in shared fields; the button checks the code before writing. Each
' confirmed write stamps column 15 with today's date, refreshes the grid through Fill_DGV_HZ and
' saves through Button_Manager_SaveDB, while separate routines rename the short designation and
' rebuild the info grid.
Imports System.Drawing.Drawing2D

Partial Public Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

#Region "Länge"

    ''' <summary>
    ''' Builds sDW_DefaultChoice_LL as a 13-character string of '0'/'1' flags: position 0 for 1000,
    ''' positions 1 to 10 for 2000 through 18000, position 11 for the user length and a fixed '0' at
    ''' position 12. Each ticked length goes to DW_LengthCheck first, and iDW_Length_InputError is
    ''' read right after it. Any value above zero jumps to the message block and leaves the string
    ''' only partly built. The sub returns nothing, so callers must read iDW_Length_InputError
    ''' afterwards.
    ''' </summary>
    Private Sub Get_LL()

        ' The first flag is written by replacing this '0' rather than by appending, so the 1000
        ' block below needs no Else branch.
        sDW_DefaultChoice_LL = "0"

        If CheckBox_LL_1000.Checked = True Then
            DW_LengthCheck(1000)
            sDW_DefaultChoice_LL = "1"
            If iDW_Length_InputError > 0 Then
                GoTo Mark
            End If
        End If

        If CheckBox_LL_2000.Checked = True Then
            DW_LengthCheck(2000)
            If iDW_Length_InputError > 0 Then
                GoTo Mark
            Else
                sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "1"
            End If
        Else
            sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "0"
        End If

        If CheckBox_LL_3000.Checked = True Then
            DW_LengthCheck(3000)
            If iDW_Length_InputError > 0 Then
                GoTo Mark
            Else
                sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "1"
            End If
        Else
            sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "0"
        End If

        If CheckBox_LL_4000.Checked = True Then
            DW_LengthCheck(4000)
            If iDW_Length_InputError > 0 Then
                GoTo Mark
            Else
                sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "1"
            End If
        Else
            sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "0"
        End If

        If CheckBox_LL_5000.Checked = True Then
            DW_LengthCheck(5000)
            If iDW_Length_InputError > 0 Then
                GoTo Mark
            Else
                sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "1"
            End If
        Else
            sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "0"
        End If

        If CheckBox_LL_6000.Checked = True Then
            DW_LengthCheck(6000)
            If iDW_Length_InputError > 0 Then
                GoTo Mark
            Else
                sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "1"
            End If
        Else
            sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "0"
        End If

        If CheckBox_LL_8000.Checked = True Then
            DW_LengthCheck(8000)
            If iDW_Length_InputError > 0 Then
                GoTo Mark
            Else
                sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "1"
            End If
        Else
            sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "0"
        End If

        If CheckBox_LL_10000.Checked = True Then
            DW_LengthCheck(10000)
            If iDW_Length_InputError > 0 Then
                GoTo Mark
            Else
                sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "1"
            End If
        Else
            sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "0"
        End If

        If CheckBox_LL_12000.Checked = True Then
            DW_LengthCheck(12000)
            If iDW_Length_InputError > 0 Then
                GoTo Mark
            Else
                sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "1"
            End If
        Else
            sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "0"
        End If

        If CheckBox_LL_15000.Checked = True Then
            DW_LengthCheck(15000)
            If iDW_Length_InputError > 0 Then
                GoTo Mark
            Else
                sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "1"
            End If
        Else
            sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "0"
        End If

        If CheckBox_LL_18000.Checked = True Then
            DW_LengthCheck(18000)
            If iDW_Length_InputError > 0 Then
                GoTo Mark
            Else
                sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "1"
            End If
        Else
            sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "0"
        End If

        If CheckBox_LL_User.Checked = True Then
            ' Val only reads a point as decimal separator, so a comma is turned into a point
            ' first; "12,5" is checked as 12.5, whereas Val alone would read it as 12.
            DW_LengthCheck(Val(Replace(TextBox_LL_User.Text, ",", ".")))
            If iDW_Length_InputError > 0 Then
                GoTo Mark
            Else
                sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "1"
            End If
        Else
            sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "0"
        End If

        ' The closing '0' pads the string to 13 characters, so position 11, the user flag read by
        ' Button_SetAll_LL_Click, always exists once this line is reached.
        sDW_DefaultChoice_LL = sDW_DefaultChoice_LL & "0"

        ' Val reads the flag string as one decimal number, which is zero only when no box is
        ' ticked. With only 3000 ticked the string is "0010000000000", read as 10000000000, so the
        ' sub ends through Mark02 without a message. With nothing ticked, code 1 is set and
        ' reported below.
        If Val(sDW_DefaultChoice_LL) <> 0 Then
            GoTo Mark02
        Else
            iDW_Length_InputError = 1
        End If
Mark:
        ' Codes 2 to 6 move the focus to the box the message refers to and select its text so the
        ' user can retype at once. Code 1 concerns no single box and only shows the message. Codes
        ' 3 and 5 both point to the cut allowance box but show different texts, and any other code
        ' falls through with no message.
        Select Case iDW_Length_InputError
            Case 1
                MsgBox(sLX_MSG(79, 2), MsgBoxStyle.Critical, sLX_MSG(79, 1))
                Exit Sub
            Case 2
                TextBox_LL_User.Focus()
                TextBox_LL_User.SelectAll()
                MsgBox(sLX_MSG(71, 2), MsgBoxStyle.Critical, sLX_MSG(71, 1))
                Exit Sub
            Case 3
                TextBox_CutAdd.Focus()
                TextBox_CutAdd.SelectAll()
                MsgBox(sLX_MSG(72, 2), MsgBoxStyle.Critical, sLX_MSG(72, 1))
                Exit Sub
            Case 4
                TextBox_EndAdd.Focus()
                TextBox_EndAdd.SelectAll()
                MsgBox(sLX_MSG(73, 2), MsgBoxStyle.Critical, sLX_MSG(73, 1))
                Exit Sub
            Case 5
                TextBox_CutAdd.Focus()
                TextBox_CutAdd.SelectAll()
                MsgBox(sLX_MSG(74, 2), MsgBoxStyle.Critical, sLX_MSG(74, 1))
                Exit Sub
            Case 6
                TextBox_LLmin.Focus()
                TextBox_LLmin.SelectAll()
                MsgBox(sLX_MSG(75, 2), MsgBoxStyle.Critical, sLX_MSG(75, 1))
                Exit Sub
        End Select
Mark02:
    End Sub

    Private Sub CheckBox_LL_User_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_LL_User.CheckedChanged
        ' The user length box can only be edited while its checkbox is ticked, and ticking it
        ' moves the caret there.
        TextBox_LL_User.Enabled = CheckBox_LL_User.Checked
        If CheckBox_LL_User.Checked = True Then TextBox_LL_User.Focus()
    End Sub

    Private Sub TextBox_LL_User_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_LL_User.KeyPress
        With TextBox_LL_User
            ' Both comma and point insert "." at the caret, so the box only ever holds a
            ' point as separator. A second separator is ignored, and an empty box gets "0."
            ' instead.
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim sSearchPoint As String = .Text
                    ' The check looks at the whole text, not the selection, so a second point is
                    ' refused even when the selected part holds the existing point.
                    If sSearchPoint.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                    If sSearchPoint.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                ' A zero is refused only when the box holds exactly "0", which stops "00". Digits
                ' 1 to 9 may still follow a lone zero, as in "07", which the Leave handler turns
                ' into "7".
                Case 48
                    Dim sSearchPoint As String = .Text
                    If sSearchPoint.IndexOf("0") = 0 And sSearchPoint.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                ' Backspace is let through so the user can delete. Every other key, such as a
                ' minus sign or a letter, is swallowed, so a negative value cannot be typed.
                Case Keys.Back
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Normalises the text when the focus leaves and stores it as sDW_Default_LL_mm. Empty or
    ''' zero-valued text becomes "0", and a leading point gets a "0" in front (".5" becomes "0.5").
    ''' A trailing point is dropped ("12." becomes "12"). A leading point can appear when the caret
    ''' sits at the start of a filled box.
    ''' </summary>
    Private Sub TextBox_LL_User_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_LL_User.Leave
        With TextBox_LL_User
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then
                    .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If
            ' The value then passes through Decimal to strip surplus zeros: "007.50" is read by
            ' Val as 7.5 and written back as "7.5". Decimal.ToString follows the current culture,
            ' which may use a comma, so the comma is turned back into a point. A number too large
            ' for Decimal raises OverflowException, which is caught, and the cleaned text above is
            ' kept.
            Try
                Dim dValue As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(dValue.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
            sDW_Default_LL_mm = .Text
        End With
    End Sub

    Private Sub TextBox_LL_User_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_LL_User.KeyUp
        ' The shared value follows the text after each key release and takes the Leave clean-up.
        sDW_Default_LL_mm = Replace(TextBox_LL_User.Text, ",", ".")
    End Sub

#End Region

#Region "LLmin"

    ''' <summary>
    ''' Same key filter as the user length box: only digits, backspace and a single point (typed as
    ''' comma or point) get through.
    ''' </summary>
    Private Sub TextBox_LLmin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_LLmin.KeyPress
        With TextBox_LLmin
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim sSearchPoint As String = .Text
                    If sSearchPoint.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                    If sSearchPoint.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim sSearchPoint As String = .Text
                    If sSearchPoint.IndexOf("0") = 0 And sSearchPoint.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case Keys.Back
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same clean-up as the user length box. The result is kept in sDW_Default_LLmin, which
    ''' Button_SetAll_LLmin_Click copies into column 8 of every row.
    ''' </summary>
    Private Sub TextBox_LLmin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_LLmin.Leave
        With TextBox_LLmin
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
            sDW_Default_LLmin = .Text
        End With
    End Sub

    ''' <summary>
    ''' Between keystrokes this field can hold unnormalised text such as "12." or "07"; only the
    ''' Leave handler cleans it.
    ''' </summary>
    Private Sub TextBox_LLmin_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_LLmin.KeyUp
        sDW_Default_LLmin = Replace(TextBox_LLmin.Text, ",", ".")
    End Sub

#End Region

#Region "Zuschnitt"

    ''' <summary>
    ''' Same key filter as the user length box, for the cut allowance.
    ''' </summary>
    Private Sub TextBox_CutAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CutAdd.KeyPress
        With TextBox_CutAdd
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim sSearchPoint As String = .Text
                    If sSearchPoint.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                    If sSearchPoint.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim sSearchPoint As String = .Text
                    If sSearchPoint.IndexOf("0") = 0 And sSearchPoint.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case Keys.Back
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same clean-up as the user length box; the result in sDW_Default_CutAdd is what
    ''' Button_SetAll_CutAdd_Click writes into column 9.
    ''' </summary>
    Private Sub TextBox_CutAdd_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_CutAdd.Leave
        With TextBox_CutAdd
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
            sDW_Default_CutAdd = .Text
        End With
    End Sub

    ''' <summary>
    ''' Keeps sDW_Default_CutAdd in step with the typed text, with commas turned into points.
    ''' </summary>
    Private Sub TextBox_CutAdd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_CutAdd.KeyUp
        sDW_Default_CutAdd = Replace(TextBox_CutAdd.Text, ",", ".")
    End Sub

#End Region

#Region "EndZuschnitt"

    ''' <summary>
    ''' Same key filter as the user length box, for the end allowance.
    ''' </summary>
    Private Sub TextBox_EndAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_EndAdd.KeyPress
        With TextBox_EndAdd
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Dim sSearchPoint As String = .Text
                    If sSearchPoint.IndexOf(".") > -1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                    If sSearchPoint.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    Dim sSearchPoint As String = .Text
                    If sSearchPoint.IndexOf("0") = 0 And sSearchPoint.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                Case Keys.Back
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same clean-up as the user length box; the result in sDW_Default_EndAdd is what
    ''' Button_SetAll_EndAdd_Click writes into column 10.
    ''' </summary>
    Private Sub TextBox_EndAdd_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_EndAdd.Leave
        With TextBox_EndAdd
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
            sDW_Default_EndAdd = .Text
        End With
    End Sub

    ''' <summary>
    ''' Keeps sDW_Default_EndAdd in step with the typed text, with commas turned into points.
    ''' </summary>
    Private Sub TextBox_EndAdd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_EndAdd.KeyUp
        sDW_Default_EndAdd = Replace(TextBox_EndAdd.Text, ",", ".")
    End Sub

#End Region

#Region "Button : Alle"

    ''' <summary>
    ''' Get_LL must run first because it rebuilds sDW_DefaultChoice_LL and sets
    ''' iDW_Length_InputError. On any error the user has already seen its message, so this sub just
    ''' stops.
    ''' </summary>
    Private Sub Button_SetAll_LL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetAll_LL.Click
        Call Get_LL()
        If iDW_Length_InputError > 0 Then Exit Sub
        ' The "#1" placeholder in the message text is replaced by sDW_Bez in guillemets, so the
        ' confirmation names the item concerned.
        Dim mbResult As MsgBoxResult = MsgBox(sLX_MSG(156, 2).Replace("#1", "« " & sDW_Bez & " »"), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, sLX_MSG(156, 1))
        If mbResult = MsgBoxResult.Ok Then
            ' The long date string is converted back to a Date, so the time of day is dropped and
            ' every row gets the same stamp.
            Dim dDate As Date = Now.ToLongDateString
            ' The table holds iDW_TypAnz times iDW_MatAnz rows counted from 1; 4 types and 3
            ' materials give rows 1 to 12.
            For i = 1 To iDW_TypAnz * iDW_MatAnz
                sDW_Typ(i, 17) = sDW_DefaultChoice_LL
                ' Position 11 is the user-length flag set by Get_LL. Column 18 keeps the typed
                ' millimetre value only when that box is ticked and is otherwise reset to "0". For
                ' example, "1000000000010" has a '1' at position 11, so sDW_Default_LL_mm is
                ' stored.
                If sDW_DefaultChoice_LL.Substring(11, 1) = "1" Then
                    sDW_Typ(i, 18) = sDW_Default_LL_mm
                Else
                    sDW_Typ(i, 18) = "0"
                End If
                sDW_Typ(i, 15) = dDate
            Next i
            ' The grid is refilled from the changed table before saving, and the confirmation only
            ' appears after Button_Manager_SaveDB returns.
            Call Fill_DGV_HZ()
            Call Button_Manager_SaveDB()
            MsgBox(sLX_MSG(157, 2), MsgBoxStyle.Information, sLX_MSG(157, 1))
        End If
    End Sub

    ''' <summary>
    ''' Copies sDW_Default_LLmin into column 8 of every row with no validation step, so the text
    ''' last stored by the KeyUp or Leave handler is what gets written.
    ''' </summary>
    Private Sub Button_SetAll_LLmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetAll_LLmin.Click
        Dim mbResult As MsgBoxResult = MsgBox(sLX_MSG(158, 2).Replace("#1", "« " & sDW_Bez & " »"), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, sLX_MSG(158, 1))
        If mbResult = MsgBoxResult.Ok Then
            Dim dDate As Date = Now.ToLongDateString
            For i = 1 To iDW_TypAnz * iDW_MatAnz
                sDW_Typ(i, 8) = sDW_Default_LLmin
                sDW_Typ(i, 15) = dDate
            Next i
            Call Fill_DGV_HZ()
            Call Button_Manager_SaveDB()
            MsgBox(sLX_MSG(157, 2), MsgBoxStyle.Information, sLX_MSG(157, 1))
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the minimum length button, writing sDW_Default_CutAdd into column 9 of every
    ''' row.
    ''' </summary>
    Private Sub Button_SetAll_CutAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetAll_CutAdd.Click
        Dim mbResult As MsgBoxResult = MsgBox(sLX_MSG(159, 2).Replace("#1", "« " & sDW_Bez & " »"), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, sLX_MSG(159, 1))
        If mbResult = MsgBoxResult.Ok Then
            Dim dDate As Date = Now.ToLongDateString
            For i = 1 To iDW_TypAnz * iDW_MatAnz
                sDW_Typ(i, 9) = sDW_Default_CutAdd
                sDW_Typ(i, 15) = dDate
            Next i
            Call Fill_DGV_HZ()
            Call Button_Manager_SaveDB()
            MsgBox(sLX_MSG(157, 2), MsgBoxStyle.Information, sLX_MSG(157, 1))
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the minimum length button, writing sDW_Default_EndAdd into column 10 of
    ''' every row.
    ''' </summary>
    Private Sub Button_SetAll_EndAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetAll_EndAdd.Click
        Dim mbResult As MsgBoxResult = MsgBox(sLX_MSG(160, 2).Replace("#1", "« " & sDW_Bez & " »"), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, sLX_MSG(160, 1))
        If mbResult = MsgBoxResult.Ok Then
            Dim dDate As Date = Now.ToLongDateString
            For i = 1 To iDW_TypAnz * iDW_MatAnz
                sDW_Typ(i, 10) = sDW_Default_EndAdd
                sDW_Typ(i, 15) = dDate
            Next i
            Call Fill_DGV_HZ()
            Call Button_Manager_SaveDB()
            MsgBox(sLX_MSG(157, 2), MsgBoxStyle.Information, sLX_MSG(157, 1))
        End If
    End Sub

    ''' <summary>
    ''' Replaces the short designation sDW_BezK with sDW_BezK_New inside the names in column 1 of
    ''' every type-and-material row. It does the same in the first column of the geometry data,
    ''' which has only iDW_TypAnz rows.
    ''' </summary>
    Private Sub Button_SetAll_HZ_short_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetAll_HZ_short.Click
        ' The old value is kept so the text box can be reset if the user cancels.
        Dim sOld As String = sDW_BezK
        Dim mbResult As MsgBoxResult = MsgBox(sLX_MSG(149, 2).Replace("#1", "« " & sDW_Bez & " »"), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, sLX_MSG(149, 1))
        If mbResult = MsgBoxResult.Ok Then
            For i = 1 To iDW_TypAnz * iDW_MatAnz
                ' Replace changes every occurrence, not only a prefix: with "AB" renamed to "XY",
                ' the name "AB-AB1" becomes "XY-XY1".
                sDW_Typ(i, 1) = Replace(sDW_Typ(i, 1), sDW_BezK, sDW_BezK_New)
            Next i
            For i = 1 To iDW_TypAnz
                sDW_GeoData(i, 0) = Replace(sDW_GeoData(i, 0), sDW_BezK, sDW_BezK_New)
            Next i
            ' sDW_BezK takes the new value only after both loops, because they search for the old
            ' one.
            sDW_BezK = sDW_BezK_New
            Call Fill_DGV_HZ()
            Call Fill_DGV_Dim()
            Call Button_Manager_SaveDB()
            MsgBox(sLX_MSG(157, 2), MsgBoxStyle.Information, sLX_MSG(157, 1))
        Else
            TextBox_HZ_short.Text = sOld
        End If
        ' The button is disabled whether the rename was confirmed or cancelled.
        Button_SetAll_HZ_short.Enabled = False
    End Sub

#End Region

#Region "DataGridView : Info"

    ''' <summary>
    ''' Rebuilds the info grid from scratch, with one row for each entry 1 to iDW_GeoAnz - 1 of
    ''' sDW_GeoTypUnit. It has hidden ID and type columns and three visible text columns headed from
    ''' sLX_DataWizard_AddInfo. While rows are added, bFillMode stays True and
    ''' bDW_Info_ListPosEditor False; both are set back once the grid is filled.
    ''' </summary>
    Private Sub Fill_DGV_Info()
        bDW_Info_ListPosEditor = False
        bFillMode = True
        With DataGridView_Info
            ' Cutting to one row and then to zero columns empties the grid before new columns are
            ' added, so repeated calls do not stack columns.
            .RowCount = 1
            .CurrentCell = Nothing 'Mono: removing the columns must not leave a current cell behind
            .ColumnCount = 0
            .Refresh()
            .RowTemplate.Height = 20
            .Columns.Add("C0", "ID")
            .Columns("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("C0").Visible = False
            .Columns.Add("C1", "Typ")
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("C1").Visible = False
            .Columns.Add("C2", sLX_DataWizard_AddInfo(3))
            .Columns("C2").MinimumWidth = 40
            .Columns("C2").Width = 250
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("C2").Visible = True
            .Columns.Add("C3", sLX_DataWizard_AddInfo(4))
            .Columns("C3").MinimumWidth = 40
            .Columns("C3").Width = 80
            .Columns("C3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("C3").Visible = True
            .Columns.Add("C4", sLX_DataWizard_AddInfo(5))
            .Columns("C4").MinimumWidth = 40
            .Columns("C4").Width = 60
            .Columns("C4").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("C4").Visible = True
            Dim i As Integer
            ' Entry 0 is not shown. C0 stores the index as text, which links each row back to its
            ' entry in sDW_GeoTypUnit.
            For i = 1 To iDW_GeoAnz - 1
                ' Codes 1 and 2 carry their own label, unit and value texts in sDW_GeoTypUnit. Any
                ' other code is used as a row index into sTechnical_Values, which supplies all
                ' four cells, so code 5 shows sTechnical_Values(5, 0) to (5, 3). A colon is
                ' appended to the label in both cases.
                Select Case Val(sDW_GeoTypUnit(0, i))
                    Case 1, 2
                        .Rows.Add(New Object() {i.ToString, sDW_GeoTypUnit(0, i), sDW_GeoTypUnit(1, i) & ":", sDW_GeoTypUnit(2, i), sDW_GeoTypUnit(3, i)})
                    Case Else
                        .Rows.Add(New Object() {i.ToString, sTechnical_Values(CInt(Val(sDW_GeoTypUnit(0, i))), 0), sTechnical_Values(CInt(Val(sDW_GeoTypUnit(0, i))), 1) & ":", sTechnical_Values(CInt(Val(sDW_GeoTypUnit(0, i))), 2), sTechnical_Values(CInt(Val(sDW_GeoTypUnit(0, i))), 3)})
                End Select
            Next i
            ' Sorting is switched off so the row order keeps matching the index stored in C0.
            .Columns("C0").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C1").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C2").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C3").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C4").SortMode = DataGridViewColumnSortMode.NotSortable
            bFillMode = False
            ' When rows exist, the first one is selected and recorded as the current row, and
            ' Button_Manager_RecPos is called. Button_Manager_Info is called in every case,
            ' including an empty grid.
            If .Rows.Count > 0 Then
                .Rows(0).Selected = True
                iDW_Info_CurrentRow = 0
                If .Rows.Count = 1 Then iDW_Info_CurrentRow = 0
                bDW_Info_ListPosEditor = True
            End If
            If .Rows.Count > 0 Then
                bDW_Info_ListPosEditor = True
                Call Button_Manager_RecPos()
            End If
        End With
        Call Button_Manager_Info()
    End Sub

#End Region

End Class

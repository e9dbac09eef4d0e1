' Shows calculation results in a grid, tracks which of 31 shapes is selected, filters and
' normalizes typing in four number inputs and a count box, and fills three owner-drawn unit combo
' boxes. The radio buttons write the shared selection number iAreaCalc_Auswahl and call
' Show_Input. That number is read again by the first input's key filter and by the length-unit
' handler. The unit pointers are 1-based row numbers into sUnit_Area and sUnit_Length_Field, while
' combo indexes are 0-based, so every handoff adds or subtracts one. The count box and all three
' unit combos end by calling Calc_Area, so results follow each change.
Imports System.Globalization
Imports System.Runtime.InteropServices

Partial Public Class Form_SYSALIO_AreaCalc
    Inherits Form


    ''' <summary>
    ''' Rebuilds the results grid with three columns (label, rounded value, unit) from rows 1 to
    ''' iAreaCalc_ResultsCount of dAreaCalc_Results. Column 0 of each result row is a row number
    ''' into sTechnical_Values, and column 1 is the numeric value. Only results whose
    ''' sTechnical_Values unit marker (column 3) is "mm" or "°" get a grid row; any other marker
    ''' adds nothing.
    ''' </summary>
    Private Sub Fill_DGV_Results()

        Dim dgcStyle1 As New DataGridViewCellStyle
        With dgcStyle1

            .BackColor = Color.FromArgb(249, 164, 168)
            .SelectionBackColor = Color.Red
        End With

        With DataGridView_Results

            ' Dropping every column also drops the rows, so columns added below never pile up on
            ' top of those from an earlier call.
            .RowCount = 1
            .ColumnCount = 0
            .Refresh()

            .RowTemplate.Height = 20
            ' Column headers are taken from entries 22, 23 and 24 of sLX_PartEdit; the widths
            ' 255/90/56 are starting sizes, and the MinimumWidth values stop the user from
            ' shrinking a column below 50/50/40.
            .Columns.Add("C0", sLX_PartEdit(22))

            .Columns("C0").MinimumWidth = 50
            .Columns("C0").Width = 255
            .Columns("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns.Add("C1", sLX_PartEdit(23))

            .Columns("C1").MinimumWidth = 50
            .Columns("C1").Width = 90
            ' The value column is right-aligned so that digits of different results line up.
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns.Add("C2", sLX_PartEdit(24))
            .Columns("C2").MinimumWidth = 40
            .Columns("C2").Width = 56
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            For i = 1 To iAreaCalc_ResultsCount

                ' Values are rounded to iAreaCalc_Dec places, formatted invariantly and then given
                ' a comma separator. For example, 12.34567 with 2 places becomes 12.35, then
                ' "12.35", then "12,35". Math.Round rounds halves to even, so 2.5 at 0 places
                ' shows "2", and "G" switches to exponent form for very small values, such as
                ' 0.00001 giving "1E-05".
                If sTechnical_Values(dAreaCalc_Results(i, 0), 3) = "mm" Then
                    ' Length results take the short name of the currently selected length unit as
                    ' their unit text, so the unit shown in the grid changes with ComboBox_Unit_L.
                    .Rows.Add(sTechnical_Values(dAreaCalc_Results(i, 0), 1) & " " &
                              sTechnical_Values(dAreaCalc_Results(i, 0), 2) & ":",
                              Replace(Math.Round(dAreaCalc_Results(i, 1), iAreaCalc_Dec).ToString("G",
                                      System.Globalization.CultureInfo.InvariantCulture), ".", ","),
                              sUnit_Length_Field(iAreaCalc_Unit_L_Pointer, 1))


                ElseIf sTechnical_Values(dAreaCalc_Results(i, 0), 3) = "°" Then
                    ' Angle results always show "°", whatever length unit is selected.
                    .Rows.Add(sTechnical_Values(dAreaCalc_Results(i, 0), 1) & " " &
                              sTechnical_Values(dAreaCalc_Results(i, 0), 2) & ":",
                              Replace(Math.Round(dAreaCalc_Results(i, 1), iAreaCalc_Dec).ToString("G",
                                      System.Globalization.CultureInfo.InvariantCulture), ".", ","),
                              "°")
                End If

            Next
        End With

    End Sub
    ''' <summary>
    ''' Both the button being unchecked and the one being checked can raise CheckedChanged. The
    ''' Checked test lets only the newly chosen button set the selection number and call Show_Input.
    ''' Each of the 31 handlers stores the number in its own name.
    ''' </summary>
    Private Sub RadioButton_Area1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area1.CheckedChanged
        If RadioButton_Area1.Checked = True Then
            iAreaCalc_Auswahl = 1 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area2.CheckedChanged
        If RadioButton_Area2.Checked = True Then
            iAreaCalc_Auswahl = 2 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area3.CheckedChanged
        If RadioButton_Area3.Checked = True Then
            iAreaCalc_Auswahl = 3 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area4.CheckedChanged
        If RadioButton_Area4.Checked = True Then
            iAreaCalc_Auswahl = 4 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area5.CheckedChanged
        If RadioButton_Area5.Checked = True Then
            iAreaCalc_Auswahl = 5 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area6.CheckedChanged
        If RadioButton_Area6.Checked = True Then
            iAreaCalc_Auswahl = 6 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area7.CheckedChanged
        If RadioButton_Area7.Checked = True Then
            iAreaCalc_Auswahl = 7 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area8.CheckedChanged
        If RadioButton_Area8.Checked = True Then
            iAreaCalc_Auswahl = 8 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area9_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area9.CheckedChanged
        If RadioButton_Area9.Checked = True Then
            iAreaCalc_Auswahl = 9 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area10_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area10.CheckedChanged
        If RadioButton_Area10.Checked = True Then
            iAreaCalc_Auswahl = 10 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area11_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area11.CheckedChanged
        If RadioButton_Area11.Checked = True Then
            iAreaCalc_Auswahl = 11 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area12_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area12.CheckedChanged
        If RadioButton_Area12.Checked = True Then
            iAreaCalc_Auswahl = 12 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area13_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area13.CheckedChanged
        If RadioButton_Area13.Checked = True Then
            iAreaCalc_Auswahl = 13 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area14_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area14.CheckedChanged
        If RadioButton_Area14.Checked = True Then
            iAreaCalc_Auswahl = 14 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area15_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area15.CheckedChanged
        If RadioButton_Area15.Checked = True Then
            iAreaCalc_Auswahl = 15 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area16_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area16.CheckedChanged
        If RadioButton_Area16.Checked = True Then
            iAreaCalc_Auswahl = 16 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area17_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area17.CheckedChanged
        If RadioButton_Area17.Checked = True Then
            iAreaCalc_Auswahl = 17 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area18_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area18.CheckedChanged
        If RadioButton_Area18.Checked = True Then
            iAreaCalc_Auswahl = 18 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area19_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area19.CheckedChanged
        If RadioButton_Area19.Checked = True Then
            iAreaCalc_Auswahl = 19 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area20_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area20.CheckedChanged
        If RadioButton_Area20.Checked = True Then
            iAreaCalc_Auswahl = 20 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area21_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area21.CheckedChanged
        If RadioButton_Area21.Checked = True Then
            iAreaCalc_Auswahl = 21 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area22_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area22.CheckedChanged
        If RadioButton_Area22.Checked = True Then
            iAreaCalc_Auswahl = 22 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area23_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area23.CheckedChanged
        If RadioButton_Area23.Checked = True Then
            iAreaCalc_Auswahl = 23 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area24_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area24.CheckedChanged
        If RadioButton_Area24.Checked = True Then
            iAreaCalc_Auswahl = 24 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area25_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area25.CheckedChanged
        If RadioButton_Area25.Checked = True Then
            iAreaCalc_Auswahl = 25 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area26_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area26.CheckedChanged
        If RadioButton_Area26.Checked = True Then
            iAreaCalc_Auswahl = 26 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area27_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area27.CheckedChanged
        If RadioButton_Area27.Checked = True Then
            iAreaCalc_Auswahl = 27 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area28_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area28.CheckedChanged
        If RadioButton_Area28.Checked = True Then
            iAreaCalc_Auswahl = 28 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area29_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area29.CheckedChanged
        If RadioButton_Area29.Checked = True Then
            iAreaCalc_Auswahl = 29 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area30_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area30.CheckedChanged
        If RadioButton_Area30.Checked = True Then
            iAreaCalc_Auswahl = 30 : Show_Input()
        End If
    End Sub
    Private Sub RadioButton_Area31_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Area31.CheckedChanged
        If RadioButton_Area31.Checked = True Then
            iAreaCalc_Auswahl = 31 : Show_Input()
        End If
    End Sub


    ''' <summary>
    ''' Filters keys by character code: 44 comma and 46 period become one period, 48 is '0', 49 to
    ''' 57 are '1' to '9', and 8 is backspace. Any other character, including control characters
    ''' such as Ctrl+V, is swallowed by setting e.Handled.
    ''' </summary>
    Private Sub TextBox_Inp1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Inp1.KeyPress
        With TextBox_Inp1
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    Select Case iAreaCalc_Auswahl
                        ' For selections 29 and 30 this box takes no decimal separator at all, so
                        ' only whole numbers can be typed there.
                        Case 29, 30 : e.Handled = True
                        Case Else
                            ' A second separator is rejected, so the text never holds more than
                            ' one period.
                            If .Text.IndexOf(".") > -1 Then e.Handled = True : Exit Sub
                            ' Typing a separator into an empty box gives "0.". Otherwise the
                            ' period is inserted at the caret, replacing any selected text. In
                            ' both cases the original key is suppressed so that a comma never
                            ' reaches the text.
                            If .Text.Length = 0 Then : .AppendText("0.") : e.Handled = True
                            Else : .SelectedText = "." : e.Handled = True
                            End If
                    End Select

                Case 48
                    ' A second zero is refused only when the whole text is "0", which blocks "00".
                    ' "05" can still be typed and is turned into "5" when the box loses focus.
                    If .Text.IndexOf("0") = 0 And .Text.Length = 1 Then e.Handled = True : Exit Sub

                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Normalizes the text on focus loss. Empty or zero-valued text becomes "0", a leading period
    ''' gets a "0" prefix and a trailing period is cut off. The text is then parsed with Val, which
    ''' reads only a period as the separator, and rewritten from a Decimal. For example, ".50"
    ''' becomes "0.50", then 0.5, then "0.5", and "007" becomes "7".
    ''' </summary>
    Private Sub TextBox_Inp1_Leave(sender As Object, e As EventArgs) Handles TextBox_Inp1.Leave
        With TextBox_Inp1
            ' Val returning 0 also catches text such as "0.000", which therefore ends up as "0".
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then : .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then : .Text = "0" & .Text
                Else
                    If Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then : .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If
            End If
            Dim p As Decimal = Val(Replace(.Text, ",", "."))
            ' Decimal.ToString follows the current culture and may write a comma, so the comma is
            ' turned back into a period to keep the stored text in the form that Val and the key
            ' filter expect.
            .Text = Replace(p.ToString(), ",", ".")
        End With
    End Sub
    ''' <summary>
    ''' Same key filter as the first input, except that a decimal separator is accepted in every
    ''' selection.
    ''' </summary>
    Private Sub TextBox_Inp2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Inp2.KeyPress
        With TextBox_Inp2
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    If .Text.IndexOf(".") > -1 Then e.Handled = True : Exit Sub
                    If .Text.Length = 0 Then : .AppendText("0.") : e.Handled = True
                    Else : .SelectedText = "." : e.Handled = True
                    End If
                Case 48
                    If .Text.IndexOf("0") = 0 And .Text.Length = 1 Then e.Handled = True : Exit Sub
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Same normalization as the first input: blank or zero gives "0", stray leading or trailing
    ''' periods are repaired, and the text is rewritten from the parsed Decimal with a period
    ''' separator.
    ''' </summary>
    Private Sub TextBox_Inp2_Leave(sender As Object, e As EventArgs) Handles TextBox_Inp2.Leave
        With TextBox_Inp2
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then : .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then : .Text = "0" & .Text
                Else
                    If Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then : .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If
            End If
            Dim p As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(p.ToString(), ",", ".")
        End With
    End Sub
    ''' <summary>
    ''' Same key filter as the second input: one period at most, comma turned into period, no "00",
    ''' and only digits and backspace otherwise.
    ''' </summary>
    Private Sub TextBox_Inp3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Inp3.KeyPress
        With TextBox_Inp3
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    If .Text.IndexOf(".") > -1 Then e.Handled = True : Exit Sub
                    If .Text.Length = 0 Then : .AppendText("0.") : e.Handled = True
                    Else : .SelectedText = "." : e.Handled = True
                    End If
                Case 48
                    If .Text.IndexOf("0") = 0 And .Text.Length = 1 Then e.Handled = True : Exit Sub
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Same focus-loss normalization as the other inputs, leaving a plain number with a period
    ''' separator, such as "3." becoming "3".
    ''' </summary>
    Private Sub TextBox_Inp3_Leave(sender As Object, e As EventArgs) Handles TextBox_Inp3.Leave
        With TextBox_Inp3
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then : .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then : .Text = "0" & .Text
                Else
                    If Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then : .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If
            End If
            Dim p As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(p.ToString(), ",", ".")
        End With
    End Sub
    ''' <summary>
    ''' Same key filter as the second and third inputs.
    ''' </summary>
    Private Sub TextBox_Inp4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Inp4.KeyPress
        With TextBox_Inp4
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    If .Text.IndexOf(".") > -1 Then e.Handled = True : Exit Sub
                    If .Text.Length = 0 Then : .AppendText("0.") : e.Handled = True
                    Else : .SelectedText = "." : e.Handled = True
                    End If
                Case 48
                    If .Text.IndexOf("0") = 0 And .Text.Length = 1 Then e.Handled = True : Exit Sub
                Case 49 To 57
                Case 8
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Same focus-loss normalization as the other three inputs.
    ''' </summary>
    Private Sub TextBox_Inp4_Leave(sender As Object, e As EventArgs) Handles TextBox_Inp4.Leave
        With TextBox_Inp4
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then : .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then : .Text = "0" & .Text
                Else
                    If Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then : .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If
            End If
            Dim p As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(p.ToString(), ",", ".")
        End With
    End Sub
    ''' <summary>
    ''' The count box accepts only the digits 0 to 9 and backspace, with no separator, so only whole
    ''' numbers can be typed.
    ''' </summary>
    Private Sub TextBox_Anz_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Anz.KeyPress
        With TextBox_Anz
            Select Case Asc(e.KeyChar)
                Case 48 To 57
                Case 8
                Case Else : e.Handled = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Rewrites the count from its parsed value and then enforces a minimum of 1. For example,
    ''' "007" becomes "7", while "" or "0" parse to 0 and are replaced by "1".
    ''' </summary>
    Private Sub TextBox_Anz_Leave(sender As Object, e As EventArgs) Handles TextBox_Anz.Leave
        With TextBox_Anz
            Dim p As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(p.ToString(), ",", ".")
            If Val(.Text) < 1 Then .Text = "1"

        End With
    End Sub
    ''' <summary>
    ''' Calc_Area runs after every key release in the count box, so it sees the raw text, which can
    ''' be empty or "0" until Leave enforces the minimum of 1.
    ''' </summary>
    Private Sub TextBox_Anz_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_Anz.KeyUp
        Call Calc_Area()
    End Sub
    ''' <summary>
    ''' Lists each area unit as "column 1 - column 3" of sUnit_Area for rows 1 to iUnit_Area_Count.
    ''' It then selects the stored 1-based pointer minus one, which must lie within the list or
    ''' SelectedIndex throws. A change of selection raises SelectedIndexChanged, which recalculates.
    ''' </summary>
    Private Sub Fill_Combo_Unit_A()
        With ComboBox_Unit_A
            .Items.Clear()
            For i = 1 To iUnit_Area_Count
                .Items.Add(sUnit_Area(i, 1) & " - " & sUnit_Area(i, 3))
            Next
            .SelectedIndex = iAreaCalc_Unit_A_Pointer - 1
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Draws each list entry itself. Hot or selected entries get the system highlight background.
    ''' Other entries alternate by index: even ones, such as 0 and 2, get the grey-blue (225, 228,
    ''' 232) and odd ones get WhiteSmoke. The text is drawn from the top-left corner of the entry's
    ''' bounds in the supplied fore colour.
    ''' </summary>
    Private Sub ComboBox_Unit_A_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Unit_A.DrawItem

        ' An index below zero means there is no entry to draw, and reading Items with it would
        ' fail.
        If e.Index < 0 Then Exit Sub
        Dim Text = CStr(ComboBox_Unit_A.Items(e.Index))

        ' The masks are combined with Or, so either state flag alone is enough to pick the
        ' highlight background.
        If ((e.State And DrawItemState.HotLight) Or ((e.State And DrawItemState.Selected))) <> 0 Then
            e.DrawBackground()
        Else
            Dim bkcolor As Color
            If e.Index Mod 2 = 0 Then bkcolor = Color.FromArgb(225, 228, 232) _
                Else bkcolor = Color.WhiteSmoke
            Using bkBrush As New SolidBrush(bkcolor)
                e.Graphics.FillRectangle(bkBrush, e.Bounds)
            End Using
        End If

        Using textBrush As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(Text, e.Font, textBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub
    ''' <summary>
    ''' Turns the 0-based combo index back into the 1-based pointer, so the pointer is 0 whenever
    ''' nothing is selected. The side label then shows that unit's short name, and the results are
    ''' recalculated in the new unit.
    ''' </summary>
    Private Sub ComboBox_Unit_A_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Unit_A.SelectedIndexChanged

        iAreaCalc_Unit_A_Pointer = ComboBox_Unit_A.SelectedIndex + 1
        ULabel_A.Text = sUnit_Area(iAreaCalc_Unit_A_Pointer, 1)
        Call Calc_Area()
    End Sub
    ''' <summary>
    ''' Only opens the list and never closes it. Focus then moves to Button_Focus instead of staying
    ''' on this button.
    ''' </summary>
    Private Sub Button_Combo_Unit_A_Click(sender As Object, e As EventArgs) Handles Button_Combo_Unit_A.Click
        With ComboBox_Unit_A
            If Not .DroppedDown Then .DroppedDown = True
        End With
        Button_Focus.Focus()

    End Sub
    ''' <summary>
    ''' Draws from the same sUnit_Area table as the area combo but keeps its own pointer,
    ''' iAreaCalc_Unit_Ages_Pointer, so the two combos can show different units.
    ''' </summary>
    Private Sub Fill_Combo_Unit_Ages()
        With ComboBox_Unit_Ages
            .Items.Clear()
            For i = 1 To iUnit_Area_Count
                .Items.Add(sUnit_Area(i, 1) & " - " & sUnit_Area(i, 3))
            Next
            .SelectedIndex = iAreaCalc_Unit_Ages_Pointer - 1
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Same alternating-colour drawing as the area unit combo.
    ''' </summary>
    Private Sub ComboBox_Unit_Ages_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Unit_Ages.DrawItem

        If e.Index < 0 Then Exit Sub
        Dim Text = CStr(ComboBox_Unit_Ages.Items(e.Index))

        If ((e.State And DrawItemState.HotLight) Or ((e.State And DrawItemState.Selected))) <> 0 Then
            e.DrawBackground()
        Else
            Dim bkcolor As Color
            If e.Index Mod 2 = 0 Then bkcolor = Color.FromArgb(225, 228, 232) _
                Else bkcolor = Color.WhiteSmoke
            Using bkBrush As New SolidBrush(bkcolor)
                e.Graphics.FillRectangle(bkBrush, e.Bounds)
            End Using
        End If

        Using textBrush As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(Text, e.Font, textBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub
    ''' <summary>
    ''' Same 1-based pointer update, label refresh and recalculation as the area unit combo, but for
    ''' the Ages pointer and label.
    ''' </summary>
    Private Sub ComboBox_Unit_Ages_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Unit_Ages.SelectedIndexChanged
        iAreaCalc_Unit_Ages_Pointer = ComboBox_Unit_Ages.SelectedIndex + 1
        ULabel_Ages.Text = sUnit_Area(iAreaCalc_Unit_Ages_Pointer, 1)
        Call Calc_Area()
    End Sub
    ''' <summary>
    ''' Opens the Ages list if it is closed, then moves focus to Button_Focus, as the other combo
    ''' buttons do.
    ''' </summary>
    Private Sub Button_Combo_Unit_Ages_Click(sender As Object, e As EventArgs) Handles Button_Combo_Unit_Ages.Click
        With ComboBox_Unit_Ages
            If Not .DroppedDown Then .DroppedDown = True
        End With
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' Lists length units as "column 1 - column 3" of sUnit_Length_Field for rows 1 to
    ''' iUnit_Length_Count, and selects the stored 1-based pointer minus one.
    ''' </summary>
    Private Sub Fill_Combo_Unit_L()
        With ComboBox_Unit_L
            .Items.Clear()
            For i = 1 To iUnit_Length_Count
                .Items.Add(sUnit_Length_Field(i, 1) & " - " & sUnit_Length_Field(i, 3))
            Next
            .SelectedIndex = iAreaCalc_Unit_L_Pointer - 1
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Same alternating-colour drawing as the other two unit combos.
    ''' </summary>
    Private Sub ComboBox_Unit_L_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Unit_L.DrawItem

        If e.Index < 0 Then Exit Sub
        Dim Text = CStr(ComboBox_Unit_L.Items(e.Index))

        If ((e.State And DrawItemState.HotLight) Or ((e.State And DrawItemState.Selected))) <> 0 Then
            e.DrawBackground()
        Else
            Dim bkcolor As Color
            If e.Index Mod 2 = 0 Then bkcolor = Color.FromArgb(225, 228, 232) _
                Else bkcolor = Color.WhiteSmoke
            Using bkBrush As New SolidBrush(bkcolor)
                e.Graphics.FillRectangle(bkBrush, e.Bounds)
            End Using
        End If

        Using textBrush As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(Text, e.Font, textBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub
    ''' <summary>
    ''' Stores the new length pointer and shows the unit in full on the base label. It then updates
    ''' the unit label of each of the four inputs that measures a length in the current selection,
    ''' and finally recalculates.
    ''' </summary>
    Private Sub ComboBox_Unit_L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Unit_L.SelectedIndexChanged

        iAreaCalc_Unit_L_Pointer = ComboBox_Unit_L.SelectedIndex + 1
        Label_BaseUnit_L.Text = sUnit_Length_Field(iAreaCalc_Unit_L_Pointer, 1) & " - " & sUnit_Length_Field(iAreaCalc_Unit_L_Pointer, 3)
        ' Field 3 of each input slot in sAreaCalc_Input holds, as text, a row number into
        ' sTechnical_Values. Only when that row's unit marker is "mm" does the label follow the
        ' length unit, so angle inputs keep their own label. For example, if slot 2 of the current
        ' selection holds "7" and row 7 is marked "mm", then ULabel_Inp2 takes the new short unit
        ' name.
        If sTechnical_Values(Val(sAreaCalc_Input(iAreaCalc_Auswahl, 1, 3)), 3) = "mm" Then
            Me.ULabel_Inp1.Text = sUnit_Length_Field(iAreaCalc_Unit_L_Pointer, 1)
        End If
        If sTechnical_Values(Val(sAreaCalc_Input(iAreaCalc_Auswahl, 2, 3)), 3) = "mm" Then
            Me.ULabel_Inp2.Text = sUnit_Length_Field(iAreaCalc_Unit_L_Pointer, 1)
        End If
        If sTechnical_Values(Val(sAreaCalc_Input(iAreaCalc_Auswahl, 3, 3)), 3) = "mm" Then
            Me.ULabel_Inp3.Text = sUnit_Length_Field(iAreaCalc_Unit_L_Pointer, 1)
        End If
        If sTechnical_Values(Val(sAreaCalc_Input(iAreaCalc_Auswahl, 4, 3)), 3) = "mm" Then
            Me.ULabel_Inp4.Text = sUnit_Length_Field(iAreaCalc_Unit_L_Pointer, 1)
        End If

        ' Recalculates only after all four labels are updated, so the labels and the new results
        ' agree on the unit.
        Call Calc_Area()
    End Sub
    ''' <summary>
    ''' Opens the length list if it is closed, then moves focus to Button_Focus.
    ''' </summary>
    Private Sub Button_Combo_Unit_L_Click(sender As Object, e As EventArgs) Handles Button_Combo_Unit_L.Click
        With ComboBox_Unit_L
            If Not .DroppedDown Then .DroppedDown = True
        End With
        Button_Focus.Focus()
    End Sub
End Class

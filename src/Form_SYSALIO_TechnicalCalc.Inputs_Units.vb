' Event handlers for the input side of the technical calculator form: seven dimension text boxes,
' material selection, four unit combo boxes and the graphics zoom window toggle. Each dimension
' box filters keystrokes in KeyPress and rewrites its text to a plain number with a "." separator
' in Leave. The material dialog hands its choice back through the form-wide fields iTC_MatTableNo
' and sTC_Mat, which Show_Material reads before it calls Calc_Technical. Each unit combo is filled
' from a 1-based unit table and stores its choice as a 1-based pointer field, and every selection
' change calls Show_Results.
Partial Public Class Form_SYSALIO_TechnicalCalc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the zoom window on each click, using bZoomWindow_GFX_Show as the record of whether
    ''' it is open; bTechCalc_ZoomWindow_GFX_Show is set True on every click, whether the window
    ''' opens or closes.
    ''' </summary>
    Private Sub Button_ZoomWindow_GFX_Click(sender As Object, e As EventArgs) Handles Button_ZoomWindow_GFX.Click

        Dim MODE_WINDOW_VISIBLE As Boolean = True
        Const MODE_WINDOW_INVISIBLE As Boolean = False

        Button_Focus.Focus()

        bTechCalc_ZoomWindow_GFX_Show = True

        ' The window is placed one pixel past the right edge of this form's client width, level
        ' with its top: with Location (100, 50) and ClientSize.Width 600 it goes to (701, 50).
        Dim p As New Point()         ' Will hold the coordinates of the window
        p.X = Location.X + ClientSize.Width + 1
        p.Y = Location.Y

        Form_SYSALIO_ZoomWindow_GFX.Location = p    ' Place the window

        ' The flag, not the window's own visibility, decides the branch, so it must stay in step
        ' with the window. When opening, the picture is handed over before Show so the window
        ' appears with this form's current image.
        If bZoomWindow_GFX_Show = MODE_WINDOW_VISIBLE Then
            bZoomWindow_GFX_Show = MODE_WINDOW_INVISIBLE
            Form_SYSALIO_ZoomWindow_GFX.Close()
        Else
            bZoomWindow_GFX_Show = MODE_WINDOW_VISIBLE
            Form_SYSALIO_ZoomWindow_GFX.PictureBox_GFX.Image = PictureBox_GFX.Image
            Form_SYSALIO_ZoomWindow_GFX.Show()
        End If

    End Sub

    ''' <summary>
    ''' Only digits, backspace and one decimal separator get through, so the minus sign, letters and
    ''' spaces are dropped and negative values cannot be typed. A comma and a period are both turned
    ''' into ".".
    ''' </summary>
    Private Sub TextBox_Dim1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim1.KeyPress
        With TextBox_Dim1
            Select Case Asc(e.KeyChar)
                ' The typed key itself is always suppressed and a "." is inserted at the caret,
                ' replacing any selection. Once the text holds a ".", further separators are
                ' dropped. An empty field gets "0." so the value never starts with the separator.
                Case 44, 46
                    ' Behandeln von , oder . als Dezimalzeichen.
                    Dim strText As String = .Text
                    If strText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf strText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                ' A "0" is dropped only when the whole text is exactly "0", which stops "00"; a
                ' "0" typed after other digits, as in "10" or "0.05", is kept.
                Case 48
                    ' Behandeln des Texts "0"
                    Dim strText As String = .Text
                    ' The test looks at the text, not the caret, so "05" can still be made by
                    ' typing "5" and then a "0" in front of it; the Leave handler later turns that
                    ' into "5".
                    If (strText.IndexOf("0") = 0 And strText.Length = 1) Then
                        e.Handled = True
                    End If
                ' Digits 1 to 9 and backspace fall through without setting Handled, so the TextBox
                ' inserts or deletes them normally.
                Case 49 To 57
                    ' Behandeln der Ziffern 1 bis 9
                Case 8
                    ' Rücktaste zulassen
                Case Else
                    'Unterdrücken von sonstigen Zeichen.
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Normalises the text when focus leaves so later code always finds a plain number with "." as
    ''' separator. Commas are mapped to "." before each Val call because Val only reads a "." as a
    ''' decimal point and stops at the first character it cannot parse.
    ''' </summary>
    Private Sub TextBox_Dim1_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim1.Leave

        With TextBox_Dim1
            ' Empty text, a lone ".", "0." and "0.000" all give Val = 0 and become "0"; the later
            ' branches are then skipped.
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" + .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If

            ' Reparsing through Decimal drops leading zeros and trailing fractional zeros:
            ' "007.50" gives 7.5 and ends as "7.5". Decimal.ToString follows the current culture
            ' and may write ",", so the result is turned back to ".".
            Dim dValue As Decimal
            dValue = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dValue.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as TextBox_Dim1: typing "," into "3" at the end gives "3.", and a second ","
    ''' or "." into "3.2" is ignored.
    ''' </summary>
    Private Sub TextBox_Dim2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim2.KeyPress
        With TextBox_Dim2
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' Behandeln von , oder . als Dezimalzeichen.
                    Dim strText As String = .Text
                    If strText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf strText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    ' Behandeln des Texts "0"
                    Dim strText As String = .Text
                    If (strText.IndexOf("0") = 0 And strText.Length = 1) Then
                        e.Handled = True
                    End If
                Case 49 To 57
                    ' Behandeln der Ziffern 1 bis 9
                Case 8
                    ' Rücktaste zulassen
                Case Else
                    'Unterdrücken von sonstigen Zeichen.
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as TextBox_Dim1_Leave: "0.250" ends as "0.25" and "" ends as "0".
    ''' </summary>
    Private Sub TextBox_Dim2_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim2.Leave
        With TextBox_Dim2
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" + .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If

            Dim dValue As Decimal
            dValue = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dValue.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as TextBox_Dim1; a "." typed over a selected "45" in "1456" replaces the
    ''' selection, giving "1.6".
    ''' </summary>
    Private Sub TextBox_Dim3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim3.KeyPress
        With TextBox_Dim3
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' Behandeln von , oder . als Dezimalzeichen.
                    Dim strText As String = .Text
                    If strText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf strText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    ' Behandeln des Texts "0"
                    Dim strText As String = .Text
                    If (strText.IndexOf("0") = 0 And strText.Length = 1) Then
                        e.Handled = True
                    End If
                Case 49 To 57
                    ' Behandeln der Ziffern 1 bis 9
                Case 8
                    ' Rücktaste zulassen
                Case Else
                    'Unterdrücken von sonstigen Zeichen.
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as TextBox_Dim1_Leave: "040." first loses the trailing "." and then its
    ''' leading zero through the Decimal round trip, ending as "40".
    ''' </summary>
    Private Sub TextBox_Dim3_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim3.Leave
        With TextBox_Dim3
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" + .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If

            Dim dValue As Decimal
            dValue = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dValue.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as TextBox_Dim1; a separator pressed in an empty box gives "0." so the text
    ''' never begins with the separator.
    ''' </summary>
    Private Sub TextBox_Dim4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim4.KeyPress
        With TextBox_Dim4
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' Behandeln von , oder . als Dezimalzeichen.
                    Dim strText As String = .Text
                    If strText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf strText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    ' Behandeln des Texts "0"
                    Dim strText As String = .Text
                    If (strText.IndexOf("0") = 0 And strText.Length = 1) Then
                        e.Handled = True
                    End If
                Case 49 To 57
                    ' Behandeln der Ziffern 1 bis 9
                Case 8
                    ' Rücktaste zulassen
                Case Else
                    'Unterdrücken von sonstigen Zeichen.
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as TextBox_Dim1_Leave: ".75" becomes "0.75" and keeps that form after the
    ''' Decimal round trip.
    ''' </summary>
    Private Sub TextBox_Dim4_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim4.Leave
        With TextBox_Dim4
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" + .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If

            Dim dValue As Decimal
            dValue = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dValue.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as TextBox_Dim1; with the text "0", pressing "0" again does nothing, while
    ''' "5" gives "05".
    ''' </summary>
    Private Sub TextBox_Dim5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim5.KeyPress
        With TextBox_Dim5
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' Behandeln von , oder . als Dezimalzeichen.
                    Dim strText As String = .Text
                    If strText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf strText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    ' Behandeln des Texts "0"
                    Dim strText As String = .Text
                    If (strText.IndexOf("0") = 0 And strText.Length = 1) Then
                        e.Handled = True
                    End If
                Case 49 To 57
                    ' Behandeln der Ziffern 1 bis 9
                Case 8
                    ' Rücktaste zulassen
                Case Else
                    'Unterdrücken von sonstigen Zeichen.
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as TextBox_Dim1_Leave: "05" parses to 5 and is written back as "5".
    ''' </summary>
    Private Sub TextBox_Dim5_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim5.Leave
        With TextBox_Dim5
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" + .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If

            Dim dValue As Decimal
            dValue = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dValue.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as TextBox_Dim1; any key outside digits, backspace, "," and "." is
    ''' swallowed.
    ''' </summary>
    Private Sub TextBox_Dim6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim6.KeyPress
        With TextBox_Dim6
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' Behandeln von , oder . als Dezimalzeichen.
                    Dim strText As String = .Text
                    If strText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf strText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    ' Behandeln des Texts "0"
                    Dim strText As String = .Text
                    If (strText.IndexOf("0") = 0 And strText.Length = 1) Then
                        e.Handled = True
                    End If
                Case 49 To 57
                    ' Behandeln der Ziffern 1 bis 9
                Case 8
                    ' Rücktaste zulassen
                Case Else
                    'Unterdrücken von sonstigen Zeichen.
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as TextBox_Dim1_Leave: "0.0" parses to zero and is written as "0".
    ''' </summary>
    Private Sub TextBox_Dim6_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim6.Leave
        With TextBox_Dim6
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" + .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If

            Dim dValue As Decimal
            dValue = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dValue.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as TextBox_Dim1; once the text holds a ".", both "," and "." are ignored
    ''' wherever the caret is.
    ''' </summary>
    Private Sub TextBox_Dim7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim7.KeyPress
        With TextBox_Dim7
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' Behandeln von , oder . als Dezimalzeichen.
                    Dim strText As String = .Text
                    If strText.IndexOf(".") > -1 Then
                        e.Handled = True
                    ElseIf strText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                Case 48
                    ' Behandeln des Texts "0"
                    Dim strText As String = .Text
                    If (strText.IndexOf("0") = 0 And strText.Length = 1) Then
                        e.Handled = True
                    End If
                Case 49 To 57
                    ' Behandeln der Ziffern 1 bis 9
                Case 8
                    ' Rücktaste zulassen
                Case Else
                    'Unterdrücken von sonstigen Zeichen.
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as TextBox_Dim1_Leave: "2.500" ends as "2.5".
    ''' </summary>
    Private Sub TextBox_Dim7_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim7.Leave
        With TextBox_Dim7
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" + .Text
            ElseIf Len(.Text) > 1 AndAlso Mid(.Text, Len(.Text), 1) = "." Then
                .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If

            Dim dValue As Decimal
            dValue = CDec(Val(Replace(.Text, ",", ".")))
            .Text = Replace(dValue.ToString, ",", ".")
        End With
    End Sub

    ''' <summary>
    ''' Opens the material selection dialog modally; the dialog's result comes back only through
    ''' shared fields, not a return value.
    ''' </summary>
    Private Sub Button_Select_Material_Click(sender As Object, e As EventArgs) Handles Button_Select_Material.Click
        Button_Focus.Focus()
        ' The mode value is set before the dialog opens so the dialog can read it while it loads.
        iMaterialEditor_Mode = 4
        frm_sysalio_material_select.ShowDialog()
        ' A table number of 0 leaves the current material label and results unchanged.
        If iTC_MatTableNo <> 0 Then
            Show_Material()
        End If
    End Sub

    ''' <summary>
    ''' Builds the material label from the selected record's three name fields and then
    ''' recalculates.
    ''' </summary>
    Private Sub Show_Material()
        ' Val turns a missing or non-numeric field into 0, which falls into Case Else.
        Dim dLeadName As Double = Val(sTC_Mat(4))

        ' The field picks which name leads and which two go in brackets: 1 gives "name1  (name2 /
        ' name3)", 2 gives "name2  (name1 / name3)", and any other value gives "name3  (name2 /
        ' name1)".
        Select Case dLeadName
            Case 1
                Label_Mat_Text.Text = sTC_Mat(1) + "  " + "(" + sTC_Mat(2) + " / " + sTC_Mat(3) + ")"
            Case 2
                Label_Mat_Text.Text = sTC_Mat(2) + "  " + "(" + sTC_Mat(1) + " / " + sTC_Mat(3) + ")"
            Case Else
                Label_Mat_Text.Text = sTC_Mat(3) + "  " + "(" + sTC_Mat(2) + " / " + sTC_Mat(1) + ")"
        End Select
        ' The value is shown with "," in place of "." as the decimal separator.
        Label_Rho_Text.Text = Replace(sTC_Mat(7), ".", ",")

        ' Calc_Technical runs only after both labels are set, so it follows every material change.
        Calc_Technical()
    End Sub

    ''' <summary>
    ''' Rebuilds the Aq unit list from rows 1 to iUnit_Area_Count of sUnit_Area, each shown as
    ''' column 1, " - ", column 3.
    ''' </summary>
    Private Sub Fill_Combo_Unit_Aq()
        With ComboBox_Unit_Aq
            .Items.Clear()

            For Cnt As Integer = 1 To iUnit_Area_Count
                .Items.Add(sUnit_Area(Cnt, 1) + " - " + sUnit_Area(Cnt, 3))
            Next

            ' Pointers are 1-based and combo indexes 0-based: pointer 3 selects index 2, the third
            ' row. If this changes the selection, ComboBox_Unit_Aq_SelectedIndexChanged runs and
            ' writes the pointer back.
            .SelectedIndex = iTC_Unit_Area_Aq_Pointer - 1
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Draws each list row with alternating background colours unless it is hot-lit or selected.
    ''' </summary>
    Private Sub ComboBox_Unit_Aq_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Unit_Aq.DrawItem
        ' An index below zero means there is no item to draw, so nothing is painted.
        If e.Index < 0 Then Return
        Dim StrSource As String = CType(ComboBox_Unit_Aq.Items(e.Index), String)

        ' Hot-lit or selected rows use the system background so the highlight stays visible.
        If (e.State And DrawItemState.HotLight) Or (e.State And DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            ' Even indexes, starting with the first row at index 0, get the light grey-blue shade;
            ' odd indexes get WhiteSmoke.
            Dim brushColor As Color = CType(IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            Using cellBrush As SolidBrush = New SolidBrush(brushColor)
                e.Graphics.FillRectangle(cellBrush, e.Bounds)
            End Using
        End If

        ' Text is drawn at the top-left corner of the row bounds in the colour supplied with the
        ' event.
        Using sBrush As SolidBrush = New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(StrSource, e.Font, sBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    ''' <summary>
    ''' Opens the drop-down from the separate button and then moves focus to Button_Focus, as the
    ''' other buttons in this file do.
    ''' </summary>
    Private Sub Button_Combo_Unit_Aq_Click(sender As Object, e As EventArgs) Handles Button_Combo_Unit_Aq.Click
        With ComboBox_Unit_Aq
            If Not .DroppedDown Then .DroppedDown = True
        End With
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' Stores the choice as a 1-based pointer, shows column 1 of that row in the unit label, and
    ''' refreshes the results in the new unit: index 0 gives pointer 1 and row 1.
    ''' </summary>
    Private Sub ComboBox_Unit_Aq_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Unit_Aq.SelectedIndexChanged
        iTC_Unit_Area_Aq_Pointer = ComboBox_Unit_Aq.SelectedIndex + 1
        ULabel_Aq.Text = sUnit_Area(iTC_Unit_Area_Aq_Pointer, 1)

        Show_Results()
    End Sub

#Region "Fill_Combo_Unit_Aoa"
    ''' <summary>
    ''' Uses the same area table as the Aq list but its own pointer, so the two area values can be
    ''' shown in different units.
    ''' </summary>
    Private Sub Fill_Combo_Unit_Aoa()
        With ComboBox_Unit_Aoa
            .Items.Clear()

            For Cnt As Integer = 1 To iUnit_Area_Count
                .Items.Add(sUnit_Area(Cnt, 1) + " - " + sUnit_Area(Cnt, 3))
            Next

            .SelectedIndex = iTC_Unit_Area_Aoa_Pointer - 1
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Same alternating-row drawing as ComboBox_Unit_Aq_DrawItem.
    ''' </summary>
    Private Sub ComboBox_Unit_Aoa_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Unit_Aoa.DrawItem
        If e.Index < 0 Then Return
        Dim StrSource As String = CType(ComboBox_Unit_Aoa.Items(e.Index), String)

        If (e.State And DrawItemState.HotLight) Or (e.State And DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            Dim brushColor As Color = CType(IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            Using cellBrush As SolidBrush = New SolidBrush(brushColor)
                e.Graphics.FillRectangle(cellBrush, e.Bounds)
            End Using
        End If

        Using sBrush As SolidBrush = New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(StrSource, e.Font, sBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    ''' <summary>
    ''' Same drop-down and focus handling as Button_Combo_Unit_Aq_Click.
    ''' </summary>
    Private Sub Button_Combo_Unit_Aoa_Click(sender As Object, e As EventArgs) Handles Button_Combo_Unit_Aoa.Click
        With ComboBox_Unit_Aoa
            If Not .DroppedDown Then .DroppedDown = True
        End With
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' Same pointer update as the Aq handler, but it writes iTC_Unit_Area_Aoa_Pointer and
    ''' ULabel_Aoa only.
    ''' </summary>
    Private Sub ComboBox_Unit_Aoa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Unit_Aoa.SelectedIndexChanged
        iTC_Unit_Area_Aoa_Pointer = ComboBox_Unit_Aoa.SelectedIndex + 1
        ULabel_Aoa.Text = sUnit_Area(iTC_Unit_Area_Aoa_Pointer, 1)

        Show_Results()
    End Sub
#End Region 'Fill_Combo_Unit_Aoa'

#Region "Fill_Combo_Unit_Vol"
    ''' <summary>
    ''' Fills from sUnit_Volume and iUnit_Volume_Count; the index set here is
    ''' iTC_Unit_Volume_Pointer minus 1.
    ''' </summary>
    Private Sub Fill_Combo_Unit_Vol()
        With ComboBox_Unit_Vol
            .Items.Clear()

            For Cnt As Integer = 1 To iUnit_Volume_Count
                .Items.Add(sUnit_Volume(Cnt, 1) + " - " + sUnit_Volume(Cnt, 3))
            Next

            .SelectedIndex = iTC_Unit_Volume_Pointer - 1
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Same alternating-row drawing as ComboBox_Unit_Aq_DrawItem.
    ''' </summary>
    Private Sub ComboBox_Unit_Vol_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Unit_Vol.DrawItem
        If e.Index < 0 Then Return
        Dim StrSource As String = CType(ComboBox_Unit_Vol.Items(e.Index), String)

        If (e.State And DrawItemState.HotLight) Or (e.State And DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            Dim brushColor As Color = CType(IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            Using cellBrush As SolidBrush = New SolidBrush(brushColor)
                e.Graphics.FillRectangle(cellBrush, e.Bounds)
            End Using
        End If

        Using sBrush As SolidBrush = New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(StrSource, e.Font, sBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    ''' <summary>
    ''' Same drop-down and focus handling as Button_Combo_Unit_Aq_Click.
    ''' </summary>
    Private Sub Button_Combo_Unit_Vol_Click(sender As Object, e As EventArgs) Handles Button_Combo_Unit_Vol.Click
        With ComboBox_Unit_Vol
            If Not .DroppedDown Then .DroppedDown = True
        End With
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' Index 1 gives pointer 2, so ULabel_Vol shows column 1 of the second volume row before the
    ''' results are redrawn.
    ''' </summary>
    Private Sub ComboBox_Unit_Vol_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Unit_Vol.SelectedIndexChanged
        iTC_Unit_Volume_Pointer = ComboBox_Unit_Vol.SelectedIndex + 1
        ULabel_Vol.Text = sUnit_Volume(iTC_Unit_Volume_Pointer, 1)

        Show_Results()
    End Sub
#End Region 'Fill_Combo_Unit_Vol'

#Region "Fill_Combo_Unit_Mass"
    ''' <summary>
    ''' Fills from sUnit_Mass_Field and iUnit_Mass_Count; the index set here is
    ''' iTC_Unit_Mass_Pointer minus 1.
    ''' </summary>
    Private Sub Fill_Combo_Unit_Mass()
        With ComboBox_Unit_Mass
            .Items.Clear()

            For Cnt As Integer = 1 To iUnit_Mass_Count
                .Items.Add(sUnit_Mass_Field(Cnt, 1) + " - " + sUnit_Mass_Field(Cnt, 3))
            Next

            .SelectedIndex = iTC_Unit_Mass_Pointer - 1
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Same alternating-row drawing as ComboBox_Unit_Aq_DrawItem.
    ''' </summary>
    Private Sub ComboBox_Unit_Mass_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Unit_Mass.DrawItem
        If e.Index < 0 Then Return
        Dim StrSource As String = CType(ComboBox_Unit_Mass.Items(e.Index), String)

        If (e.State And DrawItemState.HotLight) Or (e.State And DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            Dim brushColor As Color = CType(IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            Using cellBrush As SolidBrush = New SolidBrush(brushColor)
                e.Graphics.FillRectangle(cellBrush, e.Bounds)
            End Using
        End If

        Using sBrush As SolidBrush = New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(StrSource, e.Font, sBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    ''' <summary>
    ''' Same drop-down and focus handling as Button_Combo_Unit_Aq_Click.
    ''' </summary>
    Private Sub Button_Combo_Unit_Mass_Click(sender As Object, e As EventArgs) Handles Button_Combo_Unit_Mass.Click
        With ComboBox_Unit_Mass
            If Not .DroppedDown Then .DroppedDown = True
        End With
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' The pointer is derived from the new index and must be set before the label lookup and
    ''' Show_Results, which both depend on it.
    ''' </summary>
    Private Sub ComboBox_Unit_Mass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Unit_Mass.SelectedIndexChanged
        iTC_Unit_Mass_Pointer = ComboBox_Unit_Mass.SelectedIndex + 1
        ULabel_Mass.Text = sUnit_Mass_Field(iTC_Unit_Mass_Pointer, 1)

        Show_Results()
    End Sub
#End Region 'Fill_Combo_Unit_Mass'

End Class

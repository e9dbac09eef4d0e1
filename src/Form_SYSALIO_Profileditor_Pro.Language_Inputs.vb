' Partial form class that labels the profile editor, filters and normalises its numeric text
' boxes, fills and draws the price-unit combo box, and ends the dialog through the Apply and
' Cancel buttons. Each numeric box follows one pattern: KeyPress lets only digits, one decimal
' point and backspace through, Leave rewrites the text as a tidy invariant number, and KeyUp on
' some boxes refreshes the info grid through Fill_DGV_Info. The combo keeps two pointers into
' sUnit_BasicPrice, an absolute row and a position among SYSALIO rows, and its
' SelectedIndexChanged handler turns one into the other. Results reach other code through shared
' variables such as dPEdi_BarLength_mm, bProfilEditor_Accept and iPE_Pro_InputError.
Partial Public Class Form_SYSALIO_Profileditor_Pro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every caption comes from sLX_General, sLX_ProfilEditor or sLX_PartEdit by fixed index, so
    ''' calling this again after those arrays are reloaded relabels the whole form.
    ''' </summary>
    Private Sub Language_Set()
        Me.Text = sLX_General(1)
        Button_Cancel.Text = sLX_General(11)
        Button_Apply.Text = sLX_General(12)

        Label_Head.Text = sLX_ProfilEditor(1)
        Label_HZ.Text = sLX_PartEdit(8)
        Label_ArtikelNr.Text = sLX_PartEdit(52) & ":"
        Label_Length_Available.Text = sLX_ProfilEditor(25)
        CheckBox_LL_1000.Text = sLX_ProfilEditor(33)
        CheckBox_LL_2000.Text = sLX_ProfilEditor(34)
        CheckBox_LL_3000.Text = sLX_ProfilEditor(35)
        CheckBox_LL_4000.Text = sLX_ProfilEditor(36)
        CheckBox_LL_5000.Text = sLX_ProfilEditor(37)
        CheckBox_LL_6000.Text = sLX_ProfilEditor(38)
        CheckBox_LL_8000.Text = sLX_ProfilEditor(39)
        CheckBox_LL_10000.Text = sLX_ProfilEditor(40)
        CheckBox_LL_12000.Text = sLX_ProfilEditor(41)
        CheckBox_LL_15000.Text = sLX_ProfilEditor(42)
        CheckBox_LL_18000.Text = sLX_ProfilEditor(43)
        ' The user-length check box has no text of its own, and Label_LL_User next to the text box
        ' carries the caption.
        CheckBox_LL_User.Text = ""
        Label_LL_User.Text = sLX_ProfilEditor(7) & ":"
        Label_Supplier.Text = sLX_PartEdit(53) & ":"
        Label_BasicPrice.Text = sLX_PartEdit(54) & ":"
        Label_LLmin.Text = sLX_PartEdit(33) & ":"
        Label_CutAdd.Text = sLX_PartEdit(34) & ":"
        Label_EndAdd.Text = sLX_ProfilEditor(31) & ":"
        Label_ClampAdd.Text = sLX_ProfilEditor(32) & ":"
        Label_Bem.Text = sLX_ProfilEditor(8) & ":"
        Label_Date.Text = sLX_ProfilEditor(9) & ":"
        Label_KGM.Text = sLX_ProfilEditor(12) & ":"
        Label_HGW.Text = sLX_ProfilEditor(13) & ":"
        Label_CurrencyUnit.Text = sLX_ProfilEditor(24) & ":"
        Label_Equate_LL.Text = sLX_ProfilEditor(26) & ":"

        ' RemoveAll clears the tooltips of every control on ToolTip1, so repeated calls leave no
        ' stale text, and any control not set below ends up with no tooltip.
        ToolTip1.RemoveAll()
        ToolTip1.SetToolTip(PictureBox_Warning_Option, sLX_ProfilEditor(2))
        ToolTip1.SetToolTip(Button_EquateMass, sLX_ProfilEditor(17))
        ' The three pictures for the cut, end and clamp additions share one tooltip text, index
        ' 21.
        ToolTip1.SetToolTip(PictureBox_CutAdd_global, sLX_ProfilEditor(21))
        ToolTip1.SetToolTip(PictureBox_EndAdd_global, sLX_ProfilEditor(21))
        ToolTip1.SetToolTip(PictureBox_ClampAdd_global, sLX_ProfilEditor(21))
        ' The two strings are joined with a line break, so this tooltip shows two lines.
        ToolTip1.SetToolTip(PictureBox_Info_LLmin, sLX_ProfilEditor(3) & vbNewLine +
                                                  sLX_ProfilEditor(4))

        Label_SW.Text = sLX_General(29)
    End Sub


    ''' <summary>
    ''' Filters typed characters so the field can only hold an unsigned decimal number, and
    ''' TextBox_LL_User_Leave tidies whatever gets through.
    ''' </summary>
    Private Sub TextBox_LL_User_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_LL_User.KeyPress
        With TextBox_LL_User
            Select Case Asc(e.KeyChar)
                ' Comma and period both insert "." at the caret, in place of any selected text, and
                ' an empty field gets "0.". A second separator is rejected.
                Case 44, 46
                    'Komma und . werden zu . umgewandelt
                    Dim s As String = .Text
                    If s.IndexOf(".") > -1 Then
                        'Es ist schon ein Komma vorhanden
                        e.Handled = True
                        Exit Sub
                    Else
                        If s.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                ' A zero is refused only when the whole text is already exactly "0", so "00"
                ' cannot be typed, but "0" followed by "5" gives "05", which Leave turns into "5".
                Case 48
                    '0 nicht
                    Dim s As String = .Text
                    If s.IndexOf("0") = 0 And s.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                ' Digits 1 to 9 and backspace leave e.Handled False, so the text box inserts or
                ' deletes them as usual.
                Case 49 To 57
                    'Zahlen normal zulassen
                Case 8
                    'backspace normal zulassen

                Case Else
                    ' Letters, spaces, the minus sign and control characters other than backspace
                    ' are swallowed, so a negative value cannot be typed.
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Rewrites the text when focus leaves: empty text or a zero value becomes "0", a leading point
    ''' gets a zero ("0.5" from ".5"), and a trailing point is dropped ("12" from "12.").
    ''' </summary>
    Private Sub TextBox_LL_User_Leave(sender As Object, e As System.EventArgs) Handles TextBox_LL_User.Leave
        With TextBox_LL_User
            ' Val reads only a period as the decimal separator, whatever the culture, which is why
            ' any comma is turned into a period first; "Or" does not short-circuit, but Val of
            ' empty text is 0 anyway.
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                ' The length guard leaves a lone "." alone, but the first branch has already
                ' turned that into "0", since Val(".") is 0.
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            ' The round trip through Decimal drops leading zeros and trailing decimal zeros:
            ' "007.50" becomes 7.5 and then "7.5".
            Try
                Dim dVal As Decimal = Val(Replace(.Text, ",", "."))
                ' Decimal.ToString follows the current culture and may write a comma, so the comma
                ' is turned back into a period to keep the text in the form Val reads.
                .Text = Replace(dVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    Private Sub TextBox_LL_User_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_LL_User.KeyUp
        ' KeyUp comes after KeyPress has changed the text, so the shared bar length always follows
        ' the latest input, even before Leave tidies it; Val stops at the first character it
        ' cannot read.
        dPEdi_BarLength_mm = Val(Replace(TextBox_LL_User.Text, ",", "."))

        ' The warning picture is shown on every key release in this box, including keys that
        ' change nothing, and the info grid is rebuilt to match.
        PictureBox_Warning_Option.Visible = True
        Fill_DGV_Info()
    End Sub

    ''' <summary>
    ''' Column 1 of sUnit_BasicPrice holds the text shown for a unit and column 4 the tag checked
    ''' against "SYSALIO". A SYSALIO pointer of 0 gives SelectedIndex -1, which leaves the combo
    ''' with no selection.
    ''' </summary>
    Private Sub Fill_Combo_Unit_BasicPrice()
        With ComboBox_Unit_BasicPrice
            .Items.Clear()
            ' Fills the combo with SYSALIO units only and turns the absolute table pointer into a
            ' 1-based position among them. The pointer is read after the Add, so a SYSALIO unit gets
            ' its own position. A non-SYSALIO unit gets the position of the last SYSALIO unit before it,
            ' and if no row matches, the previous value stays. When the SelectedIndex assignment
            ' after the loop changes the selection, it raises SelectedIndexChanged, which writes
            ' the absolute pointer back and refreshes the info grid.
            For ii = 1 To iUnit_BasicPrice_Count
                'Nur SYSALIO Einheiten
                If Trim(sUnit_BasicPrice(ii, 4)) = "SYSALIO" Then .Items.Add(sUnit_BasicPrice(ii, 1))
                'Pointer auf die zugewiesene Einheit
                If ii = iPE_PriceUnitPointerAbsolut Then iPE_PriceUnitPointerSYSALIO = .Items.Count
            Next
            'Die Combo hat 1 als untersten Index!!!
            .SelectedIndex = iPE_PriceUnitPointerSYSALIO - 1
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' The combo's items are drawn by this handler: a hot or selected item gets the system
    ''' highlight background, and every other item gets a striped background, with its text drawn in
    ''' the colour the system gives.
    ''' </summary>
    Private Sub ComboBox_Unit_BasicPrice_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_Unit_BasicPrice.DrawItem
        ' An index of -1 comes with no item to draw, for example when the list is empty, and
        ' reading Items with it would throw.
        If e.Index < 0 Then Exit Sub
        Dim str As String = CStr(ComboBox_Unit_BasicPrice.Items.Item(e.Index))
        If ((e.State And DrawItemState.HotLight) = DrawItemState.HotLight) OrElse ((e.State And DrawItemState.Selected) = DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            Dim brush As Brush

            ' Even rows get a light blue-grey and odd rows WhiteSmoke; IIf returns Object, so
            ' CType turns the result back into a Color.
            brush = New SolidBrush(CType(IIf(e.Index Mod 2 = 0, _
            Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color))

            e.Graphics.FillRectangle(brush, e.Bounds)
            brush.Dispose()
        End If
        Using textBrush As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(str, e.Font, textBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    ''' <summary>
    ''' Opens the combo's list when it is closed, then always moves focus to Button_Focus.
    ''' </summary>
    Private Sub Button_Combo_Unit_BasicPrice_Click(sender As Object, e As System.EventArgs) Handles Button_Combo_Unit_BasicPrice.Click
        With ComboBox_Unit_BasicPrice
            If .DroppedDown = False Then
                .DroppedDown = True
            End If
        End With
        Button_Focus.Focus()
    End Sub


    ''' <summary>
    ''' Turns the selected position, which counts only SYSALIO units, back into the absolute row in
    ''' sUnit_BasicPrice, then shows that unit in the price label and rebuilds the info grid.
    ''' </summary>
    Private Sub ComboBox_Unit_BasicPrice_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox_Unit_BasicPrice.SelectedIndexChanged
        Dim i As Integer = 0
        With ComboBox_Unit_BasicPrice
            For ii = 1 To iUnit_BasicPrice_Count
                'nur der SYSALIO
                If Trim(sUnit_BasicPrice(ii, 4)) = "SYSALIO" Then i += 1
                ' i counts only SYSALIO rows, so it reaches SelectedIndex + 1 on the matching SYSALIO
                ' unit, and ii is then that unit's position in the full table. Example: with tags
                ' SYSALIO, other, SYSALIO, SelectedIndex 1 gives an absolute pointer of 3. With no
                ' selection (SelectedIndex -1) the test 0 = 0 holds on the first row, and the
                ' pointer becomes 1.
                If i = .SelectedIndex + 1 Then
                    iPE_PriceUnitPointerAbsolut = ii
                    Exit For
                End If
            Next
            ' This 1-based position is written to iPEdi_PriceUnitPointerSYSALIO, while
            ' Fill_Combo_Unit_BasicPrice reads iPE_PriceUnitPointerSYSALIO.
            iPEdi_PriceUnitPointerSYSALIO = .SelectedIndex + 1
            ' If no row matched in the loop, the absolute pointer keeps its earlier value, and the
            ' label shows that row's unit.
            ULabel_BasicPrice.Text = sUnit_BasicPrice(iPE_PriceUnitPointerAbsolut, 1)
        End With
        Fill_DGV_Info()
    End Sub

    ''' <summary>
    ''' Same key filter as TextBox_LL_User_KeyPress: one decimal point taken from a comma or period,
    ''' no "00", digits and backspace only.
    ''' </summary>
    Private Sub TextBox_BasicPrice_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_BasicPrice.KeyPress
        With TextBox_BasicPrice
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    'Komma und . werden zu . umgewandelt
                    Dim s As String = .Text
                    If s.IndexOf(".") > -1 Then
                        'Es ist schon ein Komma vorhanden
                        e.Handled = True
                        Exit Sub
                    Else
                        If s.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    '0 nicht
                    Dim s As String = .Text
                    If s.IndexOf("0") = 0 And s.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                    'Zahlen normal zulassen
                Case 8
                    'backspace normal zulassen

                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as TextBox_LL_User_Leave, applied to the basic price.
    ''' </summary>
    Private Sub TextBox_BasicPrice_Leave(sender As Object, e As System.EventArgs) Handles TextBox_BasicPrice.Leave
        With TextBox_BasicPrice
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Try
                Dim dVal As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(dVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Unlike the user-length box, this KeyUp stores no value and does not show the warning
    ''' picture; it only rebuilds the info grid from the current texts.
    ''' </summary>
    Private Sub TextBox_BasicPrice_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_BasicPrice.KeyUp
        Fill_DGV_Info()
    End Sub

    ''' <summary>
    ''' Same key filter as the other numeric boxes; the value of this field is the minimum that
    ''' PE_LengthCheck compares against for error 6.
    ''' </summary>
    Private Sub TextBox_LLmin_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_LLmin.KeyPress
        With TextBox_LLmin
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    'Komma und . werden zu . umgewandelt
                    Dim s As String = .Text
                    If s.IndexOf(".") > -1 Then
                        'Es ist schon ein Komma vorhanden
                        e.Handled = True
                        Exit Sub
                    Else
                        If s.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    '0 nicht
                    Dim s As String = .Text
                    If s.IndexOf("0") = 0 And s.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                    'Zahlen normal zulassen
                Case 8
                    'backspace normal zulassen

                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as the other Leave handlers, so PE_LengthCheck reads a plain invariant
    ''' number here.
    ''' </summary>
    Private Sub TextBox_LLmin_Leave(sender As Object, e As System.EventArgs) Handles TextBox_LLmin.Leave
        With TextBox_LLmin
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Try
                Dim dVal As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(dVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Same key filter; the cut addition is counted once in PE_LengthCheck.
    ''' </summary>
    Private Sub TextBox_CutAdd_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CutAdd.KeyPress
        With TextBox_CutAdd
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    'Komma und . werden zu . umgewandelt
                    Dim s As String = .Text
                    If s.IndexOf(".") > -1 Then
                        'Es ist schon ein Komma vorhanden
                        e.Handled = True
                        Exit Sub
                    Else
                        If s.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    '0 nicht
                    Dim s As String = .Text
                    If s.IndexOf("0") = 0 And s.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                    'Zahlen normal zulassen
                Case 8
                    'backspace normal zulassen

                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as the other Leave handlers.
    ''' </summary>
    Private Sub TextBox_CutAdd_Leave(sender As Object, e As System.EventArgs) Handles TextBox_CutAdd.Leave
        With TextBox_CutAdd
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Try
                Dim dVal As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(dVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Same key filter; the end addition is counted twice in PE_LengthCheck, once for each end.
    ''' </summary>
    Private Sub TextBox_EndAdd_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_EndAdd.KeyPress
        With TextBox_EndAdd
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    'Komma und . werden zu . umgewandelt
                    Dim s As String = .Text
                    If s.IndexOf(".") > -1 Then
                        'Es ist schon ein Komma vorhanden
                        e.Handled = True
                        Exit Sub
                    Else
                        If s.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    '0 nicht
                    Dim s As String = .Text
                    If s.IndexOf("0") = 0 And s.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                    'Zahlen normal zulassen
                Case 8
                    'backspace normal zulassen

                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as the other Leave handlers.
    ''' </summary>
    Private Sub TextBox_EndAdd_Leave(sender As Object, e As System.EventArgs) Handles TextBox_EndAdd.Leave
        With TextBox_EndAdd
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Try
                Dim dVal As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(dVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Same key filter as the other numeric boxes.
    ''' </summary>
    Private Sub TextBox_HGW_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_HGW.KeyPress
        With TextBox_HGW
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    'Komma und . werden zu . umgewandelt
                    Dim s As String = .Text
                    If s.IndexOf(".") > -1 Then
                        'Es ist schon ein Komma vorhanden
                        e.Handled = True
                        Exit Sub
                    Else
                        If s.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    '0 nicht
                    Dim s As String = .Text
                    If s.IndexOf("0") = 0 And s.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                    'Zahlen normal zulassen
                Case 8
                    'backspace normal zulassen

                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as the other Leave handlers.
    ''' </summary>
    Private Sub TextBox_HGW_Leave(sender As Object, e As System.EventArgs) Handles TextBox_HGW.Leave
        With TextBox_HGW
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Try
                Dim dVal As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(dVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the info grid after each key release, so the grid follows the raw text before Leave
    ''' tidies it.
    ''' </summary>
    Private Sub TextBox_HGW_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_HGW.KeyUp
        Fill_DGV_Info()
    End Sub

    ''' <summary>
    ''' Same key filter as the other numeric boxes.
    ''' </summary>
    Private Sub TextBox_KGM_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_KGM.KeyPress
        With TextBox_KGM
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    'Komma und . werden zu . umgewandelt
                    Dim s As String = .Text
                    If s.IndexOf(".") > -1 Then
                        'Es ist schon ein Komma vorhanden
                        e.Handled = True
                        Exit Sub
                    Else
                        If s.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    '0 nicht
                    Dim s As String = .Text
                    If s.IndexOf("0") = 0 And s.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                    End If
                Case 49 To 57
                    'Zahlen normal zulassen
                Case 8
                    'backspace normal zulassen

                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same normalisation as the other Leave handlers.
    ''' </summary>
    Private Sub TextBox_KGM_Leave(sender As Object, e As System.EventArgs) Handles TextBox_KGM.Leave
        With TextBox_KGM
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Try
                Dim dVal As Decimal = Val(Replace(.Text, ",", "."))
                .Text = Replace(dVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the info grid after each key release, as for TextBox_HGW.
    ''' </summary>
    Private Sub TextBox_KGM_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox_KGM.KeyUp
        Fill_DGV_Info()
    End Sub

    ''' <summary>
    ''' Clears the accept flag before closing, so code reading bProfilEditor_Accept after the form
    ''' closes treats the edits as rejected.
    ''' </summary>
    Private Sub Button_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Button_Cancel.Click
        'Alle Daten zurück
        bProfilEditor_Accept = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' The accept flag and bProjectChanged_Calc are both set before the data check, so when
    ''' bPE_Data_OK comes back False the form stays open with both flags already True.
    ''' </summary>
    Private Sub Button_Apply_Click(sender As System.Object, e As System.EventArgs) Handles Button_Apply.Click
        bProfilEditor_Accept = True
        'Zu übergebende Daten einsammeln
        Actualize_Data()

        bProjectChanged_Calc = True

        If bPE_Data_OK Then Me.Close()
    End Sub

    ''' <summary>
    ''' Compares the additions and the minimum length against the bar length dPE_L and leaves an
    ''' error code in iPE_Pro_InputError, 0 when nothing fails. Each failing test overwrites the one
    ''' before, so only the last failure is kept.
    ''' </summary>
    Private Sub PE_LengthCheck(ByVal dPE_L As Decimal)
        iPE_Pro_InputError = 0
        ' Code 2: the user length is ticked but its text is empty or zero.
        If CheckBox_LL_User.Checked And Val(Replace(TextBox_LL_User.Text, ",", ".")) = 0 Then
            iPE_Pro_InputError = 2
        End If
        ' Code 3: the cut addition alone reaches the bar length. When both additions are
        ' non-negative, any input that sets 3 or 4 also meets the test for 5, so 5 is what
        ' remains.
        If Val(Replace(TextBox_CutAdd.Text, ",", ".")) >= dPE_L Then
            iPE_Pro_InputError = 3
        End If
        ' Code 4: the end addition counted at both ends reaches the bar length, e.g. 2 × 60 = 120
        ' ≥ 100.
        If 2 * Val(Replace(TextBox_EndAdd.Text, ",", ".")) >= dPE_L Then
            iPE_Pro_InputError = 4
        End If
        ' Code 5: both end additions plus the cut reach the bar length. With length 100, cut 120
        ' and end 10, code 3 is set first, then 20 + 120 = 140 ≥ 100 replaces it with 5.
        If 2 * Val(Replace(TextBox_EndAdd.Text, ",", ".")) + _
            Val(Replace(TextBox_CutAdd.Text, ",", ".")) >= dPE_L Then
            iPE_Pro_InputError = 5
        End If
        ' Code 6: length plus all additions stays below the minimum. With length 6000, end 20 and
        ' cut 5, the total 6045 is under a minimum of 7000, so the code is 6.
        If 2 * Val(Replace(TextBox_EndAdd.Text, ",", ".")) + _
           Val(Replace(TextBox_CutAdd.Text, ",", ".")) + _
           dPE_L < Val(Replace(TextBox_LLmin.Text, ",", ".")) Then
            iPE_Pro_InputError = 6
        End If
    End Sub

End Class

''' <summary>
''' Computes how far a part grows or shrinks between a reference temperature T0 and a minimum and
''' maximum temperature, using ΔL = L0 · α · ΔT, and shows material data and six results in two
''' grids. Load lays out the form, restores the length and reference temperature and, for a preset
''' material ID, copies that material's row and fills the material grid, which also parses the
''' twelve coefficients. Calc_DeltaL is the one calculation path, and it keeps every result in the
''' dDeltaLCalc_ variables that the grid, copy and print read. bDeltaLCalc_Start blocks it while
''' Load sets controls, and per-box key filters and Leave handlers keep each text readable by Val.
''' </summary>
Public Class frm_sysalio_delta_l_calc
    Private Sub frm_sysalio_delta_l_calc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' AutoScaleMode is only overridden when slot 1 of iASM_Other holds 1; the mode itself is
        ' taken from slot 0.
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)
        ' Set before any control is touched: the radio-button handlers and Fill_DGV_Mat below call
        ' Calc_DeltaL, which does nothing while this flag is True, so half-initialised inputs are
        ' neither read nor validated.
        bDeltaLCalc_Start = True
        ' Button_Focus is moved outside the client area; handlers later call its Focus to take
        ' keyboard focus off the visible controls without showing a focus cue.
        Button_Focus.Top = -100
        Button_Focus.Left = -200
        ' Both panels start at the same top, so they sit side by side and the client width below
        ' is the sum of their widths plus one pixel.
        Panel_Mat.Top = 39
        Panel_Input.Top = 39
        ' The button bar sits one pixel below the material panel, and the client height leaves 44
        ' pixels for it.
        Panel_Buttonbar.Top = Panel_Mat.Top + Panel_Mat.Height + 1
        Me.ClientSize = New Size(Panel_Mat.Width + Panel_Input.Width + 1, Panel_Buttonbar.Top + 44)
        ' Bar buttons are right-aligned at 116 pixels each: Cancel ends 10 pixels from the right
        ' edge, and Print and Copy follow with 6-pixel gaps. With a client width of 800, Cancel
        ' starts at 674, Print at 552 and Copy at 430.
        Button_Cancel.Left = ClientSize.Width - 116 - 10
        Button_Print.Left = Button_Cancel.Left - 116 - 6
        Button_Copy.Left = Button_Print.Left - 116 - 6
        'Für die einzelnen Bereiche: Set Buttonfarben
        Dim C As Control
        ' Only direct children of each panel are styled, since Controls is not searched
        ' recursively; material-panel buttons get Button_Border_Color, while the button bar and
        ' the decimals panel use the bar border colour.
        For Each C In Panel_Mat.Controls
            If TypeOf C Is Button Then
                CType(C, Button).BackColor = Button_BG_Color
                CType(C, Button).FlatStyle = FlatStyle.Flat
                CType(C, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(C, Button).FlatAppearance.BorderSize = 1
                CType(C, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(C, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        For Each C In Panel_Buttonbar.Controls
            If TypeOf C Is Button Then
                CType(C, Button).BackColor = Button_BG_Color
                CType(C, Button).FlatStyle = FlatStyle.Flat
                CType(C, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(C, Button).FlatAppearance.BorderSize = 1
                CType(C, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(C, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        For Each C In Panel_Dec.Controls
            If TypeOf C Is Button Then
                CType(C, Button).BackColor = Button_BG_Color
                CType(C, Button).FlatStyle = FlatStyle.Flat
                CType(C, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(C, Button).FlatAppearance.BorderSize = 1
                CType(C, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(C, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        Language_Set()

        ' A stored value of zero counts as unset, so the length falls back to 1000 and the
        ' reference temperature to 20; a reference of exactly 0 from an earlier run therefore
        ' reappears as 20. The text is written with a point because the Leave handlers and Val in
        ' Calc_DeltaL expect that separator.
        If dDeltaLCalc_L0 = 0 Then dDeltaLCalc_L0 = 1000
        TextBox_Dim1.Text = Replace(dDeltaLCalc_L0.ToString, ",", ".")
        If dDeltaLCalc_T0 = 0 Then dDeltaLCalc_T0 = 20
        TextBox_Dim2.Text = Replace(dDeltaLCalc_T0.ToString, ",", ".")

        'AutoMat?
        If sDeltaLCalc_SYSALIO_MatID.Length > 1 Then
            ' A preset ID needs at least two characters, and its first letter picks the table: M
            ' for sMat, C for sCMat. Any other letter sets the table number to 0 and leaves the
            ' material data as it was.
            Select Case sDeltaLCalc_SYSALIO_MatID.Substring(0, 1)
                Case "M"
                    iDeltaLCalc_MatTableNo = 1
                    ' The loop does not stop at a match, so the last row whose trimmed ID equals
                    ' the preset wins; with no match iDeltaLCalc_MatIndex keeps its previous value
                    ' and that row is copied.
                    For i = 1 To iMatAnz
                        If Trim(sMat(i, 0)) = Trim(sDeltaLCalc_SYSALIO_MatID) Then iDeltaLCalc_MatIndex = i
                    Next
                    ' All 42 columns of the row are copied, so the grid and the calculation work
                    ' on sDeltaLCalc_Mat rather than on the table itself.
                    For i = 0 To 41
                        sDeltaLCalc_Mat(i) = sMat(iDeltaLCalc_MatIndex, i)
                    Next
                    ' A preset material switches to automatic coefficients; Fill_DGV_Mat also
                    ' fills dDeltaLCalc_AlphaField here, but its own Calc_DeltaL call is still
                    ' suppressed.
                    bDeltaLCalc_AutoAlpha = True
                    Fill_DGV_Mat()
                Case "C"
                    iDeltaLCalc_MatTableNo = 2
                    ' The C table is searched in the same way over its own count iCMatAnz.
                    For i = 1 To iCMatAnz
                        If Trim(sCMat(i, 0)) = Trim(sDeltaLCalc_SYSALIO_MatID) Then iDeltaLCalc_MatIndex = i
                    Next
                    For i = 0 To 41
                        sDeltaLCalc_Mat(i) = sCMat(iDeltaLCalc_MatIndex, i)
                    Next
                    bDeltaLCalc_AutoAlpha = True
                    Fill_DGV_Mat()
                Case Else
                    iDeltaLCalc_MatTableNo = 0
            End Select
        End If

        ' Checking a radio button runs its CheckedChanged handler, which enables or disables the
        ' two coefficient boxes; the calculation those handlers request is skipped while
        ' bDeltaLCalc_Start is True.
        Select Case bDeltaLCalc_AutoAlpha
            Case True
                RadioButton_Alpha_A.Checked = True
            Case Else
                RadioButton_Alpha_M.Checked = True
        End Select

        ' Sets the decimal buttons and label for the stored precision before the first result is
        ' formatted.
        Dec_Manager()

        ' Cleared before the shareware block, so a radio change made there is already calculated
        ' through its handler.
        bDeltaLCalc_Start = False

        ' In the shareware build the material picker and automatic mode are locked, manual
        ' coefficients are forced and a notice label is shown.
        If bShareware Then
            Button_MatSelect.Enabled = False
            RadioButton_Alpha_M.Checked = True
            RadioButton_Alpha_A.Enabled = False
            Label_SW.Visible = True
        Else
            Button_MatSelect.Enabled = True
            RadioButton_Alpha_A.Enabled = True
            Label_SW.Visible = False
        End If

        ' First real calculation with the restored inputs; its total change decides below whether
        ' copying and printing are offered.
        Calc_DeltaL()

        ' Copy and print stay disabled until a non-zero total change exists; with Tmin, Tmax and
        ' T0 all equal the total is 0.
        If dDeltaLCalc_DeltaL_Tminmax > 0 Then
            Button_Copy.Enabled = True
            Button_Print.Enabled = True
        Else
            Button_Copy.Enabled = False
            Button_Print.Enabled = False
        End If

        Dim TabStopSorter As New TabStopSorter(Me, Nothing)

        Button_Calc.Focus()
        ' The counter is reset because Timer1_Tick stops once it reaches 4. The material button
        ' blinks only when no material was preset and the build is not shareware.
        iTwinkleButtonCounter = 0
        If Not bShareware And sDeltaLCalc_SYSALIO_MatID.Length < 2 Then Timer1.Start()
    End Sub
    ''' <summary>
    ''' Fills captions and tooltips by fixed index from the language tables sLX_General and
    ''' sLX_DeltaLCalc; grid headers and result captions are read from the same tables when the
    ''' grids are built.
    ''' </summary>
    Private Sub Language_Set()
        Me.Text = sLX_General(1)
        Label_Head.Text = sLX_DeltaLCalc(1)
        Label_Head_Mat.Text = sLX_DeltaLCalc(2)
        Label_Head_Input.Text = sLX_DeltaLCalc(3)
        Label_Head_Results.Text = sLX_DeltaLCalc(4)
        Button_MatSelect.Text = sLX_DeltaLCalc(5)
        Label_Dim1.Text = sLX_DeltaLCalc(9)
        Label_Dim2.Text = sLX_DeltaLCalc(10)
        Label_Dim3.Text = sLX_DeltaLCalc(11)
        Label_Dim4.Text = sLX_DeltaLCalc(12)
        Label_Dim5.Text = sLX_DeltaLCalc(13)
        Label_Dim6.Text = sLX_DeltaLCalc(14)
        RadioButton_Alpha_A.Text = sLX_DeltaLCalc(15)
        RadioButton_Alpha_M.Text = sLX_DeltaLCalc(16)
        Button_Cancel.Text = sLX_General(38)
        Button_Calc.Text = sLX_General(32)
        Button_Copy.Text = sLX_General(57)
        ToolTip1.SetToolTip(Button_Copy, sLX_General(58))
        Button_Print.Text = sLX_General(59)
        ToolTip1.SetToolTip(Button_Print, sLX_General(60))
        ToolTip1.SetToolTip(Button_Dec_Plus, sLX_General(33))
        ToolTip1.SetToolTip(Button_Dec_Minus, sLX_General(34))
        ToolTip1.SetToolTip(Label_Dec, sLX_General(35))
        Label_SW.Text = sLX_DeltaLCalc(23)
    End Sub
    ''' <summary>
    ''' Sets iMaterialEditor_Mode to 3 before opening the selector modally, and refreshes the grid
    ''' only if iDeltaLCalc_MatTableNo is non-zero afterwards; when it is 0, the grid and the
    ''' coefficients stay as they were.
    ''' </summary>
    Private Sub Button_MatSelect_Click(sender As Object, e As EventArgs) Handles Button_MatSelect.Click
        Button_Focus.Focus()
        iMaterialEditor_Mode = 3
        frm_sysalio_material_select.ShowDialog()
        If iDeltaLCalc_MatTableNo <> 0 Then
            Fill_DGV_Mat()
            Button_Calc.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the material grid from scratch. Clearing the columns drops the old rows, then three
    ''' columns and sixteen rows are added: name fields 1 to 3, density field 7 and the twelve
    ''' coefficient fields 15 to 26. The calculation runs at the end, so the results always match
    ''' the new material.
    ''' </summary>
    Private Sub Fill_DGV_Mat()
        With DataGridView_Mat
            .RowCount = 1
            .ColumnCount = 0
            .Refresh()
            .RowTemplate.Height = 20

            .Columns.Add("C0", sLX_DeltaLCalc(6))
            .Columns("C0").MinimumWidth = 50
            .Columns("C0").Width = 250
            .Columns("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns.Add("C1", sLX_DeltaLCalc(7))
            .Columns("C1").MinimumWidth = 50
            .Columns("C1").Width = 112
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns.Add("C2", sLX_DeltaLCalc(8))
            .Columns("C2").MinimumWidth = 20
            .Columns("C2").Width = 60
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            ' The first three rows show name fields without a unit; their values are not parsed.
            .Rows.Add(sLX_MatEdit(2), sDeltaLCalc_Mat(1), "-")
            .Rows.Add(sLX_MatEdit(3), sDeltaLCalc_Mat(2), "-")
            .Rows.Add(sLX_MatEdit(4), sDeltaLCalc_Mat(3), "-")
            ' Density and coefficient strings are displayed with a comma, whatever separator the
            ' table stores.
            .Rows.Add(sLX_MatEdit(7), Replace(sDeltaLCalc_Mat(7), ".", ","), "kg/dm³")
            For i = 15 To 26
                .Rows.Add(sLX_MatEdit(i), Replace(sDeltaLCalc_Mat(i), ".", ","), "Kˉ¹")
                ' The coefficient is parsed with a point because Val reads only that separator. A
                ' blank or non-numeric field becomes 0, which Calc_DeltaL treats as no value for
                ' that temperature. The index matches the column, so dDeltaLCalc_AlphaField only
                ' uses slots 15 to 26.
                dDeltaLCalc_AlphaField(i) = Val(Replace(sDeltaLCalc_Mat(i), ",", "."))
            Next

            ' Sorting is switched off so a header click cannot change the row order that
            ' Button_Copy_Click relies on.
            .Columns("C0").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C1").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C2").SortMode = DataGridViewColumnSortMode.NotSortable
        End With
        Calc_DeltaL()
    End Sub
    ''' <summary>
    ''' Automatic mode locks the coefficient boxes because Calc_DeltaL overwrites them from the
    ''' material data. Only the newly checked button acts, so each switch calculates once.
    ''' </summary>
    Private Sub RadioButton_Alpha_A_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Alpha_A.CheckedChanged
        If RadioButton_Alpha_A.Checked Then
            bDeltaLCalc_AutoAlpha = True
            TextBox_Dim5.Enabled = False
            TextBox_Dim6.Enabled = False
            Calc_DeltaL()
        End If
    End Sub
    ''' <summary>
    ''' Manual mode unlocks both coefficient boxes, and Calc_DeltaL then reads them as typed.
    ''' </summary>
    Private Sub RadioButton_Alpha_M_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Alpha_M.CheckedChanged
        If RadioButton_Alpha_M.Checked Then
            bDeltaLCalc_AutoAlpha = False
            TextBox_Dim5.Enabled = True
            TextBox_Dim6.Enabled = True
            Calc_DeltaL()
        End If
    End Sub
    ''' <summary>
    ''' Filters keys for the length box: digits, backspace and one decimal point pass, while a minus
    ''' sign and every other key are dropped, so the length cannot be typed negative.
    ''' </summary>
    Private Sub TextBox_Dim1_KeyPress(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim1.KeyPress
        Dim TempTextBox As TextBox = TextBox_Dim1
        With TempTextBox
            Dim TempAsc As Integer = Asc(e.KeyChar)
            Dim TempString As String
            Select Case TempAsc
                ' A comma is stored as a point and only one is allowed. It is inserted at the
                ' caret, replacing any selection, and an empty box gets "0.". The designer
                ' turns shortcuts off, so text cannot be pasted past this filter.
                Case 44, 46 'Komma, Punkt
                    TempString = .Text
                    ' IndexOf looks at the whole text, selection included, so typing a point over
                    ' a selected point is refused as well.
                    If TempString.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else 'Dies ist der erste Punkt in dieser Eingabe
                        If TempString.Length = 0 Then 'Dies ist der erste Punkt und das Editfeld ist leer
                            .AppendText("0.")
                            e.Handled = True
                        Else 'Dies ist der erste Punkt
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                ' A zero is dropped only when the box holds exactly "0", which blocks "00". The
                ' check ignores the caret, so a zero can still be typed in front of other digits,
                ' as in "05".
                Case 48
                    TempString = .Text

                    If TempString.IndexOf("0") = 0 And TempString.Length = 1 Then
                        e.Handled = True
                    Else
                        ' Exit Sub leaves Handled False, so the zero is typed normally.
                        Exit Sub
                    End If
                ' Digits 1 to 9 and backspace fall through with Handled unset, so the TextBox
                ' accepts them.
                Case 49 To 57  'Zahlen 1 bis 9
                Case 8 'BackSpace
                Case Else
                    e.Handled = True
            End Select
        End With
        TempTextBox = Nothing
    End Sub
    ''' <summary>
    ''' Normalizes the text when focus leaves. Empty or zero-valued text becomes "0", a leading
    ''' point gets a 0 in front and a trailing point is cut off; the value is then rewritten through
    ''' Decimal, which removes leading zeros. For example, ".5" becomes "0.5", "12." becomes "12"
    ''' and "007" becomes "7".
    ''' </summary>
    Private Sub TextBox_Dim1_Leave(ByVal sender As Object, _
             ByVal e As System.EventArgs) Handles TextBox_Dim1.Leave
        Dim TempTextBox As TextBox = TextBox_Dim1
        With TempTextBox
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            ' Decimal.ToString follows the current culture, so a comma it may produce is turned
            ' back into a point for Val.
            Dim dTempValue As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(dTempValue.ToString, ",", ".")
        End With
        TempTextBox = Nothing
    End Sub
    ''' <summary>
    ''' Same filter as the length box, plus a minus sign, because temperatures may be negative.
    ''' </summary>
    Private Sub TextBox_Dim2_KeyPress(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim2.KeyPress
        Dim TempTextBox As TextBox = TextBox_Dim2
        With TempTextBox
            Dim TempAsc As Integer = Asc(e.KeyChar)
            Dim TempString As String
            Select Case TempAsc
                Case 44, 46 'Komma, Punkt
                    TempString = .Text
                    If TempString.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else 'Dies ist der erste Punkt in dieser Eingabe
                        If TempString.Length = 0 Then 'Dies ist der erste Punkt und das Editfeld ist leer
                            .AppendText("0.")
                            e.Handled = True
                        Else 'Dies ist der erste Punkt
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    TempString = .Text

                    If TempString.IndexOf("0") = 0 And TempString.Length = 1 Then
                        e.Handled = True
                    Else
                        Exit Sub
                    End If
                Case 49 To 57  'Zahlen 1 bis 9
                Case 8 'BackSpace
                ' A minus is only placed at the very start. With the caret at 0 and no sign yet,
                ' code inserts it and moves the caret behind it, and "0" becomes "-" so the digits
                ' can follow. For example, "25" with the caret at 0 becomes "-25". In an empty box
                ' the key is left unhandled, so the minus is typed normally.
                Case 45 'Minuszeichen
                    TempString = .Text
                    If TempString.Length > 0 Then
                        If TempString.Substring(0, 1) = "-" Then
                            e.Handled = True
                        Else
                            ' Any caret position after the start refuses the minus, so a sign
                            ' cannot land inside a number.
                            If .SelectionStart > 0 Then
                                e.Handled = True
                            ElseIf .SelectionStart = 0 And TempString.Substring(0, 1) <> "-" Then
                                .Text = "-" & .Text
                                If .Text.Length = 2 And .Text = "-0" Then .Text = "-"
                                .SelectionStart = 1
                                e.Handled = True
                            ElseIf TempString.Length > 1 And TempString.Substring(0, 1) <> "-" Then
                                e.Handled = True
                            End If
                        End If
                    End If
                Case Else
                    e.Handled = True
            End Select
        End With
        TempTextBox = Nothing
    End Sub
    ''' <summary>
    ''' Like the length normalizer, but "-." at the start is widened to "-0."; a lone "-" or "-0"
    ''' has a Val of 0 and becomes "0".
    ''' </summary>
    Private Sub TextBox_Dim2_Leave(ByVal sender As Object, _
             ByVal e As System.EventArgs) Handles TextBox_Dim2.Leave
        Dim TempTextBox As TextBox = TextBox_Dim2
        With TempTextBox
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Mid(.Text, 1, 2) = "-." Then
                .Text = Replace(.Text, "-.", "-0.")
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Dim dTempValue As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(dTempValue.ToString, ",", ".")
        End With
        TempTextBox = Nothing
    End Sub
    ''' <summary>
    ''' Key filter for the minimum temperature, identical to the one for the reference temperature,
    ''' negatives included.
    ''' </summary>
    Private Sub TextBox_Dim3_KeyPress(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim3.KeyPress
        Dim TempTextBox As TextBox = TextBox_Dim3
        With TempTextBox
            Dim TempAsc As Integer = Asc(e.KeyChar)
            Dim TempString As String
            Select Case TempAsc
                Case 44, 46 'Komma, Punkt
                    TempString = .Text
                    If TempString.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else 'Dies ist der erste Punkt in dieser Eingabe
                        If TempString.Length = 0 Then 'Dies ist der erste Punkt und das Editfeld ist leer
                            .AppendText("0.")
                            e.Handled = True
                        Else 'Dies ist der erste Punkt
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    TempString = .Text

                    If TempString.IndexOf("0") = 0 And TempString.Length = 1 Then
                        e.Handled = True
                    Else
                        Exit Sub
                    End If
                Case 49 To 57  'Zahlen 1 bis 9
                Case 8 'BackSpace
                Case 45 'Minuszeichen
                    TempString = .Text
                    If TempString.Length > 0 Then
                        If TempString.Substring(0, 1) = "-" Then
                            e.Handled = True
                        Else
                            If .SelectionStart > 0 Then
                                e.Handled = True
                            ElseIf .SelectionStart = 0 And TempString.Substring(0, 1) <> "-" Then
                                .Text = "-" & .Text
                                If .Text.Length = 2 And .Text = "-0" Then .Text = "-"
                                .SelectionStart = 1
                                e.Handled = True
                            ElseIf TempString.Length > 1 And TempString.Substring(0, 1) <> "-" Then
                                e.Handled = True
                            End If
                        End If
                    End If
                Case Else
                    e.Handled = True
            End Select
        End With
        TempTextBox = Nothing
    End Sub
    ''' <summary>
    ''' Normalizer for the minimum temperature, identical to the one for the reference temperature.
    ''' </summary>
    Private Sub TextBox_Dim3_Leave(ByVal sender As Object, _
             ByVal e As System.EventArgs) Handles TextBox_Dim3.Leave
        Dim TempTextBox As TextBox = TextBox_Dim3
        With TempTextBox
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Mid(.Text, 1, 2) = "-." Then
                .Text = Replace(.Text, "-.", "-0.")
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Dim dTempValue As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(dTempValue.ToString, ",", ".")
        End With
        TempTextBox = Nothing
    End Sub
    ''' <summary>
    ''' Key filter for the maximum temperature, identical to the one for the reference temperature.
    ''' </summary>
    Private Sub TextBox_Dim4_KeyPress(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim4.KeyPress
        Dim TempTextBox As TextBox = TextBox_Dim4
        With TempTextBox
            Dim TempAsc As Integer = Asc(e.KeyChar)
            Dim TempString As String
            Select Case TempAsc
                Case 44, 46 'Komma, Punkt
                    TempString = .Text
                    If TempString.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else 'Dies ist der erste Punkt in dieser Eingabe
                        If TempString.Length = 0 Then 'Dies ist der erste Punkt und das Editfeld ist leer
                            .AppendText("0.")
                            e.Handled = True
                        Else 'Dies ist der erste Punkt
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    TempString = .Text

                    If TempString.IndexOf("0") = 0 And TempString.Length = 1 Then
                        e.Handled = True
                    Else
                        Exit Sub
                    End If
                Case 49 To 57  'Zahlen 1 bis 9
                Case 8 'BackSpace
                Case 45 'Minuszeichen
                    TempString = .Text
                    If TempString.Length > 0 Then
                        If TempString.Substring(0, 1) = "-" Then
                            e.Handled = True
                        Else
                            If .SelectionStart > 0 Then
                                e.Handled = True
                            ElseIf .SelectionStart = 0 And TempString.Substring(0, 1) <> "-" Then
                                .Text = "-" & .Text
                                If .Text.Length = 2 And .Text = "-0" Then .Text = "-"
                                .SelectionStart = 1
                                e.Handled = True
                            ElseIf TempString.Length > 1 And TempString.Substring(0, 1) <> "-" Then
                                e.Handled = True
                            End If
                        End If
                    End If
                Case Else
                    e.Handled = True
            End Select
        End With
        TempTextBox = Nothing
    End Sub
    ''' <summary>
    ''' Normalizer for the maximum temperature, identical to the one for the reference temperature.
    ''' </summary>
    Private Sub TextBox_Dim4_Leave(ByVal sender As Object, _
             ByVal e As System.EventArgs) Handles TextBox_Dim4.Leave
        Dim TempTextBox As TextBox = TextBox_Dim4
        With TempTextBox
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Mid(.Text, 1, 2) = "-." Then
                .Text = Replace(.Text, "-.", "-0.")
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Dim dTempValue As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(dTempValue.ToString, ",", ".")
        End With
        TempTextBox = Nothing
    End Sub
    ''' <summary>
    ''' Key filter for the coefficient at the minimum temperature; like the length box it has no
    ''' minus sign, so a typed coefficient is never negative.
    ''' </summary>
    Private Sub TextBox_Dim5_KeyPress(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim5.KeyPress
        Dim TempTextBox As TextBox = TextBox_Dim5
        With TempTextBox
            Dim TempAsc As Integer = Asc(e.KeyChar)
            Dim TempString As String
            Select Case TempAsc
                Case 44, 46 'Komma, Punkt
                    TempString = .Text
                    If TempString.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else 'Dies ist der erste Punkt in dieser Eingabe
                        If TempString.Length = 0 Then 'Dies ist der erste Punkt und das Editfeld ist leer
                            .AppendText("0.")
                            e.Handled = True
                        Else 'Dies ist der erste Punkt
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    TempString = .Text

                    If TempString.IndexOf("0") = 0 And TempString.Length = 1 Then
                        e.Handled = True
                    Else
                        Exit Sub
                    End If
                Case 49 To 57  'Zahlen 1 bis 9
                Case 8 'BackSpace
                Case Else
                    e.Handled = True
            End Select
        End With
        TempTextBox = Nothing
    End Sub
    ''' <summary>
    ''' Normalizer for the coefficient at the minimum temperature, identical to the one for the
    ''' length.
    ''' </summary>
    Private Sub TextBox_Dim5_Leave(ByVal sender As Object, _
             ByVal e As System.EventArgs) Handles TextBox_Dim5.Leave
        Dim TempTextBox As TextBox = TextBox_Dim5
        With TempTextBox
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Dim dTempValue As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(dTempValue.ToString, ",", ".")
        End With
        TempTextBox = Nothing
    End Sub
    ''' <summary>
    ''' Key filter for the coefficient at the maximum temperature, identical to the one for the
    ''' other coefficient.
    ''' </summary>
    Private Sub TextBox_Dim6_KeyPress(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim6.KeyPress
        Dim TempTextBox As TextBox = TextBox_Dim6
        With TempTextBox
            Dim TempAsc As Integer = Asc(e.KeyChar)
            Dim TempString As String
            Select Case TempAsc
                Case 44, 46 'Komma, Punkt
                    TempString = .Text
                    If TempString.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else 'Dies ist der erste Punkt in dieser Eingabe
                        If TempString.Length = 0 Then 'Dies ist der erste Punkt und das Editfeld ist leer
                            .AppendText("0.")
                            e.Handled = True
                        Else 'Dies ist der erste Punkt
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48
                    TempString = .Text

                    If TempString.IndexOf("0") = 0 And TempString.Length = 1 Then
                        e.Handled = True
                    Else
                        Exit Sub
                    End If
                Case 49 To 57  'Zahlen 1 bis 9
                Case 8 'BackSpace
                Case Else
                    e.Handled = True
            End Select
        End With
        TempTextBox = Nothing
    End Sub
    ''' <summary>
    ''' Normalizer for the coefficient at the maximum temperature, identical to the one for the
    ''' length.
    ''' </summary>
    Private Sub TextBox_Dim6_Leave(ByVal sender As Object, _
             ByVal e As System.EventArgs) Handles TextBox_Dim6.Leave
        Dim TempTextBox As TextBox = TextBox_Dim6
        With TempTextBox
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Dim dTempValue As Decimal = Val(Replace(.Text, ",", "."))
            .Text = Replace(dTempValue.ToString, ",", ".")
        End With
        TempTextBox = Nothing
    End Sub
    ''' <summary>
    ''' Keeps the decimal-places buttons in range. At 0 only Plus works, from 1 to 5 both work, and
    ''' any other value enables Minus and disables Plus, so clicks alone hold iDeltaLCalc_Dec
    ''' between 0 and 6.
    ''' </summary>
    Private Sub Dec_Manager()
        Select Case iDeltaLCalc_Dec
            Case 0
                Button_Dec_Minus.Enabled = False
                Button_Dec_Plus.Enabled = True
            Case 1 To 5
                Button_Dec_Minus.Enabled = True
                Button_Dec_Plus.Enabled = True
            Case Else
                Button_Dec_Minus.Enabled = True
                Button_Dec_Plus.Enabled = False
        End Select
        Label_Dec.Text = iDeltaLCalc_Dec.ToString
    End Sub
    ''' <summary>
    ''' Each step updates the buttons before recalculating, so the results grid is redrawn at the
    ''' new precision.
    ''' </summary>
    Private Sub Button_Dec_Plus_Click(sender As Object, e As EventArgs) Handles Button_Dec_Plus.Click
        Button_Focus.Focus()
        iDeltaLCalc_Dec += 1
        Dec_Manager()
        Calc_DeltaL()
    End Sub
    Private Sub Button_Dec_Minus_Click(sender As Object, e As EventArgs) Handles Button_Dec_Minus.Click
        Button_Focus.Focus()
        iDeltaLCalc_Dec -= 1
        Dec_Manager()
        Calc_DeltaL()
    End Sub
    ''' <summary>
    ''' Focus moves to the hidden button first; then the inputs are read and the results grid is
    ''' redrawn.
    ''' </summary>
    Private Sub Button_Calc_Click(sender As Object, e As EventArgs) Handles Button_Calc.Click
        Button_Focus.Focus()
        Calc_DeltaL()
    End Sub
    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads all inputs, validates them, derives the coefficients and lengths and redraws the
    ''' results. Validation stops at the first failure, leaves the earlier results untouched and
    ''' instead focuses the offending box with a message. Nothing happens while bDeltaLCalc_Start is
    ''' True.
    ''' </summary>
    Private Sub Calc_DeltaL()
        If Not bDeltaLCalc_Start Then
            ' Val reads only a point as the decimal separator, which is why every text box is kept
            ' in point notation by its key filter and Leave handler.
            dDeltaLCalc_L0 = Val(TextBox_Dim1.Text)
            dDeltaLCalc_T0 = Val(TextBox_Dim2.Text)
            dDeltaLCalc_Tmin = Val(TextBox_Dim3.Text)
            dDeltaLCalc_Tmax = Val(TextBox_Dim4.Text)
            dDeltaLCalc_Alpha_Tmin = Val(TextBox_Dim5.Text)
            dDeltaLCalc_Alpha_Tmax = Val(TextBox_Dim6.Text)

            Dim iError As Integer = 0
            ' Checks run in order and only the first failure is reported: reference below absolute
            ' zero (-273.15 °C), then minimum below absolute zero, then maximum below minimum. A
            ' maximum that passes is therefore never below absolute zero.
            If dDeltaLCalc_T0 < -273.15 Then
                iError = 1
            ElseIf dDeltaLCalc_Tmin < -273.15 Then
                iError = 2
            ElseIf dDeltaLCalc_Tmax < dDeltaLCalc_Tmin Then
                iError = 3
            Else
                If bDeltaLCalc_AutoAlpha Then 'Set dDeltaLCalc_Alpha_Tmin by Mat data
                    ' Reset so the fallback loop starts from nothing instead of the value read
                    ' from the box; automatic mode ignores what was typed.
                    dDeltaLCalc_Alpha_Tmin = 0
                    ' Fallback for a Tmin above every bound: scanning from field 26 downwards, the
                    ' first non-zero coefficient is kept, that is, the one with the highest index.
                    For i = 26 To 15 Step -1
                        If dDeltaLCalc_Alpha_Tmin = 0 Then dDeltaLCalc_Alpha_Tmin = dDeltaLCalc_AlphaField(i)
                    Next
                    ' Each field is paired with a bound: 26 with 1000, 25 with 800, 24 with 600,
                    ' 23 with 500, 22 with 400, 21 with 300, 20 with 200, 19 with 100, 18 with 20,
                    ' 17 with -25, 16 with -50 and 15 with -80. Later lines overwrite earlier
                    ' ones, so the result is the smallest bound not below Tmin whose field is
                    ' non-zero. For example, Tmin 150 with fields 19 and 20 set gives field 20; if
                    ' field 20 were 0, field 21 would be used if set.
                    If dDeltaLCalc_Tmin <= 1000 And dDeltaLCalc_AlphaField(26) <> 0 Then dDeltaLCalc_Alpha_Tmin = dDeltaLCalc_AlphaField(26)
                    If dDeltaLCalc_Tmin <= 800 And dDeltaLCalc_AlphaField(25) <> 0 Then dDeltaLCalc_Alpha_Tmin = dDeltaLCalc_AlphaField(25)
                    If dDeltaLCalc_Tmin <= 600 And dDeltaLCalc_AlphaField(24) <> 0 Then dDeltaLCalc_Alpha_Tmin = dDeltaLCalc_AlphaField(24)
                    If dDeltaLCalc_Tmin <= 500 And dDeltaLCalc_AlphaField(23) <> 0 Then dDeltaLCalc_Alpha_Tmin = dDeltaLCalc_AlphaField(23)
                    If dDeltaLCalc_Tmin <= 400 And dDeltaLCalc_AlphaField(22) <> 0 Then dDeltaLCalc_Alpha_Tmin = dDeltaLCalc_AlphaField(22)
                    If dDeltaLCalc_Tmin <= 300 And dDeltaLCalc_AlphaField(21) <> 0 Then dDeltaLCalc_Alpha_Tmin = dDeltaLCalc_AlphaField(21)
                    If dDeltaLCalc_Tmin <= 200 And dDeltaLCalc_AlphaField(20) <> 0 Then dDeltaLCalc_Alpha_Tmin = dDeltaLCalc_AlphaField(20)
                    If dDeltaLCalc_Tmin <= 100 And dDeltaLCalc_AlphaField(19) <> 0 Then dDeltaLCalc_Alpha_Tmin = dDeltaLCalc_AlphaField(19)
                    If dDeltaLCalc_Tmin <= 20 And dDeltaLCalc_AlphaField(18) <> 0 Then dDeltaLCalc_Alpha_Tmin = dDeltaLCalc_AlphaField(18)
                    If dDeltaLCalc_Tmin <= -25 And dDeltaLCalc_AlphaField(17) <> 0 Then dDeltaLCalc_Alpha_Tmin = dDeltaLCalc_AlphaField(17)
                    If dDeltaLCalc_Tmin <= -50 And dDeltaLCalc_AlphaField(16) <> 0 Then dDeltaLCalc_Alpha_Tmin = dDeltaLCalc_AlphaField(16)
                    If dDeltaLCalc_Tmin <= -80 And dDeltaLCalc_AlphaField(15) <> 0 Then dDeltaLCalc_Alpha_Tmin = dDeltaLCalc_AlphaField(15)
                    ' The chosen value is shown with a point, so switching to manual mode
                    ' afterwards starts from it.
                    TextBox_Dim5.Text = Replace(dDeltaLCalc_Alpha_Tmin.ToString, ",", ".")
                    dDeltaLCalc_Alpha_Tmax = 0
                    ' The coefficient for Tmax is chosen the same way, with the same fallback and
                    ' bounds compared against Tmax.
                    For i = 26 To 15 Step -1
                        If dDeltaLCalc_Alpha_Tmax = 0 Then dDeltaLCalc_Alpha_Tmax = dDeltaLCalc_AlphaField(i)
                    Next
                    If dDeltaLCalc_Tmax <= 1000 And dDeltaLCalc_AlphaField(26) <> 0 Then dDeltaLCalc_Alpha_Tmax = dDeltaLCalc_AlphaField(26)
                    If dDeltaLCalc_Tmax <= 800 And dDeltaLCalc_AlphaField(25) <> 0 Then dDeltaLCalc_Alpha_Tmax = dDeltaLCalc_AlphaField(25)
                    If dDeltaLCalc_Tmax <= 600 And dDeltaLCalc_AlphaField(24) <> 0 Then dDeltaLCalc_Alpha_Tmax = dDeltaLCalc_AlphaField(24)
                    If dDeltaLCalc_Tmax <= 500 And dDeltaLCalc_AlphaField(23) <> 0 Then dDeltaLCalc_Alpha_Tmax = dDeltaLCalc_AlphaField(23)
                    If dDeltaLCalc_Tmax <= 400 And dDeltaLCalc_AlphaField(22) <> 0 Then dDeltaLCalc_Alpha_Tmax = dDeltaLCalc_AlphaField(22)
                    If dDeltaLCalc_Tmax <= 300 And dDeltaLCalc_AlphaField(21) <> 0 Then dDeltaLCalc_Alpha_Tmax = dDeltaLCalc_AlphaField(21)
                    If dDeltaLCalc_Tmax <= 200 And dDeltaLCalc_AlphaField(20) <> 0 Then dDeltaLCalc_Alpha_Tmax = dDeltaLCalc_AlphaField(20)
                    If dDeltaLCalc_Tmax <= 100 And dDeltaLCalc_AlphaField(19) <> 0 Then dDeltaLCalc_Alpha_Tmax = dDeltaLCalc_AlphaField(19)
                    If dDeltaLCalc_Tmax <= 20 And dDeltaLCalc_AlphaField(18) <> 0 Then dDeltaLCalc_Alpha_Tmax = dDeltaLCalc_AlphaField(18)
                    If dDeltaLCalc_Tmax <= -25 And dDeltaLCalc_AlphaField(17) <> 0 Then dDeltaLCalc_Alpha_Tmax = dDeltaLCalc_AlphaField(17)
                    If dDeltaLCalc_Tmax <= -50 And dDeltaLCalc_AlphaField(16) <> 0 Then dDeltaLCalc_Alpha_Tmax = dDeltaLCalc_AlphaField(16)
                    If dDeltaLCalc_Tmax <= -80 And dDeltaLCalc_AlphaField(15) <> 0 Then dDeltaLCalc_Alpha_Tmax = dDeltaLCalc_AlphaField(15)
                    TextBox_Dim6.Text = Replace(dDeltaLCalc_Alpha_Tmax.ToString, ",", ".")
                End If

                'dDeltaT für Tminmax Berechnung
                If dDeltaLCalc_Tmin < dDeltaLCalc_T0 And dDeltaLCalc_Tmax >= dDeltaLCalc_T0 Then
                    ' With Tmin below T0 and Tmax at or above it, the whole span counts; otherwise
                    ' only the distance from T0 to the far end counts. Since Tmax is at least Tmin
                    ' here, one of the three cases always applies. For example, T0 20, Tmin -20
                    ' and Tmax 80 give 100 K.
                    dDeltaLCalc_DeltaT = Math.Abs(dDeltaLCalc_Tmax - dDeltaLCalc_Tmin)
                ElseIf dDeltaLCalc_Tmin >= dDeltaLCalc_T0 And dDeltaLCalc_Tmax >= dDeltaLCalc_T0 Then
                    dDeltaLCalc_DeltaT = Math.Abs(dDeltaLCalc_Tmax - dDeltaLCalc_T0)
                ElseIf dDeltaLCalc_Tmin < dDeltaLCalc_T0 And dDeltaLCalc_Tmax < dDeltaLCalc_T0 Then
                    dDeltaLCalc_DeltaT = Math.Abs(dDeltaLCalc_T0 - dDeltaLCalc_Tmin)
                End If
                'Werte für Ergebnistabelle
                dDeltaLCalc_DeltaTmin = Math.Abs(dDeltaLCalc_Tmin - dDeltaLCalc_T0)
                ' Both distances to T0 are absolute, so both ΔL values below are non-negative; the
                ' direction is restored when Lmin and Lmax are derived.
                dDeltaLCalc_DeltaTmax = Math.Abs(dDeltaLCalc_Tmax - dDeltaLCalc_T0)

                ' ΔL = L0 · α · ΔT, in the unit of L0, since α is per kelvin. For example, L0 1000
                ' and α 0.000012 with Tmin -20 and Tmax 80 around T0 20 give 0.48 and 0.72.
                dDeltaLCalc_DeltaL_Tmin = dDeltaLCalc_L0 * dDeltaLCalc_Alpha_Tmin * dDeltaLCalc_DeltaTmin
                dDeltaLCalc_DeltaL_Tmax = dDeltaLCalc_L0 * dDeltaLCalc_Alpha_Tmax * dDeltaLCalc_DeltaTmax

                ' When T0 lies strictly between Tmin and Tmax, the two changes point in opposite
                ' directions and add up; otherwise they point the same way and their difference
                ' counts. With the example above, 0.48 + 0.72 gives 1.2.
                If dDeltaLCalc_Tmin < dDeltaLCalc_T0 And dDeltaLCalc_Tmax <= dDeltaLCalc_T0 Then
                    dDeltaLCalc_DeltaL_Tminmax = Math.Abs(dDeltaLCalc_DeltaL_Tmax - dDeltaLCalc_DeltaL_Tmin)
                ElseIf dDeltaLCalc_Tmin < dDeltaLCalc_T0 And dDeltaLCalc_Tmax >= dDeltaLCalc_T0 Then
                    dDeltaLCalc_DeltaL_Tminmax = dDeltaLCalc_DeltaL_Tmax + dDeltaLCalc_DeltaL_Tmin
                Else
                    dDeltaLCalc_DeltaL_Tminmax = Math.Abs(dDeltaLCalc_DeltaL_Tmax - dDeltaLCalc_DeltaL_Tmin)
                End If

                ' An end colder than T0 gives a shorter part and an end at or above T0 a longer
                ' one. The example gives Lmin 999.52 and Lmax 1000.72.
                If dDeltaLCalc_Tmin < dDeltaLCalc_T0 Then
                    dDeltaLCalc_Lmin = dDeltaLCalc_L0 - dDeltaLCalc_DeltaL_Tmin
                Else
                    dDeltaLCalc_Lmin = dDeltaLCalc_L0 + dDeltaLCalc_DeltaL_Tmin
                End If
                If dDeltaLCalc_Tmax < dDeltaLCalc_T0 Then
                    dDeltaLCalc_Lmax = dDeltaLCalc_L0 - dDeltaLCalc_DeltaL_Tmax
                Else
                    dDeltaLCalc_Lmax = dDeltaLCalc_L0 + dDeltaLCalc_DeltaL_Tmax
                End If

                ' Copy and print are only ever enabled here; a later zero total does not disable
                ' them again.
                Fill_DGV_Results()
                If dDeltaLCalc_DeltaL_Tminmax > 0 Then
                    Button_Copy.Enabled = True
                    Button_Print.Enabled = True
                End If
            End If
            ' On failure, focus goes to the offending box with its text selected so the user can
            ' type over it; the message texts come from sLX_MSG.
            Select Case iError
                Case 1
                    TextBox_Dim2.Focus()
                    TextBox_Dim2.SelectAll()
                    MsgBox(sLX_MSG(76, 2), MsgBoxStyle.Critical, sLX_MSG(76, 1))
                Case 2
                    TextBox_Dim3.Focus()
                    TextBox_Dim3.SelectAll()
                    MsgBox(sLX_MSG(76, 2), MsgBoxStyle.Critical, sLX_MSG(76, 1))
                Case 3
                    TextBox_Dim4.Focus()
                    TextBox_Dim4.SelectAll()
                    MsgBox(sLX_MSG(77, 2), MsgBoxStyle.Critical, sLX_MSG(77, 1))
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the results grid with six rows: the span in K, the change at Tmin and at Tmax, the
    ''' total change and the lengths at both ends in mm. Each value is rounded to iDeltaLCalc_Dec
    ''' places, formatted with the invariant culture so the separator is a point, then shown with a
    ''' comma; Button_Copy_Click copies these strings as they are.
    ''' </summary>
    Private Sub Fill_DGV_Results()
        With DataGridView_Results
            .RowCount = 1
            .ColumnCount = 0
            .Refresh()
            .RowTemplate.Height = 20

            .Columns.Add("C0", sLX_DeltaLCalc(6))
            .Columns("C0").MinimumWidth = 50
            .Columns("C0").Width = 231
            .Columns("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns.Add("C1", sLX_DeltaLCalc(7))
            .Columns("C1").MinimumWidth = 50
            .Columns("C1").Width = 110
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns.Add("C2", sLX_DeltaLCalc(8))
            .Columns("C2").MinimumWidth = 20
            .Columns("C2").Width = 55
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            ' Math.Round without a mode rounds a midpoint to even. With one decimal, 999.52
            ' becomes 999.5 and is shown as "999,5".
            .Rows.Add(sLX_DeltaLCalc(17), Replace(Math.Round(dDeltaLCalc_DeltaT, iDeltaLCalc_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture), ".", ","), "K")
            .Rows.Add(sLX_DeltaLCalc(18), Replace(Math.Round(dDeltaLCalc_DeltaL_Tmin, iDeltaLCalc_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture), ".", ","), "mm")
            .Rows.Add(sLX_DeltaLCalc(19), Replace(Math.Round(dDeltaLCalc_DeltaL_Tmax, iDeltaLCalc_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture), ".", ","), "mm")
            .Rows.Add(sLX_DeltaLCalc(20), Replace(Math.Round(dDeltaLCalc_DeltaL_Tminmax, iDeltaLCalc_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture), ".", ","), "mm")
            .Rows.Add(sLX_DeltaLCalc(21), Replace(Math.Round(dDeltaLCalc_Lmin, iDeltaLCalc_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture), ".", ","), "mm")
            .Rows.Add(sLX_DeltaLCalc(22), Replace(Math.Round(dDeltaLCalc_Lmax, iDeltaLCalc_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture), ".", ","), "mm")

            .Columns("C0").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C1").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C2").SortMode = DataGridViewColumnSortMode.NotSortable
        End With
    End Sub
    ''' <summary>
    ''' Blinks the material button: each tick toggles between white and the normal colour, counting
    ''' one blink each time it returns to normal. Starting from a non-white colour, the ninth tick
    ''' finds four blinks counted, restores the colour, stops the timer and resets the counter.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Set on every tick, so only the first tick uses the interval set before the timer
        ' started; later ticks come every 150 ms.
        Timer1.Interval = 150
        If iTwinkleButtonCounter = 4 Then
            Button_MatSelect.BackColor = Button_BG_Color
            Timer1.Stop()
            iTwinkleButtonCounter = 0
        Else
            If Button_MatSelect.BackColor = Color.White Then
                Button_MatSelect.BackColor = Button_BG_Color
                iTwinkleButtonCounter += 1
            Else
                Button_MatSelect.BackColor = Color.White
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds a tab-separated text report and puts it on the clipboard. The results are
    ''' recalculated first so the copied grid matches the current inputs; in expired mode nothing is
    ''' copied.
    ''' </summary>
    Private Sub Button_Copy_Click(sender As Object, e As EventArgs) Handles Button_Copy.Click
        Button_Focus.Focus()
        If bExpired Then Exit Sub

        Calc_DeltaL()

        Dim ExportText As String = ""
        ExportText = sLX_DeltaLCalc(24) & vbCrLf & vbCrLf

        With DataGridView_Mat
            ' The material block is only written in automatic mode, since only then do the grid's
            ' coefficients feed the result.
            If RadioButton_Alpha_A.Checked And .RowCount > 0 Then
                ExportText = ExportText & Label_Head_Mat.Text & vbCrLf
                ExportText = ExportText & .Rows.Item(0).Cells(0).Value & vbTab & .Rows.Item(0).Cells(1).Value & vbTab & vbCrLf
                ExportText = ExportText & .Rows.Item(1).Cells(0).Value & vbTab & ChrW(160) & ChrW(160) & .Rows.Item(1).Cells(1).Value & vbTab & vbCrLf
                ExportText = ExportText & .Rows.Item(2).Cells(0).Value & vbTab & .Rows.Item(2).Cells(1).Value & vbTab & vbCrLf
                Dim iAnz As Integer = .RowCount
                ' Rows from index 3 on hold the density and coefficients; the loop runs i from 4
                ' to RowCount and reads row i - 1. Only rows with a positive value are written,
                ' with their unit, so empty temperature fields are left out; the comma is turned
                ' back into a point for Val first.
                For i = 4 To iAnz
                    If Val(Replace(.Rows.Item(i - 1).Cells(1).Value, ",", ".")) > 0 Then
                        ExportText = ExportText & .Rows.Item(i - 1).Cells(0).Value & vbTab & .Rows.Item(i - 1).Cells(1).Value & vbTab & .Rows.Item(i - 1).Cells(2).Value & vbCrLf
                    End If
                Next
                ExportText = ExportText & vbCrLf
            End If
        End With
        ExportText = ExportText & Label_Head_Input.Text & vbCrLf
        ' Inputs are taken from the text boxes with the point turned into a comma, matching the
        ' grids' notation.
        ExportText = ExportText & Label_Dim1.Text & vbTab & Replace(TextBox_Dim1.Text, ".", ",") & vbTab & ULabel_Dim1.Text & vbCrLf
        ExportText = ExportText & Label_Dim2.Text & vbTab & Replace(TextBox_Dim2.Text, ".", ",") & vbTab & ULabel_Dim2.Text & vbCrLf
        ExportText = ExportText & Label_Dim3.Text & vbTab & Replace(TextBox_Dim3.Text, ".", ",") & vbTab & ULabel_Dim3.Text & vbCrLf
        ExportText = ExportText & Label_Dim4.Text & vbTab & Replace(TextBox_Dim4.Text, ".", ",") & vbTab & ULabel_Dim4.Text & vbCrLf
        ExportText = ExportText & Label_Dim5.Text & vbTab & Replace(TextBox_Dim5.Text, ".", ",") & vbTab & ULabel_Dim5.Text & vbCrLf
        ExportText = ExportText & Label_Dim6.Text & vbTab & Replace(TextBox_Dim6.Text, ".", ",") & vbTab & ULabel_Dim6.Text & vbCrLf
        ExportText = ExportText & vbCrLf
        ExportText = ExportText & Label_Head_Results.Text & vbCrLf
        With DataGridView_Results
            Dim iAnz As Integer = .RowCount
            ' Every results row is copied in grid order, with its caption, rounded value and unit.
            For i = 1 To iAnz
                ExportText = ExportText & .Rows.Item(i - 1).Cells(0).Value & vbTab & .Rows.Item(i - 1).Cells(1).Value & vbTab & .Rows.Item(i - 1).Cells(2).Value & vbCrLf
            Next
        End With

        ' The clipboard is cleared before the text is set, and a confirmation message follows.
        Clipboard.Clear()
        Clipboard.SetData(DataFormats.Text, ExportText)
        MsgBox(sLX_MSG(53, 7), MsgBoxStyle.Information, sLX_MSG(53, 1))
    End Sub
    ''' <summary>
    ''' Recalculates so the printed values match the inputs, then sets report type 4 and opens the
    ''' report dialog modally; in expired mode nothing happens.
    ''' </summary>
    Private Sub Button_Print_Click(sender As Object, e As EventArgs) Handles Button_Print.Click
        Button_Focus.Focus()
        If bExpired Then Exit Sub
        Calc_DeltaL()
        iPrintReport_Type = 4
        Form_SYSALIO_Print_Reports.ShowDialog()
    End Sub
End Class

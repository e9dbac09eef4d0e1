' Shows and edits one record's name and up to thirty dimension values held as text in the shared
' array sDW_Dim_GeoDataTmp, where slot 0 is the name and slots 1 to 30 are the dimensions.
' Data_Show fills the form from that array, and may first recompute a pair of dimensions (types 46
' and 12) from each other at a factor of 1000. Get_Data writes the text boxes back, so edits reach
' the array only when it runs. While the user types, per-box KeyPress handlers allow only digits,
' one period and backspace, and Leave handlers tidy the number; both are skipped for any dimension
' whose type in iDW_Dim_Typ is 2. Language_Set loads captions and tooltips from the shared
' language arrays by fixed index.
Partial Class frm_sysalio_datawizard_dim
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form from sDW_Dim_GeoDataTmp, and may first rewrite one entry of it when an
    ''' iDW_AutoCalc flag is 1, so the array itself changes, not only the display.
    ''' </summary>
    Private Sub Data_Show()

        ' The leading space keeps the short element text apart from whatever sits to its left on
        ' the label.
        Label_HZ_short_Text.Text = " " & sDW_BezK
        TextBox_Bez.Text = sDW_Dim_GeoDataTmp(0)

        ' Calculation 
        Dim k As Integer = 0
        ' k and j start at 0, so if no entry has type 46 or 12, the calculation below reads or
        ' writes slot 0, the name slot.
        Dim j As Integer = 0
        Dim HZ_lichtMM As Decimal = 0
        Dim HZ_lichtM As Decimal = 0

        ' With flag 1 set, the type 12 entry is derived from the type 46 entry by dividing by
        ' 1000. The search starts at index 1 and stops before iDW_GeoAnz, and a later match
        ' overwrites an earlier one, so the last entry of each type wins.
        If iDW_AutoCalc(1) = 1 Then

            For n As Integer = 1 To iDW_GeoAnz - 1
                ' Search Dims
                If iDW_Dim_Typ(n) = 46 Then
                    k = n ' hs-dicke
                End If
                If iDW_Dim_Typ(n) = 12 Then
                    j = n   ' Hs-dicke-m
                End If
            Next

            ' Val reads only the leading numeric part and expects a period as the decimal mark, so
            ' "1500" gives 1500 and "12,5" gives 12.
            HZ_lichtMM = CDec(Val(sDW_Dim_GeoDataTmp(k)))
            ' Example: 1234.5678 / 1000 = 1.2345678, which the next line rounds to 1.235 and
            ' stores as text.
            HZ_lichtM = HZ_lichtMM / 1000
            sDW_Dim_GeoDataTmp(j) = Math.Round(HZ_lichtM, 3).ToString
            ' Decimal.ToString follows the current culture and may write a comma; it is turned
            ' into a period so that Val can read the value again later.
            sDW_Dim_GeoDataTmp(j) = Replace(sDW_Dim_GeoDataTmp(j), ",", ".")
        End If

        ' Flag 2 works the other way: the type 46 entry becomes the type 12 entry times 1000. If
        ' both flags are 1, this block runs after the first, on the already rounded value:
        ' 1234.5678 becomes 1.235 and then 1235.000.
        If iDW_AutoCalc(2) = 1 Then

            For n As Integer = 1 To iDW_GeoAnz - 1
                ' Search Dims
                If iDW_Dim_Typ(n) = 46 Then
                    k = n ' hs-dicke
                End If
                If iDW_Dim_Typ(n) = 12 Then
                    j = n   ' Hs-dicke-m
                End If
            Next

            HZ_lichtM = CDec(Val(sDW_Dim_GeoDataTmp(j)))
            HZ_lichtMM = HZ_lichtM * 1000
            sDW_Dim_GeoDataTmp(k) = Math.Round(HZ_lichtMM, 3).ToString
            sDW_Dim_GeoDataTmp(k) = Replace(sDW_Dim_GeoDataTmp(k), ",", ".")
        End If

        ' Box n shows slot n. Get_Data uses the same mapping in reverse, so the two must change
        ' together.
        TextBox_Dim1.Text = sDW_Dim_GeoDataTmp(1)
        TextBox_Dim2.Text = sDW_Dim_GeoDataTmp(2)
        TextBox_Dim3.Text = sDW_Dim_GeoDataTmp(3)
        TextBox_Dim4.Text = sDW_Dim_GeoDataTmp(4)
        TextBox_Dim5.Text = sDW_Dim_GeoDataTmp(5)
        TextBox_Dim6.Text = sDW_Dim_GeoDataTmp(6)
        TextBox_Dim7.Text = sDW_Dim_GeoDataTmp(7)
        TextBox_Dim8.Text = sDW_Dim_GeoDataTmp(8)
        TextBox_Dim9.Text = sDW_Dim_GeoDataTmp(9)
        TextBox_Dim10.Text = sDW_Dim_GeoDataTmp(10)
        TextBox_Dim11.Text = sDW_Dim_GeoDataTmp(11)
        TextBox_Dim12.Text = sDW_Dim_GeoDataTmp(12)
        TextBox_Dim13.Text = sDW_Dim_GeoDataTmp(13)
        TextBox_Dim14.Text = sDW_Dim_GeoDataTmp(14)
        TextBox_Dim15.Text = sDW_Dim_GeoDataTmp(15)
        TextBox_Dim16.Text = sDW_Dim_GeoDataTmp(16)
        TextBox_Dim17.Text = sDW_Dim_GeoDataTmp(17)
        TextBox_Dim18.Text = sDW_Dim_GeoDataTmp(18)
        TextBox_Dim19.Text = sDW_Dim_GeoDataTmp(19)
        TextBox_Dim20.Text = sDW_Dim_GeoDataTmp(20)

        TextBox_Dim21.Text = sDW_Dim_GeoDataTmp(21)
        TextBox_Dim22.Text = sDW_Dim_GeoDataTmp(22)
        TextBox_Dim23.Text = sDW_Dim_GeoDataTmp(23)
        TextBox_Dim24.Text = sDW_Dim_GeoDataTmp(24)
        TextBox_Dim25.Text = sDW_Dim_GeoDataTmp(25)
        TextBox_Dim26.Text = sDW_Dim_GeoDataTmp(26)
        TextBox_Dim27.Text = sDW_Dim_GeoDataTmp(27)
        TextBox_Dim28.Text = sDW_Dim_GeoDataTmp(28)
        TextBox_Dim29.Text = sDW_Dim_GeoDataTmp(29)
        TextBox_Dim30.Text = sDW_Dim_GeoDataTmp(30)

    End Sub

    ''' <summary>
    ''' Copies the raw box texts into sDW_Dim_GeoDataTmp without checks. Any tidying of a value
    ''' depends on that box's Leave handler having run before this call.
    ''' </summary>
    Private Sub Get_Data()

        sDW_Dim_GeoDataTmp(0) = TextBox_Bez.Text

        sDW_Dim_GeoDataTmp(1) = TextBox_Dim1.Text
        sDW_Dim_GeoDataTmp(2) = TextBox_Dim2.Text
        sDW_Dim_GeoDataTmp(3) = TextBox_Dim3.Text
        sDW_Dim_GeoDataTmp(4) = TextBox_Dim4.Text
        sDW_Dim_GeoDataTmp(5) = TextBox_Dim5.Text
        sDW_Dim_GeoDataTmp(6) = TextBox_Dim6.Text
        sDW_Dim_GeoDataTmp(7) = TextBox_Dim7.Text
        sDW_Dim_GeoDataTmp(8) = TextBox_Dim8.Text
        sDW_Dim_GeoDataTmp(9) = TextBox_Dim9.Text
        sDW_Dim_GeoDataTmp(10) = TextBox_Dim10.Text
        sDW_Dim_GeoDataTmp(11) = TextBox_Dim11.Text
        sDW_Dim_GeoDataTmp(12) = TextBox_Dim12.Text
        sDW_Dim_GeoDataTmp(13) = TextBox_Dim13.Text
        sDW_Dim_GeoDataTmp(14) = TextBox_Dim14.Text
        sDW_Dim_GeoDataTmp(15) = TextBox_Dim15.Text
        sDW_Dim_GeoDataTmp(16) = TextBox_Dim16.Text
        sDW_Dim_GeoDataTmp(17) = TextBox_Dim17.Text
        sDW_Dim_GeoDataTmp(18) = TextBox_Dim18.Text
        sDW_Dim_GeoDataTmp(19) = TextBox_Dim19.Text
        sDW_Dim_GeoDataTmp(20) = TextBox_Dim20.Text
        sDW_Dim_GeoDataTmp(21) = TextBox_Dim21.Text
        sDW_Dim_GeoDataTmp(22) = TextBox_Dim22.Text
        sDW_Dim_GeoDataTmp(23) = TextBox_Dim23.Text
        sDW_Dim_GeoDataTmp(24) = TextBox_Dim24.Text
        sDW_Dim_GeoDataTmp(25) = TextBox_Dim25.Text
        sDW_Dim_GeoDataTmp(26) = TextBox_Dim26.Text
        sDW_Dim_GeoDataTmp(27) = TextBox_Dim27.Text
        sDW_Dim_GeoDataTmp(28) = TextBox_Dim28.Text
        sDW_Dim_GeoDataTmp(29) = TextBox_Dim29.Text
        sDW_Dim_GeoDataTmp(30) = TextBox_Dim30.Text

    End Sub

    ''' <summary>
    ''' Captions come from the shared language arrays by fixed index, so these indexes must match
    ''' the order of entries in those arrays. Nothing here changes data.
    ''' </summary>
    Private Sub Language_Set()

        ' The window title is taken from the general list, not from the wizard's own list.
        Me.Text = sLX_General(1)

        Label_Head.Text = sLX_DataWizard(1)
        Label_Dim.Text = sLX_DataWizard_Dim(1)
        Label_HZ_short.Text = sLX_DataWizard_Dim(2)
        Label_Bez.Text = sLX_DataWizard_Dim(3)
        ToolTip1.SetToolTip(Button_Copy_HZ_Short, sLX_DataWizard_Dim(4))
        Label_TB_Chars.Text = sLX_DataWizard_Dim(6)

        Button_Cancel.Text = sLX_General(11)
        Button_Apply.Text = sLX_General(12)

        Button_Calc.Text = sLX_General(32)
        ToolTip1.SetToolTip(Button_Dec_Plus, sLX_General(33))
        ToolTip1.SetToolTip(Button_Dec_Minus, sLX_General(34))
        ToolTip1.SetToolTip(Label_Dec, sLX_General(35))
        ToolTip1.SetToolTip(Button_Calc, sLX_DataWizard(63))

        ' The twelve special-character buttons show entries 1 to 12 of sSpecialChars in order.
        Button_Char_01.Text = sSpecialChars(1)
        Button_Char_02.Text = sSpecialChars(2)
        Button_Char_03.Text = sSpecialChars(3)
        Button_Char_04.Text = sSpecialChars(4)
        Button_Char_05.Text = sSpecialChars(5)
        Button_Char_06.Text = sSpecialChars(6)
        Button_Char_07.Text = sSpecialChars(7)
        Button_Char_08.Text = sSpecialChars(8)
        Button_Char_09.Text = sSpecialChars(9)
        Button_Char_10.Text = sSpecialChars(10)
        Button_Char_11.Text = sSpecialChars(11)
        Button_Char_12.Text = sSpecialChars(12)

        ToolTip1.SetToolTip(Button_ZoomWindow_GFX, sLX_PartEdit(95))


    End Sub

    ''' <summary>
    ''' Puts the short element text in front of the current name. Focus is set first so that the
    ''' selection that follows is visible. Select then places the caret right after the inserted
    ''' prefix, with nothing selected. TextBox_Bez_TextChanged then disables the button, because the
    ''' name now starts with the prefix.
    ''' </summary>
    Private Sub Button_Copy_HZ_Short_Click(sender As System.Object, e As System.EventArgs) Handles Button_Copy_HZ_Short.Click
        ' Copy element-short to element-text

        TextBox_Bez.Text = sDW_BezK & TextBox_Bez.Text

        TextBox_Bez.Focus()
        TextBox_Bez.Select(sDW_BezK.Length, 0)

    End Sub

    ''' <summary>
    ''' Enables the copy button unless the name already starts with sDW_BezK, so the prefix is not
    ''' added twice.
    ''' </summary>
    Private Sub TextBox_Bez_TextChanged(sender As Object, e As System.EventArgs) Handles TextBox_Bez.TextChanged

        Button_Copy_HZ_Short.Enabled = True

        ' A name shorter than the prefix cannot start with it, and Substring would throw here. The
        ' early exit keeps the button enabled, as set on the line above.
        If TextBox_Bez.Text.Length < sDW_BezK.Length Then
            Exit Sub
        End If

        ' The comparison uses only the first sDW_BezK.Length characters, so for example "AB"
        ' matches "AB-12" but not "xAB".
        If TextBox_Bez.Text.Substring(0, sDW_BezK.Length) = sDW_BezK Then
            Button_Copy_HZ_Short.Enabled = False
        Else
            Button_Copy_HZ_Short.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Filters typed characters for dimension 1. When the dimension type is 2, nothing is filtered
    ''' and every key reaches the box.
    ''' </summary>
    Private Sub TextBox_Dim1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim1.KeyPress

        If iDW_Dim_Typ(1) = 2 Then
        Else
            Dim i As Integer
            Dim j As String
            With TextBox_Dim1

                i = Asc(e.KeyChar)
                Select Case i
                    ' Both comma (44) and period (46) insert a period. The key itself is
                    ' suppressed, and the period is put in at the caret, replacing any selected
                    ' text.
                    Case 44, 46
                        j = .Text
                        ' Only one period is allowed. A second comma or period is dropped, even
                        ' when the selection covers the existing period.
                        If j.IndexOf(".") > -1 Then
                            e.Handled = True
                        ElseIf j.Length = 0 Then
                            ' An empty box gets "0." instead of a bare period, so a comma typed
                            ' first gives "0.".
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        j = .Text
                        ' A zero is refused only when the whole text is already "0", so "00"
                        ' cannot be built. Zeros after other digits or after the period are still
                        ' accepted.
                        If j.IndexOf("0") = 0 And j.Length = 1 Then
                            e.Handled = True
                        End If
                    ' Digits 1 to 9 and backspace (8) pass unchanged. Every other key is
                    ' suppressed in the Case Else, including the minus sign and letters, so a
                    ' negative value cannot be typed.
                    Case 49 To 57
                    Case 8
                    Case Else
                        e.Handled = True
                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' When focus leaves dimension 1, tidies its number unless the dimension type is 2. It runs
    ''' only on Leave, so a value never focused is not normalized.
    ''' </summary>
    Private Sub TextBox_Dim1_Leave(sender As Object, e As System.EventArgs) Handles TextBox_Dim1.Leave

        If iDW_Dim_Typ(1) = 2 Then
        Else

            Dim d As Decimal

            With TextBox_Dim1

                ' Empty text, or text Val reads as zero, becomes "0". For example, "0.000" and "."
                ' both end up as "0".
                If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                    .Text = "0"
                ElseIf Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    ' A trailing period is dropped: "12." becomes "12". The Len > 1 test leaves a
                    ' single character alone, and a lone "." was already handled above.
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        .Text = Mid(.Text, 1, Len(.Text) - 1)
                    End If
                End If

                Try
                    ' Rebuilding the text from the number drops leading zeros, so "007.50" becomes
                    ' "7.5". A value beyond the Decimal range makes CDec throw OverflowException.
                    ' That exception is caught, so the text stays as the steps above left it.
                    d = CDec(Val(Replace(.Text, ",", ".")))
                    .Text = Replace(d.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Same filter as for dimension 1, applied to TextBox_Dim2 and gated on iDW_Dim_Typ(2).
    ''' </summary>
    Private Sub TextBox_Dim2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim2.KeyPress

        If iDW_Dim_Typ(2) = 2 Then
        Else
            Dim i As Integer
            Dim j As String
            With TextBox_Dim2

                i = Asc(e.KeyChar)
                Select Case i
                    Case 44, 46
                        j = .Text
                        ' As in the first box, a comma or period is refused once a period exists.
                        If j.IndexOf(".") > -1 Then
                            e.Handled = True
                        ElseIf j.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        j = .Text
                        If j.IndexOf("0") = 0 And j.Length = 1 Then
                            e.Handled = True
                        End If
                    Case 49 To 57
                    Case 8
                    Case Else
                        e.Handled = True
                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Same tidying as for dimension 1, for TextBox_Dim2 and gated on iDW_Dim_Typ(2).
    ''' </summary>
    Private Sub TextBox_Dim2_Leave(sender As Object, e As System.EventArgs) Handles TextBox_Dim2.Leave

        If iDW_Dim_Typ(2) = 2 Then
        Else

            Dim d As Decimal

            With TextBox_Dim2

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
                    d = CDec(Val(Replace(.Text, ",", ".")))
                    .Text = Replace(d.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Same filter for dimension 3, gated on iDW_Dim_Typ(3).
    ''' </summary>
    Private Sub TextBox_Dim3_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim3.KeyPress

        If iDW_Dim_Typ(3) = 2 Then
        Else
            Dim i As Integer
            Dim j As String
            With TextBox_Dim3

                i = Asc(e.KeyChar)
                Select Case i
                    Case 44, 46
                        j = .Text
                        If j.IndexOf(".") > -1 Then
                            e.Handled = True
                        ElseIf j.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        j = .Text
                        If j.IndexOf("0") = 0 And j.Length = 1 Then
                            e.Handled = True
                        End If
                    Case 49 To 57
                    Case 8
                    Case Else
                        e.Handled = True
                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Same Leave tidying for dimension 3. The box text becomes the array value only through
    ''' Get_Data.
    ''' </summary>
    Private Sub TextBox_Dim3_Leave(sender As Object, e As System.EventArgs) Handles TextBox_Dim3.Leave

        If iDW_Dim_Typ(3) = 2 Then
        Else

            Dim d As Decimal

            With TextBox_Dim3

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
                    d = CDec(Val(Replace(.Text, ",", ".")))
                    .Text = Replace(d.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub


    ''' <summary>
    ''' Same filter for dimension 4, gated on iDW_Dim_Typ(4).
    ''' </summary>
    Private Sub TextBox_Dim4_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim4.KeyPress

        If iDW_Dim_Typ(4) = 2 Then
        Else
            Dim i As Integer
            Dim j As String
            With TextBox_Dim4

                i = Asc(e.KeyChar)
                Select Case i
                    Case 44, 46
                        j = .Text
                        If j.IndexOf(".") > -1 Then
                            e.Handled = True
                        ElseIf j.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        j = .Text
                        If j.IndexOf("0") = 0 And j.Length = 1 Then
                            e.Handled = True
                        End If
                    Case 49 To 57
                    Case 8
                    Case Else
                        e.Handled = True
                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Same Leave tidying for dimension 4, including the caught overflow that leaves the partly
    ''' tidied text in place.
    ''' </summary>
    Private Sub TextBox_Dim4_Leave(sender As Object, e As System.EventArgs) Handles TextBox_Dim4.Leave

        If iDW_Dim_Typ(4) = 2 Then
        Else

            Dim d As Decimal

            With TextBox_Dim4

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
                    d = CDec(Val(Replace(.Text, ",", ".")))
                    .Text = Replace(d.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub


    ''' <summary>
    ''' Same filter for dimension 5, gated on iDW_Dim_Typ(5).
    ''' </summary>
    Private Sub TextBox_Dim5_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim5.KeyPress

        If iDW_Dim_Typ(5) = 2 Then
        Else
            Dim i As Integer
            Dim j As String
            With TextBox_Dim5

                i = Asc(e.KeyChar)
                Select Case i
                    Case 44, 46
                        j = .Text
                        If j.IndexOf(".") > -1 Then
                            e.Handled = True
                        ElseIf j.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        j = .Text
                        If j.IndexOf("0") = 0 And j.Length = 1 Then
                            e.Handled = True
                        End If
                    Case 49 To 57
                    Case 8
                    Case Else
                        e.Handled = True
                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Same Leave tidying for dimension 5.
    ''' </summary>
    Private Sub TextBox_Dim5_Leave(sender As Object, e As System.EventArgs) Handles TextBox_Dim5.Leave

        If iDW_Dim_Typ(5) = 2 Then
        Else

            Dim d As Decimal

            With TextBox_Dim5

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
                    d = CDec(Val(Replace(.Text, ",", ".")))
                    .Text = Replace(d.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub

    ''' <summary>
    ''' Same filter for dimension 6, gated on iDW_Dim_Typ(6).
    ''' </summary>
    Private Sub TextBox_Dim6_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim6.KeyPress

        If iDW_Dim_Typ(6) = 2 Then
        Else
            Dim i As Integer
            Dim j As String
            With TextBox_Dim6

                i = Asc(e.KeyChar)
                Select Case i
                    Case 44, 46
                        j = .Text
                        If j.IndexOf(".") > -1 Then
                            e.Handled = True
                        ElseIf j.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        j = .Text
                        If j.IndexOf("0") = 0 And j.Length = 1 Then
                            e.Handled = True
                        End If
                    Case 49 To 57
                    Case 8
                    Case Else
                        e.Handled = True
                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Same Leave tidying for dimension 6.
    ''' </summary>
    Private Sub TextBox_Dim6_Leave(sender As Object, e As System.EventArgs) Handles TextBox_Dim6.Leave

        If iDW_Dim_Typ(6) = 2 Then
        Else

            Dim d As Decimal

            With TextBox_Dim6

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
                    d = CDec(Val(Replace(.Text, ",", ".")))
                    .Text = Replace(d.ToString, ",", ".")
                Catch ex As OverflowException
                End Try

            End With

        End If
    End Sub


    ''' <summary>
    ''' Same filter for dimension 7, gated on iDW_Dim_Typ(7). A change to the key rules has to be
    ''' copied into every one of these handlers, because each box has its own copy.
    ''' </summary>
    Private Sub TextBox_Dim7_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Dim7.KeyPress

        If iDW_Dim_Typ(7) = 2 Then
        Else
            Dim i As Integer
            Dim j As String
            With TextBox_Dim7

                i = Asc(e.KeyChar)
                Select Case i
                    Case 44, 46
                        j = .Text
                        If j.IndexOf(".") > -1 Then
                            e.Handled = True
                        ElseIf j.Length = 0 Then
                            ' In an empty box a comma or period yields "0.", as in the other
                            ' boxes.
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    Case 48
                        j = .Text
                        If j.IndexOf("0") = 0 And j.Length = 1 Then
                            e.Handled = True
                        End If
                    Case 49 To 57
                    Case 8
                    Case Else
                        e.Handled = True
                End Select
            End With
        End If
    End Sub

End Class

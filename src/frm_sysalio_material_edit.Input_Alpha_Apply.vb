' Handles typing, applying and layout for a material editor form. The KeyPress handlers on
' TextBox_Dim28 to TextBox_Dim32 pass only digits, backspace and a single decimal period. The
' Leave handlers on TextBox_Dim27 to TextBox_Dim32 rewrite the text as a plain number with a
' period separator. Apply checks the name fields and Dim1 in order; only when all pass does
' Get_MatData copy every field into the shared sMatEditTmp row, store it in sCMat or sMat
' according to iMaterialEditor_EditMode and iMaterialEditor_MCShow, and write that table to its
' file under sUserDataFolder. The Advanced button toggles iMaterialEditor_ViewMode between a
' narrow and a wide layout.
Partial Public Class frm_sysalio_material_edit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when focus leaves the box and normalizes its text in two passes: first the empty,
    ''' leading-period and trailing-period cases, then a round trip through Val and Decimal that
    ''' drops leading and trailing zeros.
    ''' </summary>
    Private Sub TextBox_Dim27_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim27.Leave

        With Me.TextBox_Dim27
            ' Empty text and anything Val reads as zero become "0", e.g. "", ".", "0." and "000".
            ' Commas are turned into periods first because Val only accepts a period as the
            ' decimal point.
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                ' ".25" becomes "0.25".
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                ' A single character cannot reach this branch with a trailing period, because "."
                ' alone already became "0" above; "12." becomes "12".
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            ' A Double from Val that is too large for Decimal throws OverflowException. It is
            ' swallowed, so the text keeps the result of the steps above.
            Try
                Dim db_tmp As Decimal
                db_tmp = Val(Replace(.Text, ",", "."))
                ' Decimal.ToString follows the current culture and may print a comma. The Replace
                ' keeps the stored text period-separated, e.g. "007.50" becomes 7.5, which is
                ' shown as "7.5".
                .Text = Replace(db_tmp.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With

    End Sub
    ''' <summary>
    ''' Filters keystrokes for TextBox_Dim28; the Dim29 to Dim32 handlers repeat the same rules line
    ''' for line. Setting e.Handled to True drops the typed character.
    ''' </summary>
    Private Sub TextBox_Dim28_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim28.KeyPress

        Dim iKeyAscii As Integer
        Dim aktText As String
        With Me.TextBox_Dim28
            iKeyAscii = Asc(e.KeyChar)
            ' Comma and period are both taken as the decimal separator. Either key puts a
            ' period in at the caret and the typed key itself is dropped, so the text holds
            ' at most one period. In an empty box "0." is written, so typing "," then "5" gives
            ' "0.5".
            If iKeyAscii = 44 Or iKeyAscii = 46 Then
                aktText = .Text
                ' IndexOf searches the whole text, selected part included. So a separator key does
                ' nothing while the box already holds a period, even if that period is inside the
                ' selection it would replace.
                If aktText.IndexOf(".") > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                End If
            ElseIf iKeyAscii = 48 Then ' 0
                aktText = .Text
                ' A zero is refused only when the text is exactly "0", which stops "00". A box
                ' reading "0" still accepts "5" and becomes "05"; the Leave handler later turns
                ' that into "5".
                If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            ElseIf iKeyAscii >= 49 And iKeyAscii <= 57 Then ' 1 - 9
            ElseIf iKeyAscii = 8 Then ' Backspace
            Else
                ' Every other character is dropped, including minus signs, letters and control
                ' characters other than backspace, so only non-negative decimals can be typed.
                e.Handled = True
            End If
        End With


    End Sub

    ''' <summary>
    ''' Same normalization as TextBox_Dim27_Leave.
    ''' </summary>
    Private Sub TextBox_Dim28_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim28.Leave

        With Me.TextBox_Dim28
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Try
                Dim db_tmp As Decimal
                db_tmp = Val(Replace(.Text, ",", "."))
                .Text = Replace(db_tmp.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With

    End Sub

    ''' <summary>
    ''' Same filter as TextBox_Dim28_KeyPress. The handlers share no code, so a rule change must be
    ''' made in each of them.
    ''' </summary>
    Private Sub TextBox_Dim29_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim29.KeyPress

        Dim iKeyAscii As Integer
        Dim aktText As String
        With Me.TextBox_Dim29
            iKeyAscii = Asc(e.KeyChar)
            If iKeyAscii = 44 Or iKeyAscii = 46 Then
                aktText = .Text
                If aktText.IndexOf(".") > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                End If
            ElseIf iKeyAscii = 48 Then ' 0
                aktText = .Text
                If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            ElseIf iKeyAscii >= 49 And iKeyAscii <= 57 Then ' 1 - 9
            ElseIf iKeyAscii = 8 Then ' Backspace
            Else
                e.Handled = True
            End If
        End With


    End Sub

    ''' <summary>
    ''' Same normalization as TextBox_Dim27_Leave; like the other copies, it must be kept in step by
    ''' hand.
    ''' </summary>
    Private Sub TextBox_Dim29_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim29.Leave

        With Me.TextBox_Dim29
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Try
                Dim db_tmp As Decimal
                db_tmp = Val(Replace(.Text, ",", "."))
                .Text = Replace(db_tmp.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With

    End Sub

    Private Sub TextBox_Dim30_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim30.KeyPress

        Dim iKeyAscii As Integer
        Dim aktText As String
        With Me.TextBox_Dim30
            iKeyAscii = Asc(e.KeyChar)
            If iKeyAscii = 44 Or iKeyAscii = 46 Then
                aktText = .Text
                If aktText.IndexOf(".") > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                End If
            ElseIf iKeyAscii = 48 Then ' 0
                aktText = .Text
                If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            ElseIf iKeyAscii >= 49 And iKeyAscii <= 57 Then ' 1 - 9
            ElseIf iKeyAscii = 8 Then ' Backspace
            Else
                e.Handled = True
            End If
        End With


    End Sub

    Private Sub TextBox_Dim30_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim30.Leave

        With Me.TextBox_Dim30
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Try
                Dim db_tmp As Decimal
                db_tmp = Val(Replace(.Text, ",", "."))
                .Text = Replace(db_tmp.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With

    End Sub

    Private Sub TextBox_Dim31_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim31.KeyPress

        Dim iKeyAscii As Integer
        Dim aktText As String
        With Me.TextBox_Dim31
            iKeyAscii = Asc(e.KeyChar)
            If iKeyAscii = 44 Or iKeyAscii = 46 Then
                aktText = .Text
                If aktText.IndexOf(".") > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                End If
            ElseIf iKeyAscii = 48 Then ' 0
                aktText = .Text
                If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            ElseIf iKeyAscii >= 49 And iKeyAscii <= 57 Then ' 1 - 9
            ElseIf iKeyAscii = 8 Then ' Backspace
            Else
                e.Handled = True
            End If
        End With


    End Sub

    Private Sub TextBox_Dim31_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim31.Leave

        With Me.TextBox_Dim31
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Try
                Dim db_tmp As Decimal
                db_tmp = Val(Replace(.Text, ",", "."))
                .Text = Replace(db_tmp.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With

    End Sub

    Private Sub TextBox_Dim32_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim32.KeyPress

        Dim iKeyAscii As Integer
        Dim aktText As String
        With Me.TextBox_Dim32
            iKeyAscii = Asc(e.KeyChar)
            If iKeyAscii = 44 Or iKeyAscii = 46 Then
                aktText = .Text
                If aktText.IndexOf(".") > -1 Then
                    e.Handled = True
                Else
                    If aktText.Length = 0 Then
                        .AppendText("0.")
                        e.Handled = True
                    Else
                        .SelectedText = "."
                        e.Handled = True
                    End If
                End If
            ElseIf iKeyAscii = 48 Then ' 0
                aktText = .Text
                If aktText.IndexOf("0") = 0 And aktText.Length = 1 Then
                    e.Handled = True
                End If
            ElseIf iKeyAscii >= 49 And iKeyAscii <= 57 Then ' 1 - 9
            ElseIf iKeyAscii = 8 Then ' Backspace
            Else
                e.Handled = True
            End If
        End With


    End Sub

    Private Sub TextBox_Dim32_Leave(sender As Object, e As EventArgs) Handles TextBox_Dim32.Leave

        With Me.TextBox_Dim32
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            ElseIf Mid(.Text, 1, 1) = "." Then
                .Text = "0" & .Text
            ElseIf Len(.Text) > 1 Then
                If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
            End If
            Try
                Dim db_tmp As Decimal
                db_tmp = Val(Replace(.Text, ",", "."))
                .Text = Replace(db_tmp.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With

    End Sub

    ''' <summary>
    ''' Closes without calling Get_MatData, so nothing is stored and bMaterialEditor_Changed is not
    ''' set.
    ''' </summary>
    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Only the first failing check is reported. The checks run in this order: name, then WNr, then
    ''' Bez2, then Dim1.
    ''' </summary>
    Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click

        Dim iError As Integer = 0

        ' A lone "-" counts as empty, because Get_MatData writes "-" into blank WNr and Bez2
        ' boxes.
        If Me.TextBox_Bez.Text = "" Or Me.TextBox_Bez.Text = "-" Then
            iError = 1
        ElseIf (Me.TextBox_WNr.Text = "" Or Me.TextBox_WNr.Text = "-") And Me.RadioButton2.Checked = True Then
            iError = 2
        ElseIf (Me.TextBox_Bez2.Text = "" Or Me.TextBox_Bez2.Text = "-") And Me.RadioButton3.Checked = True Then
            iError = 3
        ElseIf Val(Me.TextBox_Dim1.Text) = 0 Then
            iError = 4
        Else
            ' The data is stored before the change flag is set and the form is closed. Exit Sub
            ' skips the error handling below.
            Get_MatData()
            bMaterialEditor_Changed = True
            Me.Close()
            Exit Sub
        End If

        ' Each case moves focus to the offending box, selects its text and shows message row 161
        ' to 164 of sLX_MSG, with column 2 as the text and column 1 as the caption.
        Select Case iError

            Case 1
                Me.TextBox_Bez.Focus()
                Me.TextBox_Bez.SelectAll()
                MsgBox(sLX_MSG(161, 2), vbCritical, sLX_MSG(161, 1))
            Case 2
                Me.TextBox_WNr.Focus()
                Me.TextBox_WNr.SelectAll()
                MsgBox(sLX_MSG(162, 2), vbCritical, sLX_MSG(162, 1))
            Case 3
                Me.TextBox_Bez2.Focus()
                Me.TextBox_Bez2.SelectAll()
                MsgBox(sLX_MSG(163, 2), vbCritical, sLX_MSG(163, 1))
            Case 4
                Me.TextBox_Dim1.Focus()
                Me.TextBox_Dim1.SelectAll()
                MsgBox(sLX_MSG(164, 2), vbCritical, sLX_MSG(164, 1))
        End Select

    End Sub

    ''' <summary>
    ''' Like Cancel, this only closes the form.
    ''' </summary>
    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Fills sMatEditTmp slots 1 to 39 from the form, then copies slots 1 to 40 into a table row.
    ''' Slots 6 and 40 are not written here, so the copy carries whatever sMatEditTmp already holds
    ''' there.
    ''' </summary>
    Private Sub Get_MatData()

        sMatEditTmp(1) = Trim(TextBox_Bez.Text)
        ' A blank WNr or Bez2 box is set to "-" on the form as well as in the stored value.
        If TextBox_WNr.Text = "" Then TextBox_WNr.Text = "-"
        sMatEditTmp(2) = Trim(TextBox_WNr.Text)
        If TextBox_Bez2.Text = "" Then TextBox_Bez2.Text = "-"
        sMatEditTmp(3) = Trim(TextBox_Bez2.Text)
        ' Slot 4 records the selected radio button as "1", "2" or "3". If none is checked, the
        ' slot keeps its previous value.
        If Me.RadioButton1.Checked = True Then sMatEditTmp(4) = "1"
        If Me.RadioButton2.Checked = True Then sMatEditTmp(4) = "2"
        If Me.RadioButton3.Checked = True Then sMatEditTmp(4) = "3"

        sMatEditTmp(5) = iMaterialEditor_TypPointer.ToString

        sMatEditTmp(7) = Trim(TextBox_Dim1.Text)
        sMatEditTmp(8) = Trim(TextBox_Dim2.Text)
        sMatEditTmp(9) = Trim(TextBox_Dim3.Text)
        sMatEditTmp(10) = Trim(TextBox_Dim4.Text)
        sMatEditTmp(11) = Trim(TextBox_Dim5.Text)
        sMatEditTmp(12) = Trim(TextBox_Dim6.Text)
        sMatEditTmp(13) = Trim(TextBox_Dim7.Text)
        sMatEditTmp(14) = Trim(TextBox_Dim8.Text)
        sMatEditTmp(15) = Trim(TextBox_Dim9.Text)
        sMatEditTmp(16) = Trim(TextBox_Dim10.Text)
        sMatEditTmp(17) = Trim(TextBox_Dim11.Text)
        sMatEditTmp(18) = Trim(TextBox_Dim12.Text)
        sMatEditTmp(19) = Trim(TextBox_Dim13.Text)
        sMatEditTmp(20) = Trim(TextBox_Dim14.Text)
        sMatEditTmp(21) = Trim(TextBox_Dim15.Text)
        sMatEditTmp(22) = Trim(TextBox_Dim16.Text)
        sMatEditTmp(23) = Trim(TextBox_Dim17.Text)
        sMatEditTmp(24) = Trim(TextBox_Dim18.Text)
        sMatEditTmp(25) = Trim(TextBox_Dim19.Text)
        sMatEditTmp(26) = Trim(TextBox_Dim20.Text)
        ' Slot 27 holds the yield-point choice: 1 when RadioButton_YieldPoint_1 is checked,
        ' otherwise 2. The dimension boxes from Dim21 onward therefore shift by one slot.
        If RadioButton_YieldPoint_1.Checked = True Then
            sMatEditTmp(27) = 1
        Else
            sMatEditTmp(27) = 2
        End If
        sMatEditTmp(28) = Trim(TextBox_Dim21.Text)
        sMatEditTmp(29) = Trim(TextBox_Dim22.Text)
        sMatEditTmp(30) = Trim(TextBox_Dim23.Text)
        sMatEditTmp(31) = Trim(TextBox_Dim24.Text)
        sMatEditTmp(32) = Trim(TextBox_Dim25.Text)
        sMatEditTmp(33) = Trim(TextBox_Dim26.Text)
        sMatEditTmp(34) = Trim(TextBox_Dim27.Text)
        sMatEditTmp(35) = Trim(TextBox_Dim28.Text)
        sMatEditTmp(36) = Trim(TextBox_Dim29.Text)
        sMatEditTmp(37) = Trim(TextBox_Dim30.Text)
        sMatEditTmp(38) = Trim(TextBox_Dim31.Text)
        sMatEditTmp(39) = Trim(TextBox_Dim32.Text)

        ' Modes 1 and 2 add a new row to sCMat; mode 3 overwrites an existing row. For any other
        ' mode nothing is stored, yet Apply still sets the change flag and closes.
        Select Case iMaterialEditor_EditMode
            Case Is = 1 'Verwende Vorlage - Clone
                ' Both counters are raised before the row is written. sCMat must already have room
                ' for row iCMatAnz + 1, because nothing here resizes it.
                iCMatAnz = iCMatAnz + 1
                iCMat_Last_ID = iCMat_Last_ID + 1
                ' Column 0 holds the row ID built from the raised counter, e.g. with iCMat_Last_ID
                ' at 7 the new row gets "C_8".
                sCMat(iCMatAnz, 0) = "C_" & iCMat_Last_ID.ToString
                For i As Integer = 1 To 40 Step 1
                    sCMat(iCMatAnz, i) = sMatEditTmp(i)
                Next
                ' Saves the whole sCMat table to c_material.rdb in sUserDataFolder.
                C_Mat_Save(sUserDataFolder & "\c_material.rdb")

            Case Is = 2 'Neu
                iCMatAnz = iCMatAnz + 1
                iCMat_Last_ID = iCMat_Last_ID + 1
                sCMat(iCMatAnz, 0) = "C_" & iCMat_Last_ID.ToString
                For i As Integer = 1 To 40 Step 1
                    sCMat(iCMatAnz, i) = sMatEditTmp(i)
                Next
                C_Mat_Save(sUserDataFolder & "\c_material.rdb")

            ' Editing overwrites columns 1 to 40 of row iMaterialEditor_Index and leaves the
            ' column 0 ID as it was. iMaterialEditor_MCShow picks the table and its file: 1 means
            ' sMat and s_material.rdb, 2 means sCMat and c_material.rdb.
            Case Is = 3 'Bearbeiten
                Select Case iMaterialEditor_MCShow
                    Case Is = 1
                        For i As Integer = 1 To 40 Step 1
                            sMat(iMaterialEditor_Index, i) = sMatEditTmp(i)
                        Next
                        S_Mat_Save(sUserDataFolder & "\s_material.rdb")
                    Case Is = 2
                        For i As Integer = 1 To 40 Step 1
                            sCMat(iMaterialEditor_Index, i) = sMatEditTmp(i)
                        Next
                        C_Mat_Save(sUserDataFolder & "\c_material.rdb")
                End Select

        End Select

    End Sub

    Private Sub Button_Advanced_Click(sender As Object, e As EventArgs) Handles Button_Advanced.Click

        ' Cycles 0 to 1 to 0; any value above 1 wraps to 0, e.g. 1 + 1 = 2 becomes 0.
        iMaterialEditor_ViewMode += 1
        If iMaterialEditor_ViewMode > 1 Then iMaterialEditor_ViewMode = 0

        Show_MaterialEditor_ViewMode()

    End Sub

    Private Sub Show_MaterialEditor_ViewMode()

        ' Moving focus to Button_Focus first fires the Leave handler of whichever dimension box
        ' was being edited, so its text is normalized before the layout changes.
        Me.Button_Focus.Focus()

        Select Case iMaterialEditor_ViewMode
            Case Is = 0
                ' Mode 0 is 440 pixels wide and mode 1 is 1282. In both, the height is
                ' Panel_Buttonbar.Top + 44, which keeps the button bar visible.
                Me.ClientSize = New System.Drawing.Size(440, Me.Panel_Buttonbar.Top + 44)

                Me.Button_OK.Left = Me.ClientSize.Width - Me.Button_OK.Width - 10
                ' Buttons are right-aligned in 116-pixel slots with a 6-pixel gap and a 10-pixel
                ' margin. At width 440, Apply sits at 440 − 248 = 192 and Cancel at 440 − 126 =
                ' 314.
                Me.Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
                Me.Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

                ' In the narrow layout the button shows text 41 of sLX_MatEdit with the advanced
                ' icon to the right, and tooltip 43.
                Me.Button_Advanced.Text = sLX_MatEdit(41)
                Me.Button_Advanced.ImageAlign = ContentAlignment.MiddleRight
                Me.Button_Advanced.Image = My.Resources.advanced_16
                Me.Button_Advanced.TextImageRelation = TextImageRelation.TextBeforeImage
                Me.ToolTip1.SetToolTip(Me.Button_Advanced, sLX_MatEdit(43))
            Case Is = 1
                Me.ClientSize = New System.Drawing.Size(1282, Me.Panel_Buttonbar.Top + 44)

                Me.Button_OK.Left = Me.ClientSize.Width - Me.Button_OK.Width - 10
                Me.Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
                Me.Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

                ' In the wide layout the button shows text 42 with the simple icon to the left,
                ' and tooltip 44. A ViewMode other than 0 or 1 leaves size and buttons unchanged.
                Me.Button_Advanced.Text = sLX_MatEdit(42)
                Me.Button_Advanced.ImageAlign = ContentAlignment.MiddleLeft
                Me.Button_Advanced.Image = My.Resources.simple_16
                Me.Button_Advanced.TextImageRelation = TextImageRelation.ImageBeforeText
                Me.ToolTip1.SetToolTip(Me.Button_Advanced, sLX_MatEdit(44))
        End Select

    End Sub

End Class

' Loads one material record of 41 string fields into the working array sMatEditTmp, shows it in
' the form's text boxes and radio buttons, and lets the user either edit it or only view it. On
' load the form places its panels and buttons, gives every button a flat style, then fills
' sMatEditTmp according to iMaterialEditor_EditMode: defaults for a new entry, a copy of a row of
' sMat or sCMat for editing, or a row looked up by its key in sMatView_Index for viewing.
' Show_MatData has to run before Fill_ComboBox_Typ, because it sets iMaterialEditor_TypPointer
' from field 5 and the type label then reads that pointer. The owner-drawn type list writes its
' choice back to the same pointer. The first dimension text box filters keystrokes so it only
' takes a decimal number.
Partial Public Class frm_sysalio_material_edit
    Inherits System.Windows.Forms.Form

    Private Sub frm_sysalio_material_edit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' When the second entry of iASM_Other is 1, its first entry is applied as the
        ' AutoScaleMode, so scaling is settled before any position below is computed.
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = CType(iASM_Other(0), Windows.Forms.AutoScaleMode)
        '-----------------------------------------------------------------------------------------

        '+++ 20090220
        Me.Panel_MatEdit.Top = 39
        ' The button bar sits one pixel under the edit panel, so its top depends on the panel's
        ' top and height, which must already be set.
        Me.Panel_Buttonbar.Top = Me.Panel_MatEdit.Top + Me.Panel_MatEdit.Height + 1
        ' Buttons are right-aligned with a 10 px margin; OK uses its own width, while Apply and
        ' Cancel assume buttons 116 px wide.
        Me.Button_OK.Left = Me.ClientSize.Width - Me.Button_OK.Width - 10
        ' Apply sits left of Cancel with a 6 px gap: for a client width of 600, Cancel starts at
        ' 600-116-10 = 474 and Apply at 600-116-116-6-10 = 352, ending at 468.
        Me.Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
        Me.Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

        '--- das Formatieren der Buttons als WinApp durchführen - 20111213 ...
        For Each c As Control In Panel_Typ.Controls
            ' Only direct children of the panel are styled; buttons inside nested containers are
            ' not reached by this loop.
            If TypeOf c Is Button Then
                CType(c, Button).BackColor = Button_BG_Color
                CType(c, Button).FlatStyle = FlatStyle.Flat
                CType(c, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(c, Button).FlatAppearance.BorderSize = 1
                CType(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        'MatEdit: Formatieren der Buttons als WinApp durchführen - 20111120 ...
        For Each c As Control In Panel_MatEdit.Controls ' alle Buttons im Form formatieren
            ' The edit panel's own buttons get the same flat style as the type panel's buttons.
            If TypeOf c Is Button Then
                CType(c, Button).BackColor = Button_BG_Color
                CType(c, Button).FlatStyle = FlatStyle.Flat
                CType(c, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(c, Button).FlatAppearance.BorderSize = 1
                CType(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        For Each c As Control In Panel_Buttonbar.Controls ' alle Buttons am Buttonbar formatieren
            If TypeOf c Is Button Then
                CType(c, Button).BackColor = Button_BG_Color
                CType(c, Button).FlatStyle = FlatStyle.Flat
                ' Buttons on the button bar use Button_Border_BBar_Color as their border instead
                ' of the colour used in the other two panels.
                CType(c, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(c, Button).FlatAppearance.BorderSize = 1
                CType(c, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(c, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' The change flag starts false on every load, before any field is filled.
        bMaterialEditor_Changed = False
        '+++ 20090224
        Dim i As Integer
        ' Mode 1 writes defaults, modes 2 and 3 copy a stored row, and mode 5 looks a row up by
        ' key; any other mode, or an iMaterialEditor_MCShow other than 1 or 2, leaves sMatEditTmp
        ' as it was before Show_MatData reads it.
        Select Case iMaterialEditor_EditMode
            Case 1 'Materialeditor Neuer Eintrag
                ' A new entry gets "-" in fields 0 to 3, "0" in every numeric field 6 to 39 and
                ' "x" in field 40.
                For i = 0 To 3
                    sMatEditTmp(i) = "-"
                Next
                ' Field 4 = 1 makes Show_MatData check RadioButton1, and field 5 = 1 points the
                ' type at the first class text.
                sMatEditTmp(4) = "1"
                sMatEditTmp(5) = "1"
                For i = 6 To 39
                    sMatEditTmp(i) = "0"
                Next
                sMatEditTmp(40) = "x"

                'Daten aus Array holen
            Case 2, 3 'Materialeditor Daten bearbeiten
                ' The row iMaterialEditor_Index is copied field by field, so the working copy can
                ' change without altering the stored row.
                Select Case iMaterialEditor_MCShow
                    Case 1 'Material
                        For i = 0 To 40
                            sMatEditTmp(i) = sMat(iMaterialEditor_Index, i)
                        Next
                    Case 2 'COM-Material
                        For i = 0 To 40
                            sMatEditTmp(i) = sCMat(iMaterialEditor_Index, i)
                        Next
                End Select

            Case 5 'Materialeditor Daten anzeigen - 20111120
                ' When bShareware is set, viewing is refused: the message is shown and the form is
                ' closed.
                If bShareware Then
                    MsgBox(sLX_MSG(148, 2), MsgBoxStyle.Exclamation, sLX_MSG(148, 1))
                    Me.Close()
                Else
                    ' iIndex stays 0 when no row matches, because both searches start at 1, so 0
                    ' means not found.
                    Dim iIndex As Integer
                    ' The first character of the key picks the list: a key starting with "M" is
                    ' searched in sMat, any other key in sCMat.
                    Select Case sMatView_Index.Substring(0, 1)
                        Case "M" 'Material
                            'Index ermitteln
                            For i = 1 To iMatAnz
                                ' Field 0 is compared to the key as an exact string, and the first
                                ' matching row wins.
                                If sMat(i, 0) = sMatView_Index Then
                                    iIndex = i
                                    Exit For
                                End If
                            Next
                            ' On a match all 41 fields of that row are copied; otherwise an error
                            ' message is shown and the form closes.
                            If iIndex > 0 Then
                                For i = 0 To 40
                                    sMatEditTmp(i) = sMat(iIndex, i)
                                Next
                            Else 'Fehlermeldung
                                ' The message body is two text entries joined by a line break.
                                MsgBox(sLX_MSG(167, 2) & vbNewLine & sLX_MSG(167, 3), MsgBoxStyle.Exclamation, sLX_MSG(167, 1))
                                Me.Close()
                            End If
                        Case Else 'COM-Material
                            'Index ermitteln
                            For i = 1 To iCMatAnz
                                ' Same lookup as above, in sCMat and bounded by iCMatAnz instead
                                ' of iMatAnz.
                                If sCMat(i, 0) = sMatView_Index Then
                                    iIndex = i
                                    Exit For
                                End If
                            Next
                            If iIndex > 0 Then
                                For i = 0 To 40
                                    sMatEditTmp(i) = sCMat(iIndex, i)
                                Next
                            Else 'Fehlermeldung
                                MsgBox(sLX_MSG(167, 2) & vbNewLine & sLX_MSG(167, 3), MsgBoxStyle.Exclamation, sLX_MSG(167, 1))
                                Me.Close()
                            End If
                    End Select
                End If
        End Select

        '+++ 20090224
        Call Show_MatData() ' Daten anzeigen

        '+++ 20090219
        Call Language_Set() 'Sprache laden

        '+++ 20090224
        Call Fill_ComboBox_Typ() 'Combobox Typ füllen

        ' The view mode is reset to 0 on every load before Show_MaterialEditor_ViewMode is called.
        iMaterialEditor_ViewMode = 0 'Ansicht Editiermodus
        Call Show_MaterialEditor_ViewMode()

        '+++
        If iMaterialEditor_EditMode = 5 Then 'MaterialAnsicht - 20111120
            ' In mode 5 only OK stays visible and every text box is disabled, so the shown record
            ' cannot be changed in the form.
            Button_Combo_Typ.Enabled = False
            Button_Apply.Visible = False
            Button_Cancel.Visible = False
            Button_OK.Visible = True
            Button_OK.Enabled = True
            'MatEdit: die Controls disablen
            For Each c As Control In Panel_MatEdit.Controls
                ' Text boxes are searched two levels deep: directly in the panel and inside each
                ' child container; anything nested deeper is not reached.
                If c.Controls.Count > 0 Then
                    For Each ctl As Control In c.Controls
                        If TypeOf ctl Is TextBox Then
                            CType(ctl, TextBox).Enabled = False
                        End If
                    Next
                End If
                If TypeOf c Is TextBox Then
                    CType(c, TextBox).Enabled = False
                End If
            Next
            ' The same two-level pass is repeated for each named sub-panel.
            For Each c As Control In Panel_MatEdit_EModul.Controls
                If c.Controls.Count > 0 Then
                    For Each ctl As Control In c.Controls
                        If TypeOf ctl Is TextBox Then
                            CType(ctl, TextBox).Enabled = False
                        End If
                    Next
                End If
                If TypeOf c Is TextBox Then
                    CType(c, TextBox).Enabled = False
                End If
            Next
            For Each c As Control In Panel_MatEdit_RmRe.Controls
                If c.Controls.Count > 0 Then
                    For Each ctl As Control In c.Controls
                        If TypeOf ctl Is TextBox Then
                            CType(ctl, TextBox).Enabled = False
                        End If
                    Next
                End If
                If TypeOf c Is TextBox Then
                    CType(c, TextBox).Enabled = False
                End If
            Next
            For Each c As Control In Panel_MatEdit_Alpha.Controls
                If c.Controls.Count > 0 Then
                    For Each ctl As Control In c.Controls
                        If TypeOf ctl Is TextBox Then
                            CType(ctl, TextBox).Enabled = False
                        End If
                    Next
                End If
                If TypeOf c Is TextBox Then
                    CType(c, TextBox).Enabled = False
                End If
            Next
            ' The radio groups and the type combo box are disabled as whole containers, not per
            ' control.
            Panel_RadioBez.Enabled = False
            ComboBox_Typ.Enabled = False
            Panel_RB_YieldPoint.Enabled = False
        Else
            ' Every other mode sets the opposite state on exactly the same controls, showing Apply
            ' and Cancel and hiding OK.
            Button_Combo_Typ.Enabled = True
            Button_Apply.Visible = True
            Button_Cancel.Visible = True
            Button_OK.Visible = False
            Button_OK.Enabled = False
            'MatEdit: die Controls enablen
            For Each c As Control In Panel_MatEdit.Controls
                If c.Controls.Count > 0 Then
                    For Each ctl As Control In c.Controls
                        If TypeOf ctl Is TextBox Then
                            CType(ctl, TextBox).Enabled = True
                        End If
                    Next
                End If
                If TypeOf c Is TextBox Then
                    CType(c, TextBox).Enabled = True
                End If
            Next
            For Each c As Control In Panel_MatEdit_EModul.Controls
                If c.Controls.Count > 0 Then
                    For Each ctl As Control In c.Controls
                        If TypeOf ctl Is TextBox Then
                            CType(ctl, TextBox).Enabled = True
                        End If
                    Next
                End If
                If TypeOf c Is TextBox Then
                    CType(c, TextBox).Enabled = True
                End If
            Next
            For Each c As Control In Panel_MatEdit_RmRe.Controls
                If c.Controls.Count > 0 Then
                    For Each ctl As Control In c.Controls
                        If TypeOf ctl Is TextBox Then
                            CType(ctl, TextBox).Enabled = True
                        End If
                    Next
                End If
                If TypeOf c Is TextBox Then
                    CType(c, TextBox).Enabled = True
                End If
            Next
            For Each c As Control In Panel_MatEdit_Alpha.Controls
                If c.Controls.Count > 0 Then
                    For Each ctl As Control In c.Controls
                        If TypeOf ctl Is TextBox Then
                            CType(ctl, TextBox).Enabled = True
                        End If
                    Next
                End If
                If TypeOf c Is TextBox Then
                    CType(c, TextBox).Enabled = True
                End If
            Next
            Panel_RadioBez.Enabled = True
            ComboBox_Typ.Enabled = True
            Panel_RB_YieldPoint.Enabled = True
        End If
        '------------------------------------
        'TAB-Stops sortieren - 20120106
        Dim TabStopSorter = New TabStopSorter(Me, Nothing)
        '------------------------------------
    End Sub

    ''' <summary>
    ''' Copies sMatEditTmp into the controls by fixed field number: fields 1 to 3 are texts, 4 picks
    ''' a designation button, 5 the type, 27 the yield point button, and 7 to 26 and 28 to 39 fill
    ''' TextBox_Dim1 to TextBox_Dim32 in order; fields 0, 6 and 40 are not shown.
    ''' </summary>
    Private Sub Show_MatData()
        '*** Bezeichnung ***
        TextBox_Bez.Text = sMatEditTmp(1)

        '*** Werkstoffnummer ***
        TextBox_WNr.Text = sMatEditTmp(2)

        '*** Bezeichnung 2 ***
        TextBox_Bez2.Text = sMatEditTmp(3)

        '*** Radio Bez or Standard ***
        'Auswahl der Werkstoffbezeichnung
        Select Case Val(sMatEditTmp(4))
            ' Values other than 1, 2 or 3 (Val of non-numeric text gives 0) change no radio
            ' button.
            Case 1
                RadioButton1.Checked = True
            Case 2
                RadioButton2.Checked = True
            Case 3
                RadioButton3.Checked = True
        End Select

        '*** Typ ***
        iMaterialEditor_TypPointer = CInt(sMatEditTmp(5))

        '*** Dimensionen ***
        'Elastizitätsmodul
        TextBox_Dim1.Text = sMatEditTmp(7)
        ' Up to TextBox_Dim20 each box shows the field whose index is its number plus 6, so
        ' TextBox_Dim2 shows field 8.
        TextBox_Dim2.Text = sMatEditTmp(8)
        TextBox_Dim3.Text = sMatEditTmp(9)
        TextBox_Dim4.Text = sMatEditTmp(10)
        'Rp0,2 / Re oder Rp100 / Re
        TextBox_Dim5.Text = sMatEditTmp(11)
        TextBox_Dim6.Text = sMatEditTmp(12)
        TextBox_Dim7.Text = sMatEditTmp(13)
        TextBox_Dim8.Text = sMatEditTmp(14)
        'Rm
        TextBox_Dim9.Text = sMatEditTmp(15)
        'A5 / A oder A100 / A
        TextBox_Dim10.Text = sMatEditTmp(16)
        TextBox_Dim11.Text = sMatEditTmp(17)
        TextBox_Dim12.Text = sMatEditTmp(18)
        TextBox_Dim13.Text = sMatEditTmp(19)
        'Verfestigungsexponent
        TextBox_Dim14.Text = sMatEditTmp(20)
        TextBox_Dim15.Text = sMatEditTmp(21)
        TextBox_Dim16.Text = sMatEditTmp(22)
        TextBox_Dim17.Text = sMatEditTmp(23)
        'Wasserstoffdiffusionskoeffizient
        TextBox_Dim18.Text = sMatEditTmp(24)
        TextBox_Dim19.Text = sMatEditTmp(25)
        TextBox_Dim20.Text = sMatEditTmp(26)
        'Auswahl der zu verwendenden Streckgrenze
        If Val(sMatEditTmp(27)) = 1 Then
            ' Only a value of 1 selects the first yield point; 0, 2 or unparsable text all select
            ' the second.
            RadioButton_YieldPoint_1.Checked = True
        Else
            RadioButton_YieldPoint_2.Checked = True
        End If
        'Reserve
        TextBox_Dim21.Text = sMatEditTmp(28)
        ' Field 27 is taken by the yield point buttons, so from TextBox_Dim21 on the offset is 7:
        ' TextBox_Dim21 shows field 28 and TextBox_Dim32 field 39.
        TextBox_Dim22.Text = sMatEditTmp(29)
        TextBox_Dim23.Text = sMatEditTmp(30)
        TextBox_Dim24.Text = sMatEditTmp(31)
        TextBox_Dim25.Text = sMatEditTmp(32)
        TextBox_Dim26.Text = sMatEditTmp(33)
        TextBox_Dim27.Text = sMatEditTmp(34)
        TextBox_Dim28.Text = sMatEditTmp(35)
        'Alphawerte Bedingungen
        TextBox_Dim29.Text = sMatEditTmp(36)
        TextBox_Dim30.Text = sMatEditTmp(37)
        TextBox_Dim31.Text = sMatEditTmp(38)
        TextBox_Dim32.Text = sMatEditTmp(39)

    End Sub

    ''' <summary>
    ''' Sets every caption from the text tables; it runs after Show_MatData, so it changes labels,
    ''' tooltips and button texts but not the values shown.
    ''' </summary>
    Private Sub Language_Set()
        'Sprache laden
        'Material Editieren
        Me.Text = sLX_General(1)

        Label_Head.Text = sLX_MatSelect(1) 'Select Material
        ' In mode 5 this replaces the heading set on the line before, so the order of these two
        ' lines matters.
        If iMaterialEditor_EditMode = 5 Then Label_Head.Text = sLX_MatEdit(45) 'Material anzeigen - 20111120
        'Material Editieren
        Label_MatEdit.Text = sLX_MatEdit(1) 'Edit Materials
        Label_Bez.Text = sLX_MatEdit(2) 'Bez
        Label_WNr.Text = sLX_MatEdit(3) 'WNr.
        Label_Bez2.Text = sLX_MatEdit(4) 'Bez2
        ' All three designation buttons and their panel share one tooltip text.
        ToolTip1.SetToolTip(RadioButton1, sLX_MatEdit(5))
        ToolTip1.SetToolTip(RadioButton2, sLX_MatEdit(5))
        ToolTip1.SetToolTip(RadioButton3, sLX_MatEdit(5))
        ToolTip1.SetToolTip(Panel_RadioBez, sLX_MatEdit(5))
        Label_Typ.Text = sLX_MatEdit(6) 'Typ
        ' Label_DimN takes entry N+6 of sLX_MatEdit up to Label_Dim20; entries 27 and 28 go to the
        ' yield point buttons, so Label_Dim21 onwards use N+8, e.g. Label_Dim32 takes 40.
        Label_Dim1.Text = sLX_MatEdit(7) 'Dim 1
        Label_Dim2.Text = sLX_MatEdit(8) 'Dim 2
        Label_Dim3.Text = sLX_MatEdit(9) 'Dim 3
        Label_Dim4.Text = sLX_MatEdit(10) 'Dim 4
        Label_Dim5.Text = sLX_MatEdit(11) 'Dim 5
        Label_Dim6.Text = sLX_MatEdit(12) 'Dim 6
        Label_Dim7.Text = sLX_MatEdit(13) 'Dim 7
        Label_Dim8.Text = sLX_MatEdit(14) 'Dim 8
        Label_Dim9.Text = sLX_MatEdit(15) 'Dim 9
        Label_Dim10.Text = sLX_MatEdit(16) 'Dim 10
        Label_Dim11.Text = sLX_MatEdit(17) 'Dim 11
        Label_Dim12.Text = sLX_MatEdit(18) 'Dim 12
        Label_Dim13.Text = sLX_MatEdit(19) 'Dim 13
        Label_Dim14.Text = sLX_MatEdit(20) 'Dim 14
        Label_Dim15.Text = sLX_MatEdit(21) 'Dim 15
        Label_Dim16.Text = sLX_MatEdit(22) 'Dim 16
        Label_Dim17.Text = sLX_MatEdit(23) 'Dim 17
        Label_Dim18.Text = sLX_MatEdit(24) 'Dim 18
        Label_Dim19.Text = sLX_MatEdit(25) 'Dim 19
        Label_Dim20.Text = sLX_MatEdit(26) 'Dim 20
        RadioButton_YieldPoint_1.Text = sLX_MatEdit(27) 'Re
        RadioButton_YieldPoint_2.Text = sLX_MatEdit(28) 'Rp0,2
        Label_Dim21.Text = sLX_MatEdit(29) 'Dim 21
        Label_Dim22.Text = sLX_MatEdit(30) 'Dim 22
        Label_Dim23.Text = sLX_MatEdit(31) 'Dim 23
        Label_Dim24.Text = sLX_MatEdit(32) 'Dim 24
        Label_Dim25.Text = sLX_MatEdit(33) 'Dim 25
        Label_Dim26.Text = sLX_MatEdit(34) 'Dim 26
        Label_Dim27.Text = sLX_MatEdit(35) 'Dim 27
        Label_Dim28.Text = sLX_MatEdit(36) 'Dim 28
        Label_Dim29.Text = sLX_MatEdit(37) 'Dim 29
        Label_Dim30.Text = sLX_MatEdit(38) 'Dim 30
        Label_Dim31.Text = sLX_MatEdit(39) 'Dim 31
        Label_Dim32.Text = sLX_MatEdit(40) 'Dim 32

        Button_OK.Text = sLX_General(10)
        Button_Cancel.Text = sLX_General(11)
        Button_Apply.Text = sLX_General(12)
    End Sub

    ''' <summary>
    ''' Fills the list with entries 1 to 4 of sLX_MatClasses, so list index i stands for type
    ''' pointer i+1; the combo box selection is not set here, and only the label shows the stored
    ''' type.
    ''' </summary>
    Private Sub Fill_ComboBox_Typ()
        With ComboBox_Typ
            'set-up combo box (fill it with texts)
            .Items.Clear()
            Dim i As Integer
            For i = 1 To 4
                .Items.Add(sLX_MatClasses(i))
            Next i
            .Refresh()
        End With

        ' A pointer of 2, for example, shows the second class text with a leading space.
        Label_TypText.Text = " " & sLX_MatClasses(iMaterialEditor_TypPointer)
    End Sub

    ''' <summary>
    ''' Draws each list entry by hand: hot or selected rows get the standard highlight background,
    ''' other rows alternate colours by index, and the text is drawn in the event's fore colour at
    ''' the row's top-left corner.
    ''' </summary>
    Private Sub ComboBox_Typ_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Typ.DrawItem
        ' draw the text into the combo box
        If e.Index < 0 Then Return
        Dim s As String = CStr(ComboBox_Typ.Items(e.Index))
        Dim c As Color
        ' Either flag makes the combined mask nonzero, which routes the row to the highlight
        ' branch.
        If ((e.State And DrawItemState.HotLight) Or (e.State And DrawItemState.Selected)) <> 0 Then
            'selected row
            e.DrawBackground()
        Else
            'unselected row
            c = CType(IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            ' Even indexes (0, 2) are filled with the grey-blue colour, odd ones (1, 3) with
            ' WhiteSmoke.
            Using br As New SolidBrush(c)
                e.Graphics.FillRectangle(br, e.Bounds)
            End Using
        End If
        ' The text brush is disposed after drawing, as the fill brush is above.
        Using br As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(s, e.Font, br, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    ''' <summary>
    ''' Only opens the list; DroppedDown is never set to false here, so closing is left to the combo
    ''' box.
    ''' </summary>
    Private Sub Button_Combo_Typ_Click(sender As Object, e As EventArgs) Handles Button_Combo_Typ.Click
        With ComboBox_Typ
            If Not .DroppedDown Then .DroppedDown = True
        End With
        Button_Focus.Focus() 'Focus Problem beheben
    End Sub

    Private Sub ComboBox_Typ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Typ.SelectedIndexChanged
        ' List index 0 to 3 maps to type pointer 1 to 4, the same numbering as field 5 and
        ' sLX_MatClasses; choosing the third entry (index 2) sets pointer 3.
        iMaterialEditor_TypPointer = ComboBox_Typ.SelectedIndex + 1
        Label_TypText.Text = " " & sLX_MatClasses(iMaterialEditor_TypPointer)
    End Sub

    ''' <summary>
    ''' Lets TextBox_Dim1 take only digits, backspace and one decimal point; comma and point both
    ''' insert ".", and every other key is swallowed.
    ''' </summary>
    Private Sub TextBox_Dim1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Dim1.KeyPress
        With TextBox_Dim1
            Dim tmpText As String
            ' Asc gives the character code: 44 and 46 are comma and point, 48 to 57 the digits, 8
            ' backspace.
            Select Case Asc(e.KeyChar)
                Case 44, 46 'Komma, Punkt
                    tmpText = .Text
                    ' Once the text holds a ".", any further separator is dropped, wherever the
                    ' caret is.
                    If tmpText.IndexOf(".") > -1 Then
                        'wird schon ein Dezimalpunkt angezeigt
                        e.Handled = True
                        Return
                    Else
                        If tmpText.Length = 0 Then
                            'prevent ".234", make it "0.234"
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            'add decimal point
                            .SelectedText = "."
                            ' Setting Handled stops the typed key from being inserted as well, so
                            ' a comma never reaches the text and only the "." written through
                            ' SelectedText remains.
                            e.Handled = True
                        End If
                    End If
                Case 48 '0
                    tmpText = .Text
                    ' A lone "0" blocks another 0, so "00" cannot be typed; a 0 after other text,
                    ' as in "10" or "0.0", still passes.
                    If tmpText.IndexOf("0") = 0 And tmpText.Length = 1 Then
                        'wird schon eine führende Null angezeigt
                        e.Handled = True
                        Return
                    End If
                ' Digits 1 to 9 and backspace are left unhandled, so the text box inserts or
                ' deletes them normally.
                Case 49 To 57 '1 bis 9
                    'numbers are okay
                Case 8
                    'backspace okay
                Case Else
                    'nix okay
                    e.Handled = True
            End Select
        End With
    End Sub

End Class

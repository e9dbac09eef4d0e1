' Prepares the part-edit form each time it loads, driven by module-level state set by the caller,
' above all iPartEditMode and, for modes 2 and 3, the row iDB_Index of sSYSALIO_PartsList. The
' handler styles the buttons in the panels and sizes the form for the mode. It then fills the
' position, quantity, length, tolerance and profile-pointer controls from the view data (mode 0),
' the tolerance defaults (mode 1), a stored parts-list row (modes 2 and 3) or the
' deflection-calculation values (mode 4). bPartEdit_Start stays True while the display managers
' and unit combos are filled, then drops to False. Last, icons for up to 40 custom profiles are
' loaded into radio buttons, and as many of those buttons are shown as iCProfil_Anz allows.
Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler reads many shared globals (iPartEditMode, iDB_Index, iPartsList_Count, the
    ''' per-family profile arrays and the default tolerance strings), so the caller must set them
    ''' before the form is shown.
    ''' </summary>
    Private Sub frm_sysalio_partedit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ctrl As Control
        Dim i As Integer

        ' iASM_Other acts as a pair: a 1 in element 1 switches on the override, and element 0 then
        ' supplies the AutoScaleMode value. Any other value in element 1 keeps the designer's
        ' scale mode.
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)

        ' Both flags are cleared on every load. The imported flag is set True again only on the
        ' parts-list path further down, when the remark column ends with the imported marker.
        bPartsListPos_was_imported = False
        bPartEdit_Canceled = False
        ' The button bar sits 1 pixel below the edit panel. The form height set below is derived
        ' from this Top, so the order matters.
        Panel_PartEdit.Top = 39
        Panel_Buttonbar.Top = Panel_PartEdit.Top + Panel_PartEdit.Height + 1

        ' The manual-tolerance panel and the tolerance-class panel share the same horizontal
        ' position, so they overlap at one spot.
        Panel_Tol_manuell.Left = Panel_Tol_Class.Left

        ' These shared variables receive references to the images of the hidden picture boxes and
        ' to the cutting-loss resource, for use by other code on this form.
        PE_EmptyBitmap = PictureBox_Empty.Image
        PE_DisabledBitmap = PictureBox_Disabled2.Image
        PE_PropBitmap = PictureBox_Properties.Image
        PE_CL_Info_Bitmap = My.Resources.cutting_loss

        bZoomWindow_GFX_Show = False

        ' Each panel is styled in its own loop because a Controls collection holds only direct
        ' children. A button nested inside a sub-panel of these panels is not reached and keeps
        ' its designer look.
        For Each ctrl In Panel_PartEdit.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each ctrl In Panel_Halbzeug.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each ctrl In Panel_HZ.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each ctrl In Panel_Tol_Class.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each ctrl In Panel_Mass_Price.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each ctrl In Panel_Ao_V.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each ctrl In Panel_Choice.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each ctrl In Panel_Auswahl.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each ctrl In Panel_Mat.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' The button bar is styled like the panels above, except that its border color is
        ' Button_Border_BBar_Color.
        For Each ctrl In Panel_Buttonbar.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' The buttons on the graphics panel get a fixed cream background and no border, unlike the
        ' shared colors used for the other panels.
        For Each ctrl In Panel_PictureBox_GFX.Controls
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).BackColor = Color.FromArgb(254, 249, 241)
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 0
                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' Stays True from here until after the display managers and combo fills below, covering
        ' every control change made in between.
        bPartEdit_Start = True

        ' The basic edition hides the Advanced button; every other edition shows it.
        If bSYSALIO_BasicEdition = True Then
            Button_Advanced.Visible = False
        Else
            Button_Advanced.Visible = True
        End If

        ' Modes 0 and 4 use a 690-pixel-wide layout: the part-detail panels are hidden and the
        ' profile browser panels move to Left 10. All other modes use a 420-pixel width, with the
        ' detail panels shown and the browser panels starting at Left 430.
        Select Case iPartEditMode
            Case 0, 4
                ' The client height is the button bar's Top plus 44. With the button bar at 39 + H
                ' + 1, where H is the edit panel's height, the client height works out to H + 84.
                ' For example, H = 500 gives a button bar at 540 and a client height of 584.
                Me.ClientSize = New Size(690, Panel_Buttonbar.Top + 44)
                Panel_PartEdit.Width = Me.ClientSize.Width
                If iPartEditMode = 4 Then
                    Button_Apply.Visible = True
                    Button_Cancel.Visible = True
                    Button_Exit.Visible = False
                    ' The buttons are laid out right to left. Each is 116 pixels wide with a
                    ' 6-pixel gap, and the rightmost one sits 10 pixels from the edge. At a width
                    ' of 690 this gives Cancel 564, Apply 442, Print 320, Copy 198 and
                    ' DeflectionCalc 76.
                    Button_Cancel.Left = Me.ClientSize.Width - 116 - 10
                    Button_Apply.Left = Button_Cancel.Left - 116 - 6
                    Button_Print.Left = Button_Apply.Left - 116 - 6
                    Button_Copy.Left = Button_Print.Left - 116 - 6
                    Button_DeflectionCalc.Left = Button_Copy.Left - 116 - 6
                Else
                    Button_Apply.Visible = False
                    Button_Cancel.Visible = False
                    Button_Exit.Visible = True
                    ' Mode 0 shows Exit in place of Apply and Cancel. It takes the rightmost slot,
                    ' and the other buttons follow it at the same 122-pixel pitch.
                    Button_Exit.Left = Me.ClientSize.Width - 116 - 10
                    Button_Print.Left = Button_Exit.Left - 116 - 6
                    Button_Copy.Left = Button_Print.Left - 116 - 6
                    Button_DeflectionCalc.Left = Button_Copy.Left - 116 - 6
                End If
                Panel_Pos.Visible = False
                Panel_Stck.Visible = False
                Panel_ZNr.Visible = False
                Panel_Descr.Visible = False
                Button_PDF.Visible = False

                Panel_Halbzeug.Visible = False
                Panel_Tolerances.Visible = False
                Panel_Mass_Price.Visible = False
                Panel_Bem.Visible = False
                Panel_Gehrung.Visible = False
                Label_Div1.Visible = False
                Panel_HAuswahl_Info.Left = 10
                Panel_TB_MaterialGroup.Left = 10
                Panel_TB_Filter.Left = 10
                Panel_TB_View.Left = 10
                Panel_Editor.Left = 10
                ' Panel_Stahl and Panel_Choice start 10 pixels to the right of the material-group
                ' toolbar. The graphics panel is right-aligned with Panel_Choice's right edge, and
                ' the results grid sits directly under Panel_Choice. The same formulas appear in
                ' the other branch, so the layout there is relative to the shifted toolbar.
                Panel_Stahl.Left = Panel_TB_MaterialGroup.Left + Panel_TB_MaterialGroup.Width + 10
                Panel_Choice.Left = Panel_TB_MaterialGroup.Left + Panel_TB_MaterialGroup.Width + 10
                Panel_PictureBox_GFX.Left = Panel_Choice.Left + Panel_Choice.Width - Panel_PictureBox_GFX.Width
                DataGridView_Results.Left = Panel_Choice.Left
                DataGridView_Results.Top = Panel_Choice.Top + Panel_Choice.Height
            Case Else
                ' The same right-to-left button layout applies at a width of 420, which puts
                ' Cancel at 294, Apply at 172 and Print at 50.
                Me.ClientSize = New Size(420, Panel_Buttonbar.Top + 44)
                Panel_PartEdit.Width = Me.ClientSize.Width
                Button_Apply.Visible = True
                Button_Cancel.Visible = True
                Button_Exit.Visible = False
                Button_Cancel.Left = Me.ClientSize.Width - 116 - 10
                ' Exit is hidden in this branch, but it is placed in Cancel's slot anyway.
                Button_Exit.Left = Button_Cancel.Left
                Button_Apply.Left = Button_Cancel.Left - 116 - 6
                Button_Print.Left = Button_Apply.Left - 116 - 6
                Button_Copy.Left = Button_Print.Left - 116 - 6
                Button_DeflectionCalc.Left = Button_Copy.Left - 116 - 6
                Panel_Pos.Visible = True
                Panel_Stck.Visible = True
                Panel_ZNr.Visible = True
                Panel_Descr.Visible = True
                ' In the editing modes the PDF button follows the bDS_ShowPDF_Button setting
                ' instead of a fixed value.
                Button_PDF.Visible = bDS_ShowPDF_Button
                Panel_Halbzeug.Visible = True
                Panel_Tolerances.Visible = True
                Panel_Mass_Price.Visible = True
                Panel_Bem.Visible = True
                Panel_Gehrung.Visible = True
                Label_Div1.Visible = True
                Panel_HAuswahl_Info.Left = 430
                Panel_TB_MaterialGroup.Left = 430
                Panel_TB_Filter.Left = 430
                Panel_TB_View.Left = 430
                Panel_Editor.Left = 430
                Panel_Stahl.Left = Panel_TB_MaterialGroup.Left + Panel_TB_MaterialGroup.Width + 10
                Panel_Choice.Left = Panel_TB_MaterialGroup.Left + Panel_TB_MaterialGroup.Width + 10
                Panel_PictureBox_GFX.Left = Panel_Choice.Left + Panel_Choice.Width - Panel_PictureBox_GFX.Width
                DataGridView_Results.Left = Panel_Choice.Left
                DataGridView_Results.Top = Panel_Choice.Top + Panel_Choice.Height
        End Select

        Language_Set()
        ' The tolerance-class combo is filled here, before the mode-specific code below sets
        ' ComboBox_TolClass.SelectedIndex. Setting an index beyond the item count throws
        ' ArgumentOutOfRangeException.
        Fill_Combo_TolClass()

        RB_Setup()

        ' Left = 2500 moves these standard radio buttons far beyond either form width. They stay
        ' Visible and can still be checked in code, but they cannot be seen.
        RadioButton_Standard.Left = 2500
        RadioButton_Standard_VA.Left = 2500
        RadioButton_Standard_Alu.Left = 2500
        RadioButton_Standard_Brass.Left = 2500
        RadioButton_Standard_Cus.Left = 2500

        ' The VA, Alu, Brass and Custom panels are stacked exactly on Panel_Stahl, so they all
        ' occupy one area.
        Panel_VA.Left = Panel_Stahl.Left
        Panel_VA.Top = Panel_Stahl.Top

        Panel_Alu.Left = Panel_Stahl.Left
        Panel_Alu.Top = Panel_Stahl.Top

        Panel_Brass.Left = Panel_Stahl.Left
        Panel_Brass.Top = Panel_Stahl.Top

        Panel_Custom.Left = Panel_Stahl.Left
        Panel_Custom.Top = Panel_Stahl.Top

        ' The disabled marker overlays the favourite marker, and the properties grid overlays the
        ' results grid, at the same coordinates.
        picDisabled.Left = picFav.Left
        picDisabled.Top = picFav.Top

        DataGridView_Properties.Left = DataGridView_Results.Left
        DataGridView_Properties.Top = DataGridView_Results.Top

        ' The view mode starts at 0. Modes 0 and 4, and parts-list rows with a profile family
        ' code, raise it to 1 below.
        iPartEditViewMode = 0

        Label_AuswahlText.Text = ""
        Label_MatText.Text = ""

        StandardBar_Reset()

        ' The favourites, disabled-data and changed-data flags start cleared on each load, and
        ' Button_SetDisabled starts disabled.
        bProfileData_Changed = False

        bShowFavsOnly = False
        bShowFavsOnly_Switched = False
        bShowDisabledData = False
        Button_SetDisabled.Enabled = False

        ' In modes 1 and 2 the proposed position number is the next one, count + 1, zero-padded to
        ' two digits when it is below 10. A count of 4 gives "05", 9 gives "10" and 12 gives "13".
        ' Mode 3 instead shows the stored value from column 1 of the row.
        Select Case iPartEditMode
            Case 1, 2
                If iPartsList_Count < 9 Then
                    TextBox_Pos.Text = "0" & (iPartsList_Count + 1).ToString
                Else
                    TextBox_Pos.Text = (iPartsList_Count + 1).ToString
                End If
            Case 3
                ' An iDB_Index below 1 is raised to 1 before it is used as a row index. Mode 3
                ' does this here, and modes 2 and 3 repeat it below.
                If iDB_Index < 1 Then iDB_Index = 1
                TextBox_Pos.Text = sSYSALIO_PartsList(iDB_Index, 1)
        End Select

        Select Case iPartEditMode
            Case 0
                ' In mode 0 the selection comes from the iView_ProfileData_* values, and a family
                ' code of 0 is treated as family "2".
                iPartEditViewMode = 1
                sHAuswahl = iView_ProfileData_HAuswahl.ToString
                If sHAuswahl = "0" Then sHAuswahl = "2"
                iAuswahl = iView_ProfileData_Auswahl
                ' For family codes "2", "4", "7", "8" and "9", the geometry and material pointers
                ' are stored in that family's arrays at slot iAuswahl. Any other code leaves every
                ' pointer array unchanged.
                Select Case sHAuswahl
                    Case "2"
                        iSProfil_GeoPointer(iAuswahl) = iView_ProfileData_GeoPointer
                        iSProfil_MatPointer(iAuswahl) = iView_ProfileData_MatPointer
                        ' The type table is flat, so its row is (Geo - 1) * MatAnz + Mat. For Geo
                        ' 3, MatAnz 4 and Mat 2 that is row 10. A "5" in column 16 of that row
                        ' sets iActiveData_Fav to 5; this handler never resets it, so it otherwise
                        ' keeps its earlier value.
                        If sSProfil_Typ(iAuswahl, (Int((iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl))) + iSProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                    Case "4"
                        iCProfil_GeoPointer(iAuswahl) = iView_ProfileData_GeoPointer
                        iCProfil_MatPointer(iAuswahl) = iView_ProfileData_MatPointer
                        If sCProfil_Typ(iAuswahl, (Int((iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl))) + iCProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                    Case "7"
                        iVAProfil_GeoPointer(iAuswahl) = iView_ProfileData_GeoPointer
                        iVAProfil_MatPointer(iAuswahl) = iView_ProfileData_MatPointer
                        If sVAProfil_Typ(iAuswahl, (Int((iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl))) + iVAProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                    Case "8"
                        iAluProfil_GeoPointer(iAuswahl) = iView_ProfileData_GeoPointer
                        iAluProfil_MatPointer(iAuswahl) = iView_ProfileData_MatPointer
                        If sAluProfil_Typ(iAuswahl, (Int((iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl))) + iAluProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                    Case "9"
                        iBrassProfil_GeoPointer(iAuswahl) = iView_ProfileData_GeoPointer
                        iBrassProfil_MatPointer(iAuswahl) = iView_ProfileData_MatPointer
                        If sBrassProfil_Typ(iAuswahl, (Int((iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl))) + iBrassProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                End Select
            Case 1
                ' Mode 1 starts a new entry with quantity 1 and "-" in the text fields. The length
                ' falls back to 100 only when its box is empty, so a length already present in the
                ' box is kept.
                TextBox_Stck.Text = "1"
                TextBox_ZNr.Text = "-"
                TextBox_Descr.Text = "-"
                If TextBox_Length.Text = "" Then TextBox_Length.Text = "100"
                ' sPE_Tol_Default holds the tolerance mode in element 1, the class index in
                ' element 2 and the two deviations in elements 3 and 4. Commas become dots because
                ' Val reads only a dot as the decimal point: "0,2" would read as 0. The boxes show
                ' the magnitudes, and the sign goes to the radio buttons.
                ComboBox_TolClass.SelectedIndex = CInt(Val(sPE_Tol_Default(2)))
                TextBox_LTol1.Text = Math.Abs(Val(Replace(sPE_Tol_Default(3), ",", "."))).ToString
                TextBox_LTol2.Text = Math.Abs(Val(Replace(sPE_Tol_Default(4), ",", "."))).ToString
                ' Each sign is chosen separately. For example, a default of "-0,2" shows 0.2 in
                ' the box and checks the Minus button.
                If Val(Replace(sPE_Tol_Default(3), ",", ".")) >= 0.0 Then
                    RadioButtonTol1_Plus.Checked = True
                Else
                    RadioButtonTol1_Minus.Checked = True
                End If
                If Val(Replace(sPE_Tol_Default(4), ",", ".")) >= 0.0 Then
                    RadioButtonTol2_Plus.Checked = True
                Else
                    RadioButtonTol2_Minus.Checked = True
                End If
                ' This check runs after the individual signs, so a pair that cancels out, such as
                ' +0.1 and -0.1, ends with PlusMinus checked in place of the Plus chosen above.
                If Val(Replace(sPE_Tol_Default(3), ",", ".")) + Val(Replace(sPE_Tol_Default(4), ",", ".")) = 0.0 Then RadioButtonTol1_PlusMinus.Checked = True
                ' Only the values 1, 2 and 3 check a tolerance-mode button. Any other default
                ' leaves the mode buttons as they are.
                Select Case Val(sPE_Tol_Default(1))
                    Case 1
                        RadioButtonTol1.Checked = True
                    Case 2
                        RadioButtonTol2.Checked = True
                    Case 3
                        RadioButtonTol3.Checked = True
                End Select
                ' Tol_Manager runs once all the tolerance inputs hold their defaults.
                Tol_Manager()
                TextBox_Bem.Text = "-"
                ' When bPartEditAddAlwaysExtended is set, a new entry also goes through
                ' PartListAdd_Extended.
                If bPartEditAddAlwaysExtended = True Then PartListAdd_Extended()
            ' Modes 2 and 3 read row iDB_Index. Column 2 goes to TextBox_Stck, 3 to TextBox_ZNr, 4
            ' to TextBox_Descr and 5 to the family code. Column 6 is the selection, 8 and 9 are
            ' the pointers, 10 the semi-finished text, 11 the length, 12 and 13 the deviations, 14
            ' the tolerance text, 15 goes to sG_Index, 17 and 18 to the angles and 23 to the
            ' remark.
            Case 2, 3
                If iDB_Index < 1 Then iDB_Index = 1
                TextBox_Stck.Text = sSYSALIO_PartsList(iDB_Index, 2)
                TextBox_ZNr.Text = sSYSALIO_PartsList(iDB_Index, 3)
                TextBox_Descr.Text = sSYSALIO_PartsList(iDB_Index, 4)
                sHAuswahl = sSYSALIO_PartsList(iDB_Index, 5)
                ' A row with a profile family code opens in view mode 1. Any other row opens in
                ' view mode 0 and goes through the imported-marker check.
                Select Case sHAuswahl
                    Case "2", "4", "7", "8", "9"
                        iPartEditViewMode = 1
                    Case Else
                        iPartEditViewMode = 0
                        ' The marker " · (imported)" is 13 characters long. The Length > 12 test
                        ' guarantees the Substring start is at least 0: a 13-character remark is
                        ' compared whole.
                        If sSYSALIO_PartsList(iDB_Index, 23).Length > 12 Then
                            If sSYSALIO_PartsList(iDB_Index, 23).Substring(sSYSALIO_PartsList(iDB_Index, 23).Length - 13) = " · (imported)" Then bPartsListPos_was_imported = True
                            ' The counter holds how many other rows carry exactly the same remark,
                            ' with this row excluded. It is reset only inside this length check,
                            ' so a shorter remark leaves its previous value in place.
                            iPartsListPos_same_imported_Mat_Count = 0
                            For i = 1 To iPartsList_Count
                                If sSYSALIO_PartsList(i, 23) = sSYSALIO_PartsList(iDB_Index, 23) And i <> iDB_Index Then iPartsListPos_same_imported_Mat_Count += 1
                            Next
                        End If
                End Select
                sBezK_Tmp = ""
                ' Column 6 picks the family's BezK entry set. The first entry of that set is
                ' replaced in the column-10 text by the entry at index *_BezK_No(selection). For
                ' family codes other than 2, 4, 7, 8 and 9, the text is shown unchanged.
                iBezK_Tmp_Auswahl = CInt(Val(sSYSALIO_PartsList(iDB_Index, 6)))
                ' This branch compares the numeric value of column 5, while the Selects on
                ' sHAuswahl compare its text. They agree only when column 5 holds the plain
                ' digit, such as "2" rather than "02".
                Select Case Val(sSYSALIO_PartsList(iDB_Index, 5))
                    Case 2
                        sBezK_Tmp = Replace(sSYSALIO_PartsList(iDB_Index, 10), sSProfil_BezK(iBezK_Tmp_Auswahl, 1), sSProfil_BezK(iBezK_Tmp_Auswahl, iSProfil_BezK_No(iBezK_Tmp_Auswahl)))
                    Case 4
                        sBezK_Tmp = Replace(sSYSALIO_PartsList(iDB_Index, 10), sCProfil_BezK(iBezK_Tmp_Auswahl, 1), sCProfil_BezK(iBezK_Tmp_Auswahl, iCProfil_BezK_No(iBezK_Tmp_Auswahl)))
                    Case 7
                        sBezK_Tmp = Replace(sSYSALIO_PartsList(iDB_Index, 10), sVAProfil_BezK(iBezK_Tmp_Auswahl, 1), sVAProfil_BezK(iBezK_Tmp_Auswahl, iVAProfil_BezK_No(iBezK_Tmp_Auswahl)))
                    Case 8
                        sBezK_Tmp = Replace(sSYSALIO_PartsList(iDB_Index, 10), sAluProfil_BezK(iBezK_Tmp_Auswahl, 1), sAluProfil_BezK(iBezK_Tmp_Auswahl, iAluProfil_BezK_No(iBezK_Tmp_Auswahl)))
                    Case 9
                        sBezK_Tmp = Replace(sSYSALIO_PartsList(iDB_Index, 10), sBrassProfil_BezK(iBezK_Tmp_Auswahl, 1), sBrassProfil_BezK(iBezK_Tmp_Auswahl, iBrassProfil_BezK_No(iBezK_Tmp_Auswahl)))
                    Case Else
                        sBezK_Tmp = sSYSALIO_PartsList(iDB_Index, 10)
                End Select
                Label_HZ_Text.Text = " " & sBezK_Tmp
                ' The length is shown with a dot, while the tolerance label below converts dots
                ' to commas.
                TextBox_Length.Text = Replace(sSYSALIO_PartsList(iDB_Index, 11), ",", ".")
                Label_Length_Tol.Text = " " & Replace(sSYSALIO_PartsList(iDB_Index, 14), ".", ",")
                Select Case Trim(sSYSALIO_PartsList(iDB_Index, 14)).Substring(0, 1)
                    Case "-"
                        ' A "-" followed by more text marks manual deviations, which are loaded
                        ' from columns 12 and 13. A bare "-" of at most two characters falls back
                        ' to mode 1 with the default deviations.
                        If Trim(sSYSALIO_PartsList(iDB_Index, 14)).Length > 2 Then
                            RadioButtonTol3.Checked = True
                            ComboBox_TolClass.SelectedIndex = CInt(Val(sPE_Tol_Default(2)))
                            ' Math.Abs(...).ToString follows the current culture and may produce a
                            ' comma, so the outer Replace turns it back into a dot for the text
                            ' box.
                            TextBox_LTol1.Text = Replace(Math.Abs(Val(Replace(sSYSALIO_PartsList(iDB_Index, 12), ",", "."))).ToString, ",", ".")
                            TextBox_LTol2.Text = Replace(Math.Abs(Val(Replace(sSYSALIO_PartsList(iDB_Index, 13), ",", "."))).ToString, ",", ".")
                            ' The first sign is Minus when column 12 is negative. Otherwise it is
                            ' PlusMinus when the two deviations cancel out, so 0.1 and -0.1, or 0
                            ' and 0, both give PlusMinus. Anything else gives Plus.
                            If Val(Replace(sSYSALIO_PartsList(iDB_Index, 12), ",", ".")) < 0.0 Then
                                RadioButtonTol1_Minus.Checked = True
                            ElseIf Val(Replace(sSYSALIO_PartsList(iDB_Index, 12), ",", ".")) + Val(Replace(sSYSALIO_PartsList(iDB_Index, 13), ",", ".")) = 0.0 Then
                                RadioButtonTol1_PlusMinus.Checked = True
                            Else
                                RadioButtonTol1_Plus.Checked = True
                            End If
                            ' After the first sign, whose plus and minus handlers reset this one to minus.
                            If Val(Replace(sSYSALIO_PartsList(iDB_Index, 13), ",", ".")) < 0.0 Then
                                RadioButtonTol2_Minus.Checked = True
                            ElseIf Val(Replace(sSYSALIO_PartsList(iDB_Index, 13), ",", ".")) > 0.0 Then
                                RadioButtonTol2_Plus.Checked = True
                            End If
                        Else
                            RadioButtonTol1.Checked = True
                            ComboBox_TolClass.SelectedIndex = CInt(Val(sPE_Tol_Default(2)))
                            TextBox_LTol1.Text = Replace(Math.Abs(Val(Replace(sPE_Tol_Default(3), ",", "."))).ToString, ",", ".")
                            TextBox_LTol2.Text = Replace(Math.Abs(Val(Replace(sPE_Tol_Default(4), ",", "."))).ToString, ",", ".")
                        End If
                    Case "["
                        ' Text starting with "[" selects class mode. The markers (f), (m) and (c)
                        ' map to class indexes 0, 1 and 2, and any other text gives index 3. The
                        ' deviation boxes are then filled from the defaults.
                        RadioButtonTol2.Checked = True
                        If sSYSALIO_PartsList(iDB_Index, 14).Contains("(f)") Then
                            ComboBox_TolClass.SelectedIndex = 0
                        ElseIf sSYSALIO_PartsList(iDB_Index, 14).Contains("(m)") Then
                            ComboBox_TolClass.SelectedIndex = 1
                        ElseIf sSYSALIO_PartsList(iDB_Index, 14).Contains("(c)") Then
                            ComboBox_TolClass.SelectedIndex = 2
                        Else
                            ComboBox_TolClass.SelectedIndex = 3
                        End If
                        TextBox_LTol1.Text = Replace(Math.Abs(Val(Replace(sPE_Tol_Default(3), ",", "."))).ToString, ",", ".")
                        TextBox_LTol2.Text = Replace(Math.Abs(Val(Replace(sPE_Tol_Default(4), ",", "."))).ToString, ",", ".")
                    Case Else
                        ' Any other leading character is treated like manual deviations, with the
                        ' same sign logic as the "-" branch above.
                        RadioButtonTol3.Checked = True
                        ComboBox_TolClass.SelectedIndex = CInt(Val(sPE_Tol_Default(2)))
                        TextBox_LTol1.Text = Replace(Math.Abs(Val(Replace(sSYSALIO_PartsList(iDB_Index, 12), ",", "."))).ToString, ",", ".")
                        TextBox_LTol2.Text = Replace(Math.Abs(Val(Replace(sSYSALIO_PartsList(iDB_Index, 13), ",", "."))).ToString, ",", ".")
                        If Val(Replace(sSYSALIO_PartsList(iDB_Index, 12), ",", ".")) < 0.0 Then
                            RadioButtonTol1_Minus.Checked = True
                        ElseIf Val(Replace(sSYSALIO_PartsList(iDB_Index, 12), ",", ".")) + Val(Replace(sSYSALIO_PartsList(iDB_Index, 13), ",", ".")) = 0.0 Then
                            RadioButtonTol1_PlusMinus.Checked = True
                        Else
                            RadioButtonTol1_Plus.Checked = True
                        End If
                        ' After the first sign, whose plus and minus handlers reset this one to minus.
                        If Val(Replace(sSYSALIO_PartsList(iDB_Index, 13), ",", ".")) < 0.0 Then
                            RadioButtonTol2_Minus.Checked = True
                        ElseIf Val(Replace(sSYSALIO_PartsList(iDB_Index, 13), ",", ".")) > 0.0 Then
                            RadioButtonTol2_Plus.Checked = True
                        End If
                End Select
                ' Tol_Manager runs once, after the mode, the class and both signs have all been
                ' set.
                Tol_Manager()
                sG_Index = sSYSALIO_PartsList(iDB_Index, 15)
                ' The angles are stored with either decimal separator and are shown with a dot.
                TextBox_Alpha.Text = Replace(sSYSALIO_PartsList(iDB_Index, 17), ",", ".")
                TextBox_Beta.Text = Replace(sSYSALIO_PartsList(iDB_Index, 18), ",", ".")
                TextBox_Bem.Text = sSYSALIO_PartsList(iDB_Index, 23)

                ' The pointers are restored as in mode 0, but from columns 6, 8 and 9 of the row.
                ' An empty column reads as 0 through CInt(Val(...)), so the pointer becomes 0.
                Select Case sHAuswahl
                    Case "2"
                        iAuswahl = CInt(Val(sSYSALIO_PartsList(iDB_Index, 6)))
                        iSProfil_GeoPointer(iAuswahl) = CInt(Val(sSYSALIO_PartsList(iDB_Index, 8)))
                        iSProfil_MatPointer(iAuswahl) = CInt(Val(sSYSALIO_PartsList(iDB_Index, 9)))
                        If sSProfil_Typ(iAuswahl, (Int((iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl))) + iSProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                    Case "4"
                        iAuswahl = CInt(Val(sSYSALIO_PartsList(iDB_Index, 6)))
                        iCProfil_GeoPointer(iAuswahl) = CInt(Val(sSYSALIO_PartsList(iDB_Index, 8)))
                        iCProfil_MatPointer(iAuswahl) = CInt(Val(sSYSALIO_PartsList(iDB_Index, 9)))
                        If sCProfil_Typ(iAuswahl, (Int((iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl))) + iCProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                    Case "7"
                        iAuswahl = CInt(Val(sSYSALIO_PartsList(iDB_Index, 6)))
                        iVAProfil_GeoPointer(iAuswahl) = CInt(Val(sSYSALIO_PartsList(iDB_Index, 8)))
                        iVAProfil_MatPointer(iAuswahl) = CInt(Val(sSYSALIO_PartsList(iDB_Index, 9)))
                        If sVAProfil_Typ(iAuswahl, (Int((iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl))) + iVAProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                    Case "8"
                        iAuswahl = CInt(Val(sSYSALIO_PartsList(iDB_Index, 6)))
                        iAluProfil_GeoPointer(iAuswahl) = CInt(Val(sSYSALIO_PartsList(iDB_Index, 8)))
                        iAluProfil_MatPointer(iAuswahl) = CInt(Val(sSYSALIO_PartsList(iDB_Index, 9)))
                        If sAluProfil_Typ(iAuswahl, (Int((iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl))) + iAluProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                    Case "9"
                        iAuswahl = CInt(Val(sSYSALIO_PartsList(iDB_Index, 6)))
                        iBrassProfil_GeoPointer(iAuswahl) = CInt(Val(sSYSALIO_PartsList(iDB_Index, 8)))
                        iBrassProfil_MatPointer(iAuswahl) = CInt(Val(sSYSALIO_PartsList(iDB_Index, 9)))
                        If sBrassProfil_Typ(iAuswahl, (Int((iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl))) + iBrassProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                End Select
            Case 4
                ' Mode 4 repeats the mode 0 pointer logic, taking its values from the iDefCalc_*
                ' fields, with family code 0 again mapped to "2".
                iPartEditViewMode = 1
                sHAuswahl = iDefCalc_HAuswahl.ToString
                If sHAuswahl = "0" Then sHAuswahl = "2"
                iAuswahl = iDefCalc_Auswahl
                Select Case sHAuswahl
                    Case "2"
                        iSProfil_GeoPointer(iAuswahl) = iDefCalc_GeoPointer
                        iSProfil_MatPointer(iAuswahl) = iDefCalc_MatPointer
                        If sSProfil_Typ(iAuswahl, (Int((iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl))) + iSProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                    Case "4"
                        iCProfil_GeoPointer(iAuswahl) = iDefCalc_GeoPointer
                        iCProfil_MatPointer(iAuswahl) = iDefCalc_MatPointer
                        If sCProfil_Typ(iAuswahl, (Int((iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl))) + iCProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                    Case "7"
                        iVAProfil_GeoPointer(iAuswahl) = iDefCalc_GeoPointer
                        iVAProfil_MatPointer(iAuswahl) = iDefCalc_MatPointer
                        If sVAProfil_Typ(iAuswahl, (Int((iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl))) + iVAProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                    Case "8"
                        iAluProfil_GeoPointer(iAuswahl) = iDefCalc_GeoPointer
                        iAluProfil_MatPointer(iAuswahl) = iDefCalc_MatPointer
                        If sAluProfil_Typ(iAuswahl, (Int((iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl))) + iAluProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                    Case "9"
                        iBrassProfil_GeoPointer(iAuswahl) = iDefCalc_GeoPointer
                        iBrassProfil_MatPointer(iAuswahl) = iDefCalc_MatPointer
                        If sBrassProfil_Typ(iAuswahl, (Int((iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl))) + iBrassProfil_MatPointer(iAuswahl), 16) = "5" Then iActiveData_Fav = 5
                End Select
        End Select

        ' The managers and unit combos run while bPartEdit_Start is still True, after all
        ' mode-specific values are in place.
        PanelManager()
        Filter_Manager()
        TableView_Manager()

        Fill_Combo_Unit_EPrice()
        Show_Mass_Price_CutLoss()
        Fill_Combo_Unit_Ao()
        Fill_Combo_Unit_V()
        Show_Ao_V()

        ' The start flag is cleared only now, once every control has received its initial value.
        bPartEdit_Start = False

        'GFX-Bereich reinigen
        RadioButtonVA32.Visible = False
        ' These aluminium and VA radio buttons start hidden on every load.
        RadioButtonAlu17.Visible = False
        RadioButtonAlu18.Visible = False
        RadioButtonAlu19.Visible = False
        RadioButtonAlu20.Visible = False
        RadioButtonAlu21.Visible = False
        RadioButtonAlu22.Visible = False
        RadioButtonAlu23.Visible = False
        RadioButtonAlu24.Visible = False
        RadioButtonAlu25.Visible = False
        RadioButtonAlu26.Visible = False
        RadioButtonAlu27.Visible = False
        RadioButtonAlu28.Visible = False
        RadioButtonAlu29.Visible = False
        RadioButtonAlu30.Visible = False
        RadioButtonAlu31.Visible = False
        RadioButtonAlu32.Visible = False

        sCProfil_IconFullFileName = ""

        For i = 1 To iCProfil_Anz
            If sCProfil_IconFile(i) = "-" Then
                If i < 10 Then
                    sCProfil_IconFullFileName = (Application.StartupPath & "\gfx\user_icons\user_0" & i.ToString & "_32x32.png").Replace("\", IO.Path.DirectorySeparatorChar)
                Else
                    sCProfil_IconFullFileName = (Application.StartupPath & "\gfx\user_icons\user_" & i.ToString & "_32x32.png").Replace("\", IO.Path.DirectorySeparatorChar)
                End If
            Else
                sCProfil_IconFullFileName = sCProfil_IconFile(i)
            End If
            ' A failed load shows the message once for that profile and the loop carries on,
            ' leaving that radio button's image unchanged. The button gets a copy, so the file is
            ' closed again at once.
            Try
                ' Only indices 1 to 40 have a radio button. A profile above 40 is loaded into no
                ' control, and its file is not opened.
                Dim imgIcon As System.Drawing.Image = Nothing
                If i <= 40 Then
                    Using imgFile As System.Drawing.Image = System.Drawing.Image.FromFile(sCProfil_IconFullFileName)
                        imgIcon = New System.Drawing.Bitmap(imgFile)
                    End Using
                End If
                ' Each index assigns only its own button. Indexes above 40 match no line here, so
                ' nothing is assigned for them.
                If i = 1 Then RadioButtonCus1.Image = imgIcon
                If i = 2 Then RadioButtonCus2.Image = imgIcon
                If i = 3 Then RadioButtonCus3.Image = imgIcon
                If i = 4 Then RadioButtonCus4.Image = imgIcon
                If i = 5 Then RadioButtonCus5.Image = imgIcon
                If i = 6 Then RadioButtonCus6.Image = imgIcon
                If i = 7 Then RadioButtonCus7.Image = imgIcon
                If i = 8 Then RadioButtonCus8.Image = imgIcon
                If i = 9 Then RadioButtonCus9.Image = imgIcon
                If i = 10 Then RadioButtonCus10.Image = imgIcon
                If i = 11 Then RadioButtonCus11.Image = imgIcon
                If i = 12 Then RadioButtonCus12.Image = imgIcon
                If i = 13 Then RadioButtonCus13.Image = imgIcon
                If i = 14 Then RadioButtonCus14.Image = imgIcon
                If i = 15 Then RadioButtonCus15.Image = imgIcon
                If i = 16 Then RadioButtonCus16.Image = imgIcon
                If i = 17 Then RadioButtonCus17.Image = imgIcon
                If i = 18 Then RadioButtonCus18.Image = imgIcon
                If i = 19 Then RadioButtonCus19.Image = imgIcon
                If i = 20 Then RadioButtonCus20.Image = imgIcon
                If i = 21 Then RadioButtonCus21.Image = imgIcon
                If i = 22 Then RadioButtonCus22.Image = imgIcon
                If i = 23 Then RadioButtonCus23.Image = imgIcon
                If i = 24 Then RadioButtonCus24.Image = imgIcon
                If i = 25 Then RadioButtonCus25.Image = imgIcon
                If i = 26 Then RadioButtonCus26.Image = imgIcon
                If i = 27 Then RadioButtonCus27.Image = imgIcon
                If i = 28 Then RadioButtonCus28.Image = imgIcon
                If i = 29 Then RadioButtonCus29.Image = imgIcon
                If i = 30 Then RadioButtonCus30.Image = imgIcon
                If i = 31 Then RadioButtonCus31.Image = imgIcon
                If i = 32 Then RadioButtonCus32.Image = imgIcon
                If i = 33 Then RadioButtonCus33.Image = imgIcon
                If i = 34 Then RadioButtonCus34.Image = imgIcon
                If i = 35 Then RadioButtonCus35.Image = imgIcon
                If i = 36 Then RadioButtonCus36.Image = imgIcon
                If i = 37 Then RadioButtonCus37.Image = imgIcon
                If i = 38 Then RadioButtonCus38.Image = imgIcon
                If i = 39 Then RadioButtonCus39.Image = imgIcon
                If i = 40 Then RadioButtonCus40.Image = imgIcon
            Catch ex As Exception
                ' Any exception from the load, such as a missing or unreadable file, shows message
                ' 60 from sLX_MSG, with element 2 as the text and element 1 as the title.
                MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
            End Try
        Next

        ' Every radio button on the custom panel is hidden first. Only the first iCProfil_Anz
        ' buttons are then shown again, capped at 40. For example, a count of 3 shows Cus1 to
        ' Cus3, and a count of 0 leaves them all hidden.
        For Each ctrl In Panel_Custom.Controls
            If TypeOf ctrl Is RadioButton Then
                CType(ctrl, RadioButton).Visible = False
            End If
        Next

        If iCProfil_Anz > 0 Then RadioButtonCus1.Visible = True
        If iCProfil_Anz > 1 Then RadioButtonCus2.Visible = True
        If iCProfil_Anz > 2 Then RadioButtonCus3.Visible = True
        If iCProfil_Anz > 3 Then RadioButtonCus4.Visible = True
        If iCProfil_Anz > 4 Then RadioButtonCus5.Visible = True
        If iCProfil_Anz > 5 Then RadioButtonCus6.Visible = True
        If iCProfil_Anz > 6 Then RadioButtonCus7.Visible = True
        If iCProfil_Anz > 7 Then RadioButtonCus8.Visible = True
        If iCProfil_Anz > 8 Then RadioButtonCus9.Visible = True
        If iCProfil_Anz > 9 Then RadioButtonCus10.Visible = True
        If iCProfil_Anz > 10 Then RadioButtonCus11.Visible = True
        If iCProfil_Anz > 11 Then RadioButtonCus12.Visible = True
        If iCProfil_Anz > 12 Then RadioButtonCus13.Visible = True
        If iCProfil_Anz > 13 Then RadioButtonCus14.Visible = True
        If iCProfil_Anz > 14 Then RadioButtonCus15.Visible = True
        If iCProfil_Anz > 15 Then RadioButtonCus16.Visible = True
        If iCProfil_Anz > 16 Then RadioButtonCus17.Visible = True
        If iCProfil_Anz > 17 Then RadioButtonCus18.Visible = True
        If iCProfil_Anz > 18 Then RadioButtonCus19.Visible = True
        If iCProfil_Anz > 19 Then RadioButtonCus20.Visible = True
        If iCProfil_Anz > 20 Then RadioButtonCus21.Visible = True
        If iCProfil_Anz > 21 Then RadioButtonCus22.Visible = True
        If iCProfil_Anz > 22 Then RadioButtonCus23.Visible = True
        If iCProfil_Anz > 23 Then RadioButtonCus24.Visible = True
        If iCProfil_Anz > 24 Then RadioButtonCus25.Visible = True
        If iCProfil_Anz > 25 Then RadioButtonCus26.Visible = True
        If iCProfil_Anz > 26 Then RadioButtonCus27.Visible = True
        If iCProfil_Anz > 27 Then RadioButtonCus28.Visible = True
        If iCProfil_Anz > 28 Then RadioButtonCus29.Visible = True
        If iCProfil_Anz > 29 Then RadioButtonCus30.Visible = True
        If iCProfil_Anz > 30 Then RadioButtonCus31.Visible = True
        If iCProfil_Anz > 31 Then RadioButtonCus32.Visible = True
        If iCProfil_Anz > 32 Then RadioButtonCus33.Visible = True
        If iCProfil_Anz > 33 Then RadioButtonCus34.Visible = True
        If iCProfil_Anz > 34 Then RadioButtonCus35.Visible = True
        If iCProfil_Anz > 35 Then RadioButtonCus36.Visible = True
        If iCProfil_Anz > 36 Then RadioButtonCus37.Visible = True
        If iCProfil_Anz > 37 Then RadioButtonCus38.Visible = True
        If iCProfil_Anz > 38 Then RadioButtonCus39.Visible = True
        If iCProfil_Anz > 39 Then RadioButtonCus40.Visible = True

        ' The TabStopSorter is constructed with this form, and that constructor call is the only
        ' one made; the instance is not referenced again in this handler.
        Dim TabStopSorter As New mdl_basic_ini.TabStopSorter(Me, Nothing)

    End Sub

End Class

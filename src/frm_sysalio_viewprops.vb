' Sets up one shared properties dialog for the list view named by iViewPropMode: the parts list
' (1), the cut list or capture view (2 and 5, which share one branch), the offcut list (3) or the
' order list (4). The Load handler first sizes the form, applies the flat button theme and resets
' the optional controls. The selected branch then copies that list's shared settings (column
' visibility, unit display, copy and print options) into the checkboxes and radio buttons, fills
' their captions from the shared language arrays and moves the panels into that list's grid. It
' ends by loading the logo image, copying the logo path into sLogoFileName_New, and calling
' Check_PrinterOrientation and TabStopSorter on the finished layout. bViewProps_Start stays True
' for the whole fill, and bViewProps_Apply is cleared each time the form opens.
Partial Public Class frm_sysalio_viewprops
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nearly every value shown here is read from module-level state shared with the rest of the
    ''' program. A few shared values are also written during Load, before any Apply: the parts-list
    ''' PDF flag, several order-list column flags, and the logo path when the logo fails to load.
    ''' </summary>
    Private Sub frm_sysalio_viewprops_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The stored AutoScaleMode in iASM_Other(0) is applied only when iASM_Other(1) equals 1;
        ' any other value keeps the designer's scale mode.
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)

        ' Modes 2 and 5 get a property area of 702 pixels, and every other mode gets 610,
        ' including values no branch below handles. Modes 2 and 5 share the only branch that shows
        ' Panel_CLB_Sum.
        Select Case iViewPropMode
            Case 2, 5
                Panel_Props.Height = 702
            Case Else
                Panel_Props.Height = 610
        End Select

        ' bViewProps_Start is set False only at the very end of this handler, after every
        ' checkbox, radio button and the logo have been set.
        bViewProps_Start = True
        bViewProps_Apply = False

        ' Language_Set runs before the per-mode branch, so any caption the branch assigns below
        ' replaces whatever text the control held before.
        Language_Set()

        '---------------------------
        Panel_Buttonbar.Top = Panel_Props.Top + Panel_Props.Height + 1
        ' The button bar sits one pixel below the property panel, and the client area ends 44
        ' pixels below the bar's top. With the 702-pixel height, for example, the bar's top is
        ' Panel_Props.Top + 703 and the client height is Panel_Props.Top + 747. ClientSize must be
        ' set before the buttons are placed, because Cancel is positioned from its width.
        Me.ClientSize = New System.Drawing.Size(639, Panel_Buttonbar.Top + 44)
        Panel_Props.Width = 639
        ' Right-aligns the two buttons in 116-pixel slots: Cancel at 639 - 116 - 10 = 513 and
        ' Apply at 513 - 116 - 6 = 391. This leaves a 10-pixel right margin and a 6-pixel gap
        ' between them.
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10
        Button_Apply.Left = Button_Cancel.Left - 116 - 6

        '--- design 29.10.2021 ---
        Dim c As Control
        ' These loops give buttons the shared flat theme colors. Each loop walks only the direct
        ' children of one panel, so a button nested one level deeper, inside a sub-panel of
        ' Panel_Props, is not reached by them.
        For Each c In Me.Panel1.Controls
            If TypeOf c Is Button Then
                With DirectCast(c, Button)
                    .BackColor = Button_BG_Color
                    .FlatStyle = FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next
        For Each c In Me.Panel21.Controls
            If TypeOf c Is Button Then
                With DirectCast(c, Button)
                    .BackColor = Button_BG_Color
                    .FlatStyle = FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next
        For Each c In Me.Panel_PDF_ShowButton.Controls
            If TypeOf c Is Button Then
                With DirectCast(c, Button)
                    .BackColor = Button_BG_Color
                    .FlatStyle = FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next
        For Each c In Me.Panel_Props.Controls
            If TypeOf c Is Button Then
                With DirectCast(c, Button)
                    .BackColor = Button_BG_Color
                    .FlatStyle = FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next
        ' The button bar is styled like the other panels except for its border color, which comes
        ' from Button_Border_BBar_Color instead of Button_Border_Color.
        For Each c In Me.Panel_Buttonbar.Controls
            If TypeOf c Is Button Then
                With DirectCast(c, Button)
                    .BackColor = Button_BG_Color
                    .FlatStyle = FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_BBar_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next
        ' Every direct sub-panel of the property area is made visible first. Each mode branch
        ' below then hides only the panels its list does not use, so a panel a branch does not
        ' hide stays shown.
        For Each c In Me.Panel_Props.Controls
            If TypeOf c Is Panel Then
                DirectCast(c, Panel).Visible = True
            End If
        Next
        '-------------------------

        CheckBoxU5.Visible = False
        ' All unit-suffix checkboxes, their icons, the alignment and width buttons and the
        ' area/volume unit combos start hidden. Each branch shows just the ones belonging to its
        ' list, so any it doesn't mention stay hidden.
        CheckBoxU6.Visible = False
        CheckBoxU7.Visible = False
        CheckBoxU8.Visible = False
        CheckBoxU9.Visible = False
        CheckBoxU10.Visible = False
        CheckBoxU11.Visible = False
        CheckBoxU12.Visible = False
        CheckBoxU13.Visible = False
        CheckBoxU_mE_mG.Visible = False
        CheckBoxU_Ao_AoG.Visible = False
        CheckBoxU_VE_VG.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        PictureBox5.Visible = False
        PictureBox6.Visible = False
        PictureBox9.Visible = False
        PictureBox10.Visible = False
        PictureBox11.Visible = False
        PictureBox12.Visible = False
        PictureBox13.Visible = False
        PictureBox_mE_mG.Visible = False
        PictureBox_Ao_AoG.Visible = False
        PictureBox_VE_VG.Visible = False
        Button_CA1_0.Visible = False
        Button_CA1_1.Visible = False
        Button_CA1_2.Visible = False
        Button_CW15_0.Visible = False
        Button_CW15_1.Visible = False
        '------------------------------------
        ComboBox_Unit_Ao.Visible = False
        Button_Combo_Unit_Ao.Visible = False
        ComboBox_Unit_V.Visible = False
        Button_Combo_Unit_V.Visible = False

        ' There is no Case Else, so a mode outside 1 to 5 leaves the list controls in the reset
        ' state set above, with whatever captions they already had.
        Select Case iViewPropMode
            Case 1      'Props list
                ' For the parts list, each checkbox takes its state from bPartsList_ColVisible and
                ' its caption mostly from sLX_DGV_PartsList_Columns at the same index. The
                ' exceptions are noted where they occur.
                Panel_HeadIcon.BackgroundImage = frm_sysalio_main.Button_PropPartsList.Image
                Label_Head.Text = sLX_ViewProps(1)
                CheckBox1.Text = sLX_DGV_PartsList_Columns(1)
                CheckBox1.Checked = bPartsList_ColVisible(1)
                CheckBox1.Enabled = True
                CheckBox2.Text = sLX_DGV_PartsList_Columns(2)
                ' Column 2 is always shown in the parts list: its checkbox is forced on and
                ' disabled, and the stored flag is not read.
                CheckBox2.Checked = True
                CheckBox2.Enabled = False
                CheckBox3.Text = sLX_DGV_PartsList_Columns(3)
                CheckBox3.Checked = bPartsList_ColVisible(3)
                CheckBox3.Enabled = True
                CheckBox4.Text = sLX_DGV_PartsList_Columns(4)
                CheckBox4.Checked = bPartsList_ColVisible(4)
                CheckBox4.Enabled = True
                CheckBox5.Text = sLX_DGV_PartsList_Columns(7)
                CheckBox5.Checked = bPartsList_ColVisible(7)
                CheckBox5.Enabled = True
                PictureBox5.Visible = True
                CheckBox6.Text = sLX_DGV_PartsList_Columns(10)
                CheckBox6.Checked = bPartsList_ColVisible(10)
                CheckBox6.Enabled = True
                ' Column 11 is forced on like column 2. Its caption shows the length unit in
                ' brackets only when the unit is not shown in the column itself. With
                ' bPartsList_ColUnitVisible(11) False and sUnit_Length "mm", for example, the
                ' caption becomes the column name followed by " [mm]".
                CheckBox7.Checked = True
                If bPartsList_ColUnitVisible(11) = True Then
                    CheckBox7.Text = sLX_DGV_PartsList_Columns(11)
                Else
                    CheckBox7.Text = sLX_DGV_PartsList_Columns(11) & " [" & sUnit_Length & "]"
                End If
                CheckBox7.Enabled = False
                ' Each unit checkbox is enabled only while its column checkbox is checked. Here
                ' that is always the case, since CheckBox7 was just forced on.
                CheckBoxU7.Visible = True
                CheckBoxU7.Text = sUnit_Length
                CheckBoxU7.Checked = bPartsList_ColUnitVisible(11)
                CheckBoxU7.Enabled = CheckBox7.Checked
                ' Column 14 follows the same caption and unit pattern, but its visibility is
                ' user-controlled. CheckBoxU8 is therefore enabled only when the stored flag for
                ' column 14 is True.
                CheckBox8.Checked = bPartsList_ColVisible(14)
                If bPartsList_ColUnitVisible(14) = True Then
                    CheckBox8.Text = sLX_DGV_PartsList_Columns(14)
                Else
                    CheckBox8.Text = sLX_DGV_PartsList_Columns(14) & " [" & sUnit_Length & "]"
                End If
                CheckBox8.Enabled = True
                CheckBoxU8.Visible = True
                CheckBoxU8.Text = sUnit_Length
                CheckBoxU8.Checked = bPartsList_ColUnitVisible(14)
                CheckBoxU8.Enabled = CheckBox8.Checked
                ' The caption comes from column 15, while the checked state comes from flag 16.
                CheckBox9.Text = sLX_DGV_PartsList_Columns(15)
                CheckBox9.Checked = bPartsList_ColVisible(16)
                CheckBox9.Enabled = True
                PictureBox9.Visible = True
                ' The angle option uses ChrW(176), the degree sign, both as the unit checkbox text
                ' and as the bracketed caption suffix.
                CheckBox10.Checked = bPartsList_ColVisible(17)

                If bPartsList_ColUnitVisible(17) = True Then
                    CheckBox10.Text = sLX_ViewProps(40)
                Else
                    CheckBox10.Text = sLX_ViewProps(40) & " [" & ChrW(176) & "]"
                End If
                CheckBox10.Enabled = True
                CheckBoxU10.Visible = True
                CheckBoxU10.Text = ChrW(176)
                CheckBoxU10.Checked = bPartsList_ColUnitVisible(17)
                CheckBoxU10.Enabled = CheckBox10.Checked

                ' Panel25 holds CheckBox25, which is bound to bPartsList_Show_AlphaBetaAlt. The
                ' panel is always shown in this mode but can be edited only while the angle column
                ' is switched on.
                Panel25.Visible = True
                ' In the parts list the angle column is CheckBox10, loaded just above.
                Panel25.Enabled = CheckBox10.Checked
                CheckBox25.Text = sLX_ViewProps(47)
                CheckBox25.Checked = bPartsList_Show_AlphaBetaAlt

                ' The mass, weight, price, area and volume options below repeat the caption/unit
                ' pattern at flag indices 25, 19, 21, 27 and 29, and each one makes its icon
                ' visible.
                CheckBox_mE_mG.Checked = bPartsList_ColVisible(25)
                If bPartsList_ColUnitVisible(25) = True Then
                    CheckBox_mE_mG.Text = sLX_ViewProps(41)
                Else
                    CheckBox_mE_mG.Text = sLX_ViewProps(41) & " [" & sUnit_Mass & "]"
                End If
                CheckBox_mE_mG.Enabled = True
                CheckBoxU_mE_mG.Visible = True
                CheckBoxU_mE_mG.Text = sUnit_Mass
                CheckBoxU_mE_mG.Checked = bPartsList_ColUnitVisible(25)
                CheckBoxU_mE_mG.Enabled = CheckBox_mE_mG.Checked
                PictureBox_mE_mG.Visible = True

                CheckBox11.Checked = bPartsList_ColVisible(19)
                If bPartsList_ColUnitVisible(19) = True Then
                    CheckBox11.Text = sLX_ViewProps(42)
                Else
                    CheckBox11.Text = sLX_ViewProps(42) & " [" & sUnit_Mass & "]"
                End If
                CheckBox11.Enabled = True
                CheckBoxU11.Visible = True
                CheckBoxU11.Text = sUnit_Mass
                CheckBoxU11.Checked = bPartsList_ColUnitVisible(19)
                CheckBoxU11.Enabled = CheckBox11.Checked
                PictureBox11.Visible = True

                CheckBox12.Checked = bPartsList_ColVisible(21)
                If bPartsList_ColUnitVisible(21) = True Then
                    ' The price caption joins the texts of columns 21 and 22 with " / ". When the
                    ' unit flag is False it appends the currency symbol
                    ' sCurrencyField(iCurrencyPointer, 1) in brackets.
                    CheckBox12.Text = sLX_DGV_PartsList_Columns(21) & " / " & sLX_DGV_PartsList_Columns(22)
                Else
                    CheckBox12.Text = sLX_DGV_PartsList_Columns(21) & " / " & sLX_DGV_PartsList_Columns(22) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
                End If
                CheckBox12.Enabled = True
                CheckBoxU12.Visible = True
                CheckBoxU12.Text = sCurrencyField(iCurrencyPointer, 1)
                CheckBoxU12.Checked = bPartsList_ColUnitVisible(21)
                CheckBoxU12.Enabled = CheckBox12.Checked
                PictureBox12.Visible = True

                CheckBox_Ao_AoG.Checked = bPartsList_ColVisible(27)
                If bPartsList_ColUnitVisible(27) = True Then
                    CheckBox_Ao_AoG.Text = sLX_ViewProps(43)
                Else
                    ' The area and volume captions take their unit from the parts-list area and
                    ' volume pointers. Their unit checkboxes are left without text, and the unit
                    ' choice is made in the combo boxes placed on the same rows.
                    CheckBox_Ao_AoG.Text = sLX_ViewProps(43) & " [" & sUnit_Area(iUnit_Area_Pointer_PartsList, 1) & "]"
                End If
                CheckBox_Ao_AoG.Enabled = True
                CheckBoxU_Ao_AoG.Visible = True
                CheckBoxU_Ao_AoG.Text = ""
                CheckBoxU_Ao_AoG.Checked = bPartsList_ColUnitVisible(27)
                CheckBoxU_Ao_AoG.Enabled = CheckBox_Ao_AoG.Checked
                PictureBox_Ao_AoG.Visible = True

                CheckBox_VE_VG.Checked = bPartsList_ColVisible(29)
                If bPartsList_ColUnitVisible(29) = True Then
                    CheckBox_VE_VG.Text = sLX_ViewProps(44)
                Else
                    CheckBox_VE_VG.Text = sLX_ViewProps(44) & " [" & sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1) & "]"
                End If
                CheckBox_VE_VG.Enabled = True
                CheckBoxU_VE_VG.Visible = True
                CheckBoxU_VE_VG.Text = ""
                CheckBoxU_VE_VG.Checked = bPartsList_ColUnitVisible(29)
                CheckBoxU_VE_VG.Enabled = CheckBox_VE_VG.Checked
                PictureBox_VE_VG.Visible = True


                ' CheckBox14 takes its caption from column 29 but its state from flag 24.
                CheckBox13.Text = sLX_DGV_PartsList_Columns(23)
                CheckBox13.Checked = bPartsList_ColVisible(23)
                CheckBox13.Enabled = True
                CheckBox14.Text = sLX_DGV_PartsList_Columns(29)
                CheckBox14.Checked = bPartsList_ColVisible(24)
                CheckBox14.Enabled = True

                'Spaces
                Panel19.Visible = False
                ' Panel19 and the show-sum option are not used by the parts list.
                Panel_ShowSum.Visible = False
                ' Left-column rows are 25 pixels apart, starting at y = 40. The basic edition
                ' hides the PDF-button row, so Panel5 to Panel8 move up one row: Panel5 sits at
                ' 165 instead of 190, and Panel8 at 240 instead of 265.
                If bSYSALIO_BasicEdition = True Then
                    Panel1.Location = New Point(10, 40)
                    Panel2.Location = New Point(10, 65)
                    Panel3.Location = New Point(10, 90)
                    Panel4.Location = New Point(10, 115)
                    Panel14.Location = New Point(10, 140)
                    Panel_PDF_ShowButton.Visible = False
                    Panel5.Location = New Point(10, 165)
                    Panel6.Location = New Point(10, 190)
                    Panel7.Location = New Point(10, 215)
                    Panel8.Location = New Point(10, 240)
                Else
                    Panel1.Location = New Point(10, 40)
                    Panel2.Location = New Point(10, 65)
                    Panel3.Location = New Point(10, 90)
                    Panel4.Location = New Point(10, 115)
                    Panel14.Location = New Point(10, 140)
                    Panel_PDF_ShowButton.Visible = True
                    ' The PDF-button option can be ticked only when bDS_ShowPDF_Button is True.
                    ' When it is False, the shared bPartsList_ShowPDF_Button is cleared here at
                    ' load time, before the checkbox reads it, so the checkbox then always shows
                    ' unchecked.
                    CheckBox_PDF_ShowButton.Enabled = bDS_ShowPDF_Button
                    If bDS_ShowPDF_Button = False Then
                        bPartsList_ShowPDF_Button = False
                    End If
                    CheckBox_PDF_ShowButton.Checked = bPartsList_ShowPDF_Button
                    Panel_PDF_ShowButton.Location = New Point(10, 165)
                    Panel5.Location = New Point(10, 190)
                    Panel6.Location = New Point(10, 215)
                    Panel7.Location = New Point(10, 240)
                    Panel8.Location = New Point(10, 265)
                End If
                Panel19.Location = New Point(10, 215)
                ' The right column starts at x = 324, and Panel25 is indented to 348 under the
                ' angle row. The area and volume combos and their buttons share the rows of
                ' Panel_Ao_AoG (y = 190) and Panel_VE_VG (y = 215).
                Panel9.Location = New Point(324, 40)
                Panel10.Location = New Point(324, 65)
                Panel25.Location = New Point(348, 90)
                Panel_mE_mG.Location = New Point(324, 115)
                Panel11.Location = New Point(324, 140)
                Panel12.Location = New Point(324, 165)
                Panel_Ao_AoG.Location = New Point(324, 190)
                ComboBox_Unit_Ao.Location = New Point(459, 190)
                Button_Combo_Unit_Ao.Location = New Point(609, 190)
                Panel_VE_VG.Location = New Point(324, 215)
                ComboBox_Unit_V.Location = New Point(459, 215)
                Button_Combo_Unit_V.Location = New Point(609, 215)
                Panel13.Location = New Point(324, 240)

                'Comboboxfill
                Fill_Combo_Unit_Ao()
                ' The area and volume combos are filled before they are shown. This is the only
                ' mode that fills or shows them.
                Fill_Combo_Unit_V()
                ComboBox_Unit_Ao.Visible = True
                Button_Combo_Unit_Ao.Visible = True
                ComboBox_Unit_V.Visible = True
                Button_Combo_Unit_V.Visible = True

                ' The copy and print checkboxes map one-to-one onto the parts-list flags. The
                ' extra copy-info panel and Panel21 stay hidden for this list.
                CheckBox15.Checked = bPartsList_CopyTName
                CheckBox16.Checked = bPartsList_CopyHeaders
                CheckBox17.Checked = bPartsList_CopyProjectDescription
                CheckBox18.Checked = bPartsList_PrintProjectDescription
                Panel_CopyAddInfo.Visible = False

                Panel21.Visible = False

                ' Every branch uses the same rule for the print settings: value 1 selects the
                ' first radio button, and any other value, 0 included, selects the second. The
                ' graphics size has three choices: 1, 2, and everything else, which falls to
                ' RadioButtonGFX0.
                Select Case iPartsList_PrintFont
                    Case 1
                        RadioButton1.Checked = True
                    Case Else
                        RadioButton2.Checked = True
                End Select
                Select Case iPartsList_PrinterOrientation
                    Case 1
                        RadioButton3.Checked = True
                    Case Else
                        RadioButton4.Checked = True
                End Select
                Select Case iPartsList_GFX_PrintSize
                    Case 1
                        RadioButtonGFX1.Checked = True
                    Case 2
                        RadioButtonGFX2.Checked = True
                    Case Else
                        RadioButtonGFX0.Checked = True
                End Select
                Button_CA1_0.Visible = True
                Button_CA1_1.Visible = True
                Button_CA1_2.Visible = True
                ' The stored alignment of column 1 is copied into iCA1 before Button_CA1_Manager
                ' is called. The three alignment buttons are made visible only for the parts list.
                iCA1 = iPartsList_PrintColAlignment(1)
                Button_CA1_Manager()

                Panel_CLB_Sum.Visible = False
            Case 2, 5     'Cutlist/Captureview
                ' Cut list and capture view share this branch and so use the same cut-list flags.
                ' Nothing below reads the mode again; the only later switch is on iViewProp_Ref.
                Panel_HeadIcon.BackgroundImage = frm_sysalio_main.Button_PropCutList.Image
                Label_Head.Text = sLX_ViewProps(2)
                CheckBox1.Text = sLX_DGV_CutList_Columns(0)
                CheckBox1.Checked = bCutList_ColVisible(0)
                CheckBox1.Enabled = True
                ' CheckBox2 takes its caption from the view-property texts rather than the column
                ' captions, while its state is cut-list flag 1.
                CheckBox2.Text = sLX_ViewProps(34)
                CheckBox2.Checked = bCutList_ColVisible(1)
                CheckBox2.Enabled = True
                CheckBox3.Text = sLX_DGV_CutList_Columns(2)
                CheckBox3.Checked = bCutList_ColVisible(2)
                CheckBox3.Enabled = True
                CheckBox4.Text = sLX_DGV_CutList_Columns(3)
                CheckBox4.Checked = bCutList_ColVisible(3)
                CheckBox4.Enabled = True
                CheckBox5.Text = sLX_DGV_CutList_Columns(4)
                CheckBox5.Checked = bCutList_ColVisible(4)
                CheckBox5.Enabled = True
                CheckBox6.Text = sLX_DGV_CutList_Columns(7)
                CheckBox6.Checked = bCutList_ColVisible(7)
                CheckBox6.Enabled = True
                PictureBox6.Visible = True
                CheckBox7.Text = sLX_DGV_CutList_Columns(10)
                CheckBox7.Checked = bCutList_ColVisible(10)
                CheckBox7.Enabled = True


                ' Column 11, the length, is forced visible and locked in the cut list, with the
                ' same bracketed-unit caption rule as in the parts list.
                CheckBox8.Checked = True
                If bCutList_ColUnitVisible(11) = True Then
                    CheckBox8.Text = sLX_DGV_CutList_Columns(11)
                Else
                    CheckBox8.Text = sLX_DGV_CutList_Columns(11) & " [" & sUnit_Length & "]"
                End If
                CheckBox8.Enabled = False
                CheckBoxU8.Visible = True
                CheckBoxU8.Text = sUnit_Length
                CheckBoxU8.Checked = bCutList_ColUnitVisible(11)
                CheckBoxU8.Enabled = CheckBox8.Checked

                CheckBox9.Checked = bCutList_ColVisible(14)
                If bCutList_ColUnitVisible(14) = True Then
                    CheckBox9.Text = sLX_DGV_CutList_Columns(14)
                Else
                    CheckBox9.Text = sLX_DGV_CutList_Columns(14) & " [" & sUnit_Length & "]"
                End If
                CheckBox9.Enabled = True
                CheckBoxU9.Visible = True
                CheckBoxU9.Text = sUnit_Length
                CheckBoxU9.Checked = bCutList_ColUnitVisible(14)
                CheckBoxU9.Enabled = CheckBox9.Checked
                ' As in the parts list, the caption comes from column 15 and the state from flag
                ' 16.
                CheckBox10.Text = sLX_DGV_CutList_Columns(15)
                CheckBox10.Checked = bCutList_ColVisible(16)
                CheckBox10.Enabled = True
                PictureBox10.Visible = True

                CheckBox11.Checked = bCutList_ColVisible(17)
                If bCutList_ColUnitVisible(17) = True Then
                    CheckBox11.Text = sLX_ViewProps(40)
                Else
                    CheckBox11.Text = sLX_ViewProps(40) & " [" & ChrW(176) & "]"
                End If
                CheckBox11.Enabled = True
                CheckBoxU11.Visible = True
                CheckBoxU11.Text = ChrW(176)
                CheckBoxU11.Checked = bCutList_ColUnitVisible(17)
                CheckBoxU11.Enabled = CheckBox11.Checked
                ' Here the angle column is CheckBox11, so Panel25 can be edited only while that
                ' box is checked.
                Panel25.Visible = True
                Panel25.Enabled = CheckBox11.Checked
                CheckBox25.Text = sLX_ViewProps(47)
                CheckBox25.Checked = bCutList_Show_AlphaBetaAlt

                CheckBox12.Checked = bCutList_ColVisible(19)
                If bCutList_ColUnitVisible(19) = True Then
                    CheckBox12.Text = sLX_DGV_CutList_Columns(19)
                Else
                    CheckBox12.Text = sLX_DGV_CutList_Columns(19) & " [" & sUnit_Mass & "]"
                End If
                CheckBox12.Enabled = True
                CheckBoxU12.Visible = True
                CheckBoxU12.Text = sUnit_Mass
                CheckBoxU12.Checked = bCutList_ColUnitVisible(19)
                CheckBoxU12.Enabled = CheckBox12.Checked

                CheckBox13.Checked = bCutList_ColVisible(20)
                If bCutList_ColUnitVisible(20) = True Then
                    CheckBox13.Text = sLX_DGV_CutList_Columns(20)
                Else
                    CheckBox13.Text = sLX_DGV_CutList_Columns(20) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
                End If
                CheckBox13.Enabled = True
                CheckBoxU13.Visible = True
                CheckBoxU13.Text = sCurrencyField(iCurrencyPointer, 1)
                CheckBoxU13.Checked = bCutList_ColUnitVisible(20)
                CheckBoxU13.Enabled = CheckBox13.Checked
                PictureBox13.Visible = True

                'Ebene1
                CheckBox14.Text = sLX_DGV_CutList_Columns(21)
                CheckBox14.Checked = bCutList_ColVisible(21)
                CheckBox14.Enabled = True

                'Ebene2
                CheckBox21.Text = sLX_DGV_CutList_Columns(28)
                ' CheckBox21 takes its caption from column 28 but its state from flag 22.
                CheckBox21.Checked = bCutList_ColVisible(22)
                CheckBox21.Enabled = True

                ' The cut list shows the sum option and hides the mass, area and volume panels,
                ' which only the parts list uses.
                Panel_ShowSum.Visible = True
                CheckBox_ShowSum.Checked = bCutList_ShowSum
                Panel_mE_mG.Visible = False
                Panel_Ao_AoG.Visible = False
                Panel_VE_VG.Visible = False

                'Spaces
                Panel1.Location = New Point(10, 40)
                ' Cut-list grid: the left column is at x = 10 and the right column at x = 324,
                ' with rows 25 pixels apart from y = 40. Panel25 is again indented to 348 under
                ' the angle row.
                Panel19.Location = New Point(10, 65)
                Panel6.Location = New Point(10, 90)
                Panel7.Location = New Point(10, 115)
                Panel2.Location = New Point(10, 140)
                Panel8.Location = New Point(10, 165)
                Panel9.Location = New Point(10, 190)
                Panel10.Location = New Point(324, 40)
                Panel11.Location = New Point(324, 65)
                Panel25.Location = New Point(348, 90)
                Panel3.Location = New Point(324, 115)
                Panel4.Location = New Point(324, 140)
                Panel5.Location = New Point(324, 165)
                Panel12.Location = New Point(324, 190)
                Panel13.Location = New Point(324, 215)
                Panel14.Location = New Point(324, 240)

                '--3D Format---
                CheckBox15.Checked = bCutList_CopyTName
                ' Besides the shared copy/print flags, the cut list adds the done-column print
                ' flag and the extra copy-info option. No other branch shows Panel_CopyAddInfo.
                CheckBox16.Checked = bCutList_CopyHeaders
                CheckBox17.Checked = bCutList_CopyProjectDescription
                CheckBox18.Checked = bCutList_PrintProjectDescription
                CheckBox19.Checked = bCutList_PrintColDone

                Panel_CopyAddInfo.Visible = True
                CheckBox22.Checked = bCutList_CopyAddInfo

                ' The done-column width is copied into iCW15 before Button_CW15_Manager runs.
                ' These two width buttons appear only in this branch.
                Button_CW15_0.Visible = True
                Button_CW15_1.Visible = True
                iCW15 = iCutList_ColDone_Wide
                Button_CW15_Manager()

                '----Print Format---
                Select Case iCutList_PrintFont
                    Case 1
                        RadioButton1.Checked = True
                    Case Else
                        RadioButton2.Checked = True
                End Select
                Select Case iCutList_PrinterOrientation
                    Case 1
                        RadioButton3.Checked = True
                    Case Else
                        RadioButton4.Checked = True
                End Select
                Select Case iCutList_GFX_PrintSize
                    Case 1
                        RadioButtonGFX1.Checked = True
                    Case 2
                        RadioButtonGFX2.Checked = True
                    Case Else
                        RadioButtonGFX0.Checked = True
                End Select
                Panel_PDF_ShowButton.Visible = False

                ' Each option pair is set from one flag and its negation, so exactly one button in
                ' each pair ends up checked.
                RadioButton_CLB_Sum.Checked = bCutListBar_Sum
                RadioButton_CLB_Single.Checked = Not bCutListBar_Sum
                RadioButton_BarView1.Checked = bBar_GFX_RL
                RadioButton_BarView2.Checked = Not bBar_GFX_RL

                Panel_CLB_Sum.Visible = True
                ' The bar-sum and bar-view panels are always visible in this branch but can be
                ' edited only when iViewProp_Ref is 1. Any other value shows them disabled.
                Select Case iViewProp_Ref
                    Case 1
                        Panel_CLB_Sum.Enabled = True
                        Panel_BarView.Enabled = True
                    Case Else
                        Panel_CLB_Sum.Enabled = False
                        Panel_BarView.Enabled = False
                End Select

            Case 3       'Offcut list
                ' For the offcut list, captions come from sLX_DGV_OffcutList_Columns and states
                ' from bOffCutList_ColVisible. Column 8, the length, is forced on and locked.
                Panel_HeadIcon.BackgroundImage = frm_sysalio_main.Button_PropOffcutList.Image
                Label_Head.Text = sLX_ViewProps(3)
                CheckBox1.Text = sLX_DGV_OffcutList_Columns(0)
                CheckBox1.Checked = bOffCutList_ColVisible(0)
                CheckBox1.Enabled = True
                CheckBox2.Text = sLX_DGV_OffcutList_Columns(3)
                CheckBox2.Checked = bOffCutList_ColVisible(3)
                CheckBox2.Enabled = True
                PictureBox2.Visible = True
                CheckBox3.Text = sLX_DGV_OffcutList_Columns(6)
                CheckBox3.Checked = bOffCutList_ColVisible(6)
                CheckBox3.Enabled = True
                CheckBox4.Text = sLX_DGV_OffcutList_Columns(7)
                CheckBox4.Checked = bOffCutList_ColVisible(7)
                CheckBox4.Enabled = True
                CheckBox5.Checked = True
                If bOffCutList_ColUnitVisible(8) = True Then
                    CheckBox5.Text = sLX_DGV_OffcutList_Columns(8)
                Else
                    CheckBox5.Text = sLX_DGV_OffcutList_Columns(8) & " [" & sUnit_Length & "]"
                End If
                CheckBox5.Enabled = False
                CheckBoxU5.Visible = True
                CheckBoxU5.Text = sUnit_Length
                CheckBoxU5.Checked = bOffCutList_ColUnitVisible(8)
                CheckBoxU5.Enabled = CheckBox5.Checked
                CheckBox6.Checked = bOffCutList_ColVisible(9)
                If bOffCutList_ColUnitVisible(9) = True Then
                    CheckBox6.Text = sLX_DGV_OffcutList_Columns(9)
                Else
                    CheckBox6.Text = sLX_DGV_OffcutList_Columns(9) & " [" & sUnit_Mass & "]"
                End If
                CheckBox6.Enabled = True
                CheckBoxU6.Visible = True
                CheckBoxU6.Text = sUnit_Mass
                CheckBoxU6.Checked = bOffCutList_ColUnitVisible(9)
                CheckBoxU6.Enabled = CheckBox6.Checked
                CheckBox7.Checked = bOffCutList_ColVisible(10)
                If bOffCutList_ColUnitVisible(10) = True Then
                    CheckBox7.Text = sLX_DGV_OffcutList_Columns(10)
                Else
                    CheckBox7.Text = sLX_DGV_OffcutList_Columns(10) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
                End If
                CheckBox7.Enabled = True
                CheckBoxU7.Visible = True
                CheckBoxU7.Text = sCurrencyField(iCurrencyPointer, 1)
                CheckBoxU7.Checked = bOffCutList_ColUnitVisible(10)
                CheckBoxU7.Enabled = CheckBox7.Checked

                ' From here the caption and flag indices differ by one: caption 12 goes with flag
                ' 11, and caption 13 with flag 12.
                CheckBox8.Text = sLX_DGV_OffcutList_Columns(12)
                CheckBox8.Checked = bOffCutList_ColVisible(11)
                CheckBox8.Enabled = True

                CheckBox9.Checked = bOffCutList_ColVisible(12)
                If bOffCutList_ColUnitVisible(12) = True Then
                    CheckBox9.Text = sLX_DGV_OffcutList_Columns(13)
                Else
                    ' This option's unit is a fixed percent sign rather than one of the configured
                    ' units.
                    CheckBox9.Text = sLX_DGV_OffcutList_Columns(13) & " [%]"
                End If
                CheckBox9.Enabled = True
                CheckBoxU9.Visible = True
                CheckBoxU9.Text = "%"
                CheckBoxU9.Checked = bOffCutList_ColUnitVisible(12)
                CheckBoxU9.Enabled = CheckBox9.Checked

                'Unit Area
                Panel10.Visible = False

                'Unit Area/Volume
                Panel11.Visible = False
                ' The offcut list uses only the nine rows Panel1 to Panel9 plus the sum option.
                ' Every other optional panel is hidden.
                Panel12.Visible = False
                Panel13.Visible = False
                Panel14.Visible = False
                Panel19.Visible = False
                Panel25.Visible = False
                Panel_mE_mG.Visible = False
                Panel_Ao_AoG.Visible = False
                Panel_VE_VG.Visible = False
                Panel_ShowSum.Visible = True
                CheckBox_ShowSum.Checked = bOffCutList_ShowSum

                'Spaces
                Panel1.Location = New Point(10, 40)
                ' Offcut grid: eight rows on the left from y = 40 to 215, with Panel9 at the top
                ' of the right column. The hidden panels are still given positions but are not
                ' drawn.
                Panel8.Location = New Point(10, 65)
                Panel2.Location = New Point(10, 90)
                Panel3.Location = New Point(10, 115)
                Panel4.Location = New Point(10, 140)
                Panel5.Location = New Point(10, 165)
                Panel6.Location = New Point(10, 190)
                Panel7.Location = New Point(10, 215)
                Panel9.Location = New Point(324, 40)
                Panel10.Location = New Point(324, 65)
                Panel11.Location = New Point(324, 90)
                Panel12.Location = New Point(324, 115)
                Panel13.Location = New Point(324, 140)
                Panel14.Location = New Point(324, 165)
                Panel19.Location = New Point(324, 190)

                '--3D Format---
                CheckBox15.Checked = bOffCutList_CopyTName
                CheckBox16.Checked = bOffCutList_CopyHeaders
                CheckBox17.Checked = bOffCutList_CopyProjectDescription
                CheckBox18.Checked = bOffCutList_PrintProjectDescription

                Panel_CopyAddInfo.Visible = False


                Panel21.Visible = False

                '----Print Format---
                Select Case iOffCutList_PrintFont
                    Case 1
                        RadioButton1.Checked = True
                    Case Else
                        RadioButton2.Checked = True
                End Select
                Select Case iOffCutList_PrinterOrientation
                    Case 1
                        RadioButton3.Checked = True
                    Case Else
                        RadioButton4.Checked = True
                End Select

                Select Case iOffCutList_GFX_PrintSize
                    Case 1
                        RadioButtonGFX1.Checked = True
                    Case 2
                        RadioButtonGFX2.Checked = True
                    Case Else
                        RadioButtonGFX0.Checked = True
                End Select
                ' Only the parts list shows the PDF-button option and only the cut list shows the
                ' bar-sum panel, so both are hidden here.
                Panel_PDF_ShowButton.Visible = False

                Panel_CLB_Sum.Visible = False


            Case 4      'Orderlist
                ' For the order list, captions come from sLX_DGV_OrderList_Columns and states from
                ' bOrderList_ColVisible.
                Panel_HeadIcon.BackgroundImage = frm_sysalio_main.Button_PropOrderList.Image
                Label_Head.Text = sLX_ViewProps(4)
                CheckBox1.Text = sLX_DGV_OrderList_Columns(1)
                CheckBox1.Checked = bOrderList_ColVisible(1)
                CheckBox1.Enabled = True
                bOrderList_ColVisible(1) = True
                CheckBox2.Text = sLX_DGV_OrderList_Columns(2)
                CheckBox2.Checked = True
                CheckBox2.Enabled = False
                ' Load writes the shared order-list flags directly, before any Apply: column 2 is
                ' forced visible, and columns 3, 4, 6 and 7 (and 11 further down) are forced
                ' hidden. None of these hidden columns has a checkbox in this dialog.
                bOrderList_ColVisible(2) = True
                bOrderList_ColVisible(3) = False
                bOrderList_ColVisible(4) = False
                CheckBox3.Text = sLX_DGV_OrderList_Columns(5)
                CheckBox3.Checked = bOrderList_ColVisible(5)
                CheckBox3.Enabled = True
                PictureBox3.Visible = True
                bOrderList_ColVisible(6) = False
                bOrderList_ColVisible(7) = False
                CheckBox4.Text = sLX_DGV_OrderList_Columns(8)
                CheckBox4.Checked = bOrderList_ColVisible(8)
                CheckBox4.Enabled = True
                ' Column 9, the length, is forced visible and locked, as in the other lists.
                CheckBox5.Checked = True
                If bOrderList_ColUnitVisible(9) = True Then
                    CheckBox5.Text = sLX_DGV_OrderList_Columns(9)
                Else
                    CheckBox5.Text = sLX_DGV_OrderList_Columns(9) & " [" & sUnit_Length & "]"
                End If
                CheckBox5.Enabled = False
                CheckBoxU5.Visible = True
                CheckBoxU5.Text = sUnit_Length
                CheckBoxU5.Checked = bOrderList_ColUnitVisible(9)
                CheckBoxU5.Enabled = CheckBox5.Checked
                CheckBox6.Checked = bOrderList_ColVisible(10)
                If bOrderList_ColUnitVisible(10) = True Then
                    CheckBox6.Text = sLX_DGV_OrderList_Columns(10)
                Else
                    CheckBox6.Text = sLX_DGV_OrderList_Columns(10) & " [" & sUnit_Mass & "]"
                End If
                CheckBox6.Enabled = True
                CheckBoxU6.Visible = True
                CheckBoxU6.Text = sUnit_Mass
                CheckBoxU6.Checked = bOrderList_ColUnitVisible(10)
                CheckBoxU6.Enabled = CheckBox6.Checked

                ' Column 11 is forced hidden, and CheckBox7 then maps to column 12.
                bOrderList_ColVisible(11) = False
                CheckBox7.Checked = bOrderList_ColVisible(12)
                If bOrderList_ColUnitVisible(12) = True Then
                    CheckBox7.Text = sLX_DGV_OrderList_Columns(12)
                Else
                    CheckBox7.Text = sLX_DGV_OrderList_Columns(12) & " [" & sUnit_Mass & "]"
                End If
                CheckBox7.Enabled = True
                CheckBoxU7.Visible = True
                CheckBoxU7.Text = sUnit_Mass
                CheckBoxU7.Checked = bOrderList_ColUnitVisible(12)
                CheckBoxU7.Enabled = CheckBox7.Checked

                CheckBox8.Checked = bOrderList_ColVisible(13)
                If bOrderList_ColUnitVisible(13) = True Then
                    CheckBox8.Text = sLX_DGV_OrderList_Columns(13)
                Else
                    CheckBox8.Text = sLX_DGV_OrderList_Columns(13) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
                End If
                CheckBox8.Enabled = True
                CheckBoxU8.Visible = True
                CheckBoxU8.Text = sCurrencyField(iCurrencyPointer, 1)
                CheckBoxU8.Checked = bOrderList_ColUnitVisible(13)
                CheckBoxU8.Enabled = CheckBox8.Checked

                CheckBox9.Checked = bOrderList_ColVisible(14)
                If bOrderList_ColUnitVisible(14) = True Then
                    CheckBox9.Text = sLX_DGV_OrderList_Columns(14)
                Else
                    CheckBox9.Text = sLX_DGV_OrderList_Columns(14) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
                End If
                CheckBox9.Enabled = True
                CheckBoxU9.Visible = True
                CheckBoxU9.Text = sCurrencyField(iCurrencyPointer, 1)
                CheckBoxU9.Checked = bOrderList_ColUnitVisible(14)
                CheckBoxU9.Enabled = CheckBox9.Checked

                CheckBox10.Text = sLX_DGV_OrderList_Columns(15)
                CheckBox10.Checked = bOrderList_ColVisible(15)
                CheckBox10.Enabled = True

                ' CheckBox11 takes its caption from column 21 but its state from flag 16.
                CheckBox11.Text = sLX_DGV_OrderList_Columns(21)
                CheckBox11.Checked = bOrderList_ColVisible(16)
                CheckBox11.Enabled = True
                PictureBox11.Visible = True

                Panel12.Visible = False
                Panel13.Visible = False
                Panel14.Visible = False
                Panel19.Visible = False
                Panel25.Visible = False
                Panel_mE_mG.Visible = False
                Panel_Ao_AoG.Visible = False
                Panel_VE_VG.Visible = False
                Panel_ShowSum.Visible = True
                CheckBox_ShowSum.Checked = bOrderList_ShowSum

                ' Order-list grid: eight rows on the left, with Panel10 moved into the third row,
                ' and the remaining panels in the right column.
                Panel1.Location = New Point(10, 40)
                Panel2.Location = New Point(10, 65)
                Panel10.Location = New Point(10, 90)
                Panel3.Location = New Point(10, 115)
                Panel4.Location = New Point(10, 140)
                Panel5.Location = New Point(10, 165)
                Panel6.Location = New Point(10, 190)
                Panel7.Location = New Point(10, 215)
                Panel8.Location = New Point(324, 40)
                Panel9.Location = New Point(324, 65)
                Panel11.Location = New Point(324, 90)
                Panel12.Location = New Point(324, 115)
                Panel13.Location = New Point(324, 140)
                Panel14.Location = New Point(324, 165)
                Panel19.Location = New Point(324, 190)

                '--3D Format---
                CheckBox15.Checked = bOrderList_CopyTName
                CheckBox16.Checked = bOrderList_CopyHeaders
                CheckBox17.Checked = bOrderList_CopyProjectDescription
                CheckBox18.Checked = bOrderList_PrintProjectDescription

                Panel_CopyAddInfo.Visible = False


                Panel21.Visible = False

                '----Print Format---
                Select Case iOrderList_PrintFont
                    Case 1
                        RadioButton1.Checked = True
                    Case Else
                        RadioButton2.Checked = True
                End Select
                Select Case iOrderList_PrinterOrientation
                    Case 1
                        RadioButton3.Checked = True
                    Case Else
                        RadioButton4.Checked = True
                End Select
                Select Case iOrderList_GFX_PrintSize
                    Case 1
                        RadioButtonGFX1.Checked = True
                    Case 2
                        RadioButtonGFX2.Checked = True
                    Case Else
                        RadioButtonGFX0.Checked = True
                End Select
                Panel_PDF_ShowButton.Visible = False

                Panel_CLB_Sum.Visible = False
        End Select

        ' The logo file is loaded whatever the print-logo setting is.
        CheckBox20.Checked = bPrintLogo
        ' Image.FromFile throws if the path is missing, unreadable or not an image. Any exception
        ' falls back to a built-in resource image chosen by bASteel_Pro. The shared sLogoFileName
        ' is then overwritten with the "-" marker, and only on this path is the label updated to
        ' show it.
        Try
            Panel_Logo.BackgroundImage = Image.FromFile(sLogoFileName)
        Catch ex As Exception
            If bASteel_Pro = True Then
                Panel_Logo.BackgroundImage = My.Resources.calnovia_white_40x34
            Else
                Panel_Logo.BackgroundImage = My.Resources.lormelin_white_40x29
            End If

            sLogoFileName = "-"
            Label_LogoFileName.Text = sLogoFileName
        End Try

        ' The working copy sLogoFileName_New starts equal to the stored path. The reset button is
        ' enabled only when the path is anything other than the "-" marker.
        sLogoFileName_New = sLogoFileName
        If sLogoFileName_New = "-" Then Button_ResetLogo.Enabled = False Else Button_ResetLogo.Enabled = True


        ' The start flag is cleared only after every control has been filled.
        ' Check_PrinterOrientation runs after the branch has set RadioButton3 or RadioButton4. The
        ' TabStopSorter is built last, on the final panel layout, and its instance is held only in
        ' the local stso.
        bViewProps_Start = False

        '--- Bottom Controls unit follow Print orientation ---
        Check_PrinterOrientation()

        '--------------------------------------------------------
        '---Setting Tabstop-Sorter-----------
        Dim stso As New TabStopSorter(Me, Nothing)
    End Sub

End Class

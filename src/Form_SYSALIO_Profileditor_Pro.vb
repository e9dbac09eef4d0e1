' Fills a profile editor form from one of several global profile tables when the form loads. The
' global sHAuswahl picks the table: "2", "4", "7", "8" and "9" read a row of a three-dimensional
' table, "99" reads the one-dimensional sDW_Typ, and any other value loads no record. The handler
' first lays out and styles the controls and applies the language. It then loads the picture,
' copies the chosen record into the controls, and fills the combo boxes and the info grid. The
' global bProfileditor_Pro_Start is True for the whole handler and is set back to False as its
' last step.
Imports System.Math
Imports System.DirectoryServices

Partial Public Class Form_SYSALIO_Profileditor_Pro
    Inherits System.Windows.Forms.Form


    Private Sub Form_SYSALIO_Profileditor_Pro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Only when the flag in iASM_Other(1) is 1 is the stored AutoScaleMode in iASM_Other(0)
        ' applied; otherwise the form keeps the mode set in the designer.
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)

        ' Each opening of the editor starts with the accept flag cleared, so a result left over
        ' from an earlier session is not carried forward.
        bProfilEditor_Accept = False

        ' The equate pointer starts at 1 on every load, before Fill_Combo_Equate_LL runs further
        ' down.
        iEquate_LL_Pointer = 1

        ' Button_Focus stays on the form but is moved to (-200, -100), outside the visible client
        ' area.
        Button_Focus.Top = -100
        Button_Focus.Left = -200

        Dim ctrl As Control
        Dim ctrl2 As Control


        ' Raised before any control is filled and lowered only at the very end, so it is True
        ' while every assignment below runs.
        bProfileditor_Pro_Start = True

        PictureBox_Warning_Option.Visible = False

        ' The button bar sits 1 pixel below the editor panel. Example: with an editor height of
        ' 500, the bar's Top is 39 + 500 + 1 = 540.
        Panel_Editor.Top = 39
        Panel_Buttonbar.Top = Panel_Editor.Top + Panel_Editor.Height + 1

        ' The client area is as wide as the editor panel and ends 44 pixels below the bar's top.
        ' With the example above, the height is 540 + 44 = 584.
        Me.ClientSize = New System.Drawing.Size(Panel_Editor.Width, Panel_Buttonbar.Top + 44)
        ' Buttons are placed from the right edge using a width of 116 and gaps of 10 and 6.
        ' Example: a client width of 700 gives Cancel.Left = 574 and Apply.Left = 574 - 122 = 452.
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10
        Button_Apply.Left = Button_Cancel.Left - 116 - 6

        'Button Farben setzen
        For Each ctrl In Panel_Editor.Controls
            ' Only direct children of Panel_Editor are visited. A button inside a nested container
            ' on that panel keeps its designer look.
            If TypeOf (ctrl) Is Button Then
                CType(ctrl, Button).BackColor = Button_BG_Color
                CType(ctrl, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(ctrl, Button).FlatAppearance.BorderSize = 1

                CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' Button-bar buttons get the same flat style and colours, except that their border uses
        ' Button_Border_BBar_Color.
        For Each ctrl2 In Panel_Buttonbar.Controls
            If TypeOf (ctrl2) Is Button Then
                CType(ctrl2, Button).BackColor = Button_BG_Color
                CType(ctrl2, Button).FlatStyle = FlatStyle.Flat
                CType(ctrl2, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(ctrl2, Button).FlatAppearance.BorderSize = 1

                CType(ctrl2, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(ctrl2, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' Language_Set runs before any record is loaded. The record values written below then
        ' replace whatever it puts into the same text controls.
        Language_Set()

        ' The path is cleared first. Case "99" never sets it, so no stale path from a previous
        ' opening is left behind.
        sGFX_FullFileName = ""

        ' Case "4": "-" or "background" selects the default background.png under gfx\p_gfx in the
        ' startup folder, and any other value is used as a full path as it stands. Case "99"
        ' copies the image from the data-wizard form. All other cases treat sGFX_File as a file
        ' name inside gfx\p_gfx.
        Select Case sHAuswahl
            Case "4"
                If sGFX_File = "-" Or sGFX_File = "background" Then
                    ' Backslashes are swapped for the platform's directory separator. On Windows
                    ' that separator is itself a backslash, so the path is unchanged.
                    sGFX_FullFileName = (Application.StartupPath & "\gfx\p_gfx\background.png").Replace("\", IO.Path.DirectorySeparatorChar)
                Else
                    sGFX_FullFileName = sGFX_File
                End If
            Case "99"
                PictureBox_GFX.Image = frm_sysalio_datawizard_edit.PictureBox_GFX.Image

            Case Else
                sGFX_FullFileName = (Application.StartupPath & "\gfx\p_gfx\" & sGFX_File).Replace("\", IO.Path.DirectorySeparatorChar)
        End Select

        ' Case "99" already has its image, so only the other selections load a file. A failed load
        ' shows message 60 from sLX_MSG and leaves the picture box as it was; the load handler
        ' then goes on.
        If sHAuswahl <> "99" Then
            Try
                PictureBox_GFX.Image = Image.FromFile(sGFX_FullFileName)
                PictureBox_GFX.Refresh()
            Catch ex As Exception
                MsgBox(sLX_MSG(60, 2), MsgBoxStyle.Exclamation, sLX_MSG(60, 1))
            End Try
        End If

        ' When bDW_to_PEpro is True, the panel, button and combo for the equate list are all
        ' hidden; otherwise all three are shown.
        If bDW_to_PEpro = True Then
            Panel_Equate_LL.Visible = False
            Button_Combo_Equate_LL.Visible = False
            ComboBox_Equate_LL.Visible = False
        Else
            Panel_Equate_LL.Visible = True
            Button_Combo_Equate_LL.Visible = True
            ComboBox_Equate_LL.Visible = True
        End If

        ' By default the weight value is shown read-only in a label. Only case "99" swaps in the
        ' editable text box.
        Label_KGM_Text.Visible = True
        TextBox_KGM.Visible = False

        ' Every table case reads the same column layout. 1 is shown in the HZ label, 2 is the
        ' supplier, 3 the article number, 4 the basic price, 5 the price-unit pointer and 6 the
        ' KGM value. 7 goes to HGW, 8 to LLmin and 9, 10 and 11 to the three add-ons. 13 is the
        ' remark, 15 the date, 17 the length-choice string and 18 the user length.
        Select Case sHAuswahl

            Case "2"
                ' Index für spez. Preis (unabhängig von Materialauswahl "sHAuswahl = veränderte Liste")
                iPE_Index = (iSProfil_GeoPointer(iAuswahl) - 1) * iSProfil_MatAnz(iAuswahl) + iSProfil_MatPointer(iAuswahl)
                Label_AdvancedInfo.Text = sSProfil_Bez(iAuswahl, iLanguage)
                Label_HZ_Text.Text = " " & sSProfil_Typ(iAuswahl, iPE_Index, 1)
                TextBox_ArtikelNr.Text = sSProfil_Typ(iAuswahl, iPE_Index, 3)
                TextBox_Supplier.Text = sSProfil_Typ(iAuswahl, iPE_Index, 2)
                ' Column 17 must hold at least 12 characters, one per checkbox in the order shown;
                ' a shorter string makes Substring throw. Each character goes through Val and
                ' CBool, so "0" unchecks and any other digit checks. Example: "101000000001"
                ' checks 1000, 3000 and User.
                CheckBox_LL_1000.Checked = CBool(Val(sSProfil_Typ(iAuswahl, iPE_Index, 17).Substring(0, 1)))
                CheckBox_LL_2000.Checked = CBool(Val(sSProfil_Typ(iAuswahl, iPE_Index, 17).Substring(1, 1)))
                CheckBox_LL_3000.Checked = CBool(Val(sSProfil_Typ(iAuswahl, iPE_Index, 17).Substring(2, 1)))
                CheckBox_LL_4000.Checked = CBool(Val(sSProfil_Typ(iAuswahl, iPE_Index, 17).Substring(3, 1)))
                CheckBox_LL_5000.Checked = CBool(Val(sSProfil_Typ(iAuswahl, iPE_Index, 17).Substring(4, 1)))
                CheckBox_LL_6000.Checked = CBool(Val(sSProfil_Typ(iAuswahl, iPE_Index, 17).Substring(5, 1)))
                CheckBox_LL_8000.Checked = CBool(Val(sSProfil_Typ(iAuswahl, iPE_Index, 17).Substring(6, 1)))
                CheckBox_LL_10000.Checked = CBool(Val(sSProfil_Typ(iAuswahl, iPE_Index, 17).Substring(7, 1)))
                CheckBox_LL_12000.Checked = CBool(Val(sSProfil_Typ(iAuswahl, iPE_Index, 17).Substring(8, 1)))
                CheckBox_LL_15000.Checked = CBool(Val(sSProfil_Typ(iAuswahl, iPE_Index, 17).Substring(9, 1)))
                CheckBox_LL_18000.Checked = CBool(Val(sSProfil_Typ(iAuswahl, iPE_Index, 17).Substring(10, 1)))
                CheckBox_LL_User.Checked = CBool(Val(sSProfil_Typ(iAuswahl, iPE_Index, 17).Substring(11, 1)))
                ' The user length can be typed only while its checkbox is ticked, and it is filled
                ' from column 18 either way.
                TextBox_LL_User.Enabled = CheckBox_LL_User.Checked
                TextBox_LL_User.Text = sSProfil_Typ(iAuswahl, iPE_Index, 18)
                ' The raw choice string is also kept in sLL_Choice, besides being spread over the
                ' checkboxes.
                sLL_Choice = sSProfil_Typ(iAuswahl, iPE_Index, 17)
                TextBox_BasicPrice.Text = sSProfil_Typ(iAuswahl, iPE_Index, 4)
                ' Val takes the leading number of column 5 and CInt rounds it. A column with no
                ' leading digits gives 0.
                iPE_PriceUnitPointerAbsolut = CInt(Val(sSProfil_Typ(iAuswahl, iPE_Index, 5)))
                ' The same column goes into both the label and the text box, so whichever one is
                ' visible shows the current value.
                Label_KGM_Text.Text = sSProfil_Typ(iAuswahl, iPE_Index, 6)
                TextBox_KGM.Text = sSProfil_Typ(iAuswahl, iPE_Index, 6)
                TextBox_HGW.Text = sSProfil_Typ(iAuswahl, iPE_Index, 7)
                TextBox_LLmin.Text = sSProfil_Typ(iAuswahl, iPE_Index, 8)
                TextBox_CutAdd.Text = sSProfil_Typ(iAuswahl, iPE_Index, 9)
                TextBox_EndAdd.Text = sSProfil_Typ(iAuswahl, iPE_Index, 10)
                TextBox_ClampAdd.Text = sSProfil_Typ(iAuswahl, iPE_Index, 11)
                TextBox_Bem.Text = sSProfil_Typ(iAuswahl, iPE_Index, 13)
                Label_Date_Text.Text = sSProfil_Typ(iAuswahl, iPE_Index, 15)

            ' Same steps as case "2", but reading the sCProfil arrays. Its row index uses the
            ' C-profile geometry and material pointers.
            Case "4"
                iPE_Index = (iCProfil_GeoPointer(iAuswahl) - 1) * iCProfil_MatAnz(iAuswahl) + iCProfil_MatPointer(iAuswahl)
                Label_AdvancedInfo.Text = sCProfil_Bez(iAuswahl, iLanguage)
                Label_HZ_Text.Text = " " & sCProfil_Typ(iAuswahl, iPE_Index, 1)
                TextBox_ArtikelNr.Text = sCProfil_Typ(iAuswahl, iPE_Index, 3)
                TextBox_Supplier.Text = sCProfil_Typ(iAuswahl, iPE_Index, 2)
                CheckBox_LL_1000.Checked = CBool(Val(sCProfil_Typ(iAuswahl, iPE_Index, 17).Substring(0, 1)))
                CheckBox_LL_2000.Checked = CBool(Val(sCProfil_Typ(iAuswahl, iPE_Index, 17).Substring(1, 1)))
                CheckBox_LL_3000.Checked = CBool(Val(sCProfil_Typ(iAuswahl, iPE_Index, 17).Substring(2, 1)))
                CheckBox_LL_4000.Checked = CBool(Val(sCProfil_Typ(iAuswahl, iPE_Index, 17).Substring(3, 1)))
                CheckBox_LL_5000.Checked = CBool(Val(sCProfil_Typ(iAuswahl, iPE_Index, 17).Substring(4, 1)))
                CheckBox_LL_6000.Checked = CBool(Val(sCProfil_Typ(iAuswahl, iPE_Index, 17).Substring(5, 1)))
                CheckBox_LL_8000.Checked = CBool(Val(sCProfil_Typ(iAuswahl, iPE_Index, 17).Substring(6, 1)))
                CheckBox_LL_10000.Checked = CBool(Val(sCProfil_Typ(iAuswahl, iPE_Index, 17).Substring(7, 1)))
                CheckBox_LL_12000.Checked = CBool(Val(sCProfil_Typ(iAuswahl, iPE_Index, 17).Substring(8, 1)))
                CheckBox_LL_15000.Checked = CBool(Val(sCProfil_Typ(iAuswahl, iPE_Index, 17).Substring(9, 1)))
                CheckBox_LL_18000.Checked = CBool(Val(sCProfil_Typ(iAuswahl, iPE_Index, 17).Substring(10, 1)))
                CheckBox_LL_User.Checked = CBool(Val(sCProfil_Typ(iAuswahl, iPE_Index, 17).Substring(11, 1)))
                TextBox_LL_User.Enabled = CheckBox_LL_User.Checked
                TextBox_LL_User.Text = sCProfil_Typ(iAuswahl, iPE_Index, 18)
                sLL_Choice = sCProfil_Typ(iAuswahl, iPE_Index, 17)
                TextBox_BasicPrice.Text = sCProfil_Typ(iAuswahl, iPE_Index, 4)
                iPE_PriceUnitPointerAbsolut = CInt(Val(sCProfil_Typ(iAuswahl, iPE_Index, 5)))
                Label_KGM_Text.Text = sCProfil_Typ(iAuswahl, iPE_Index, 6)
                TextBox_KGM.Text = sCProfil_Typ(iAuswahl, iPE_Index, 6)
                TextBox_HGW.Text = sCProfil_Typ(iAuswahl, iPE_Index, 7)
                TextBox_LLmin.Text = sCProfil_Typ(iAuswahl, iPE_Index, 8)
                TextBox_CutAdd.Text = sCProfil_Typ(iAuswahl, iPE_Index, 9)
                TextBox_EndAdd.Text = sCProfil_Typ(iAuswahl, iPE_Index, 10)
                TextBox_ClampAdd.Text = sCProfil_Typ(iAuswahl, iPE_Index, 11)
                TextBox_Bem.Text = sCProfil_Typ(iAuswahl, iPE_Index, 13)
                Label_Date_Text.Text = sCProfil_Typ(iAuswahl, iPE_Index, 15)

            ' Same steps as case "2", but reading the sVAProfil arrays and their own pointers.
            Case "7"
                iPE_Index = (iVAProfil_GeoPointer(iAuswahl) - 1) * iVAProfil_MatAnz(iAuswahl) + iVAProfil_MatPointer(iAuswahl)
                Label_AdvancedInfo.Text = sVAProfil_Bez(iAuswahl, iLanguage)
                Label_HZ_Text.Text = " " & sVAProfil_Typ(iAuswahl, iPE_Index, 1)
                TextBox_ArtikelNr.Text = sVAProfil_Typ(iAuswahl, iPE_Index, 3)
                TextBox_Supplier.Text = sVAProfil_Typ(iAuswahl, iPE_Index, 2)
                CheckBox_LL_1000.Checked = CBool(Val(sVAProfil_Typ(iAuswahl, iPE_Index, 17).Substring(0, 1)))
                CheckBox_LL_2000.Checked = CBool(Val(sVAProfil_Typ(iAuswahl, iPE_Index, 17).Substring(1, 1)))
                CheckBox_LL_3000.Checked = CBool(Val(sVAProfil_Typ(iAuswahl, iPE_Index, 17).Substring(2, 1)))
                CheckBox_LL_4000.Checked = CBool(Val(sVAProfil_Typ(iAuswahl, iPE_Index, 17).Substring(3, 1)))
                CheckBox_LL_5000.Checked = CBool(Val(sVAProfil_Typ(iAuswahl, iPE_Index, 17).Substring(4, 1)))
                CheckBox_LL_6000.Checked = CBool(Val(sVAProfil_Typ(iAuswahl, iPE_Index, 17).Substring(5, 1)))
                CheckBox_LL_8000.Checked = CBool(Val(sVAProfil_Typ(iAuswahl, iPE_Index, 17).Substring(6, 1)))
                CheckBox_LL_10000.Checked = CBool(Val(sVAProfil_Typ(iAuswahl, iPE_Index, 17).Substring(7, 1)))
                CheckBox_LL_12000.Checked = CBool(Val(sVAProfil_Typ(iAuswahl, iPE_Index, 17).Substring(8, 1)))
                CheckBox_LL_15000.Checked = CBool(Val(sVAProfil_Typ(iAuswahl, iPE_Index, 17).Substring(9, 1)))
                CheckBox_LL_18000.Checked = CBool(Val(sVAProfil_Typ(iAuswahl, iPE_Index, 17).Substring(10, 1)))
                CheckBox_LL_User.Checked = CBool(Val(sVAProfil_Typ(iAuswahl, iPE_Index, 17).Substring(11, 1)))
                TextBox_LL_User.Enabled = CheckBox_LL_User.Checked
                TextBox_LL_User.Text = sVAProfil_Typ(iAuswahl, iPE_Index, 18)
                sLL_Choice = sVAProfil_Typ(iAuswahl, iPE_Index, 17)
                TextBox_BasicPrice.Text = sVAProfil_Typ(iAuswahl, iPE_Index, 4)
                iPE_PriceUnitPointerAbsolut = CInt(Val(sVAProfil_Typ(iAuswahl, iPE_Index, 5)))
                Label_KGM_Text.Text = sVAProfil_Typ(iAuswahl, iPE_Index, 6)
                TextBox_KGM.Text = sVAProfil_Typ(iAuswahl, iPE_Index, 6)
                TextBox_HGW.Text = sVAProfil_Typ(iAuswahl, iPE_Index, 7)
                TextBox_LLmin.Text = sVAProfil_Typ(iAuswahl, iPE_Index, 8)
                TextBox_CutAdd.Text = sVAProfil_Typ(iAuswahl, iPE_Index, 9)
                TextBox_EndAdd.Text = sVAProfil_Typ(iAuswahl, iPE_Index, 10)
                TextBox_ClampAdd.Text = sVAProfil_Typ(iAuswahl, iPE_Index, 11)
                TextBox_Bem.Text = sVAProfil_Typ(iAuswahl, iPE_Index, 13)
                Label_Date_Text.Text = sVAProfil_Typ(iAuswahl, iPE_Index, 15)


            ' Same steps as case "2", but reading the sAluProfil arrays and their own pointers.
            Case "8"
                iPE_Index = (iAluProfil_GeoPointer(iAuswahl) - 1) * iAluProfil_MatAnz(iAuswahl) + iAluProfil_MatPointer(iAuswahl)
                Label_AdvancedInfo.Text = sAluProfil_Bez(iAuswahl, iLanguage)
                Label_HZ_Text.Text = " " & sAluProfil_Typ(iAuswahl, iPE_Index, 1)
                TextBox_ArtikelNr.Text = sAluProfil_Typ(iAuswahl, iPE_Index, 3)
                TextBox_Supplier.Text = sAluProfil_Typ(iAuswahl, iPE_Index, 2)
                CheckBox_LL_1000.Checked = CBool(Val(sAluProfil_Typ(iAuswahl, iPE_Index, 17).Substring(0, 1)))
                CheckBox_LL_2000.Checked = CBool(Val(sAluProfil_Typ(iAuswahl, iPE_Index, 17).Substring(1, 1)))
                CheckBox_LL_3000.Checked = CBool(Val(sAluProfil_Typ(iAuswahl, iPE_Index, 17).Substring(2, 1)))
                CheckBox_LL_4000.Checked = CBool(Val(sAluProfil_Typ(iAuswahl, iPE_Index, 17).Substring(3, 1)))
                CheckBox_LL_5000.Checked = CBool(Val(sAluProfil_Typ(iAuswahl, iPE_Index, 17).Substring(4, 1)))
                CheckBox_LL_6000.Checked = CBool(Val(sAluProfil_Typ(iAuswahl, iPE_Index, 17).Substring(5, 1)))
                CheckBox_LL_8000.Checked = CBool(Val(sAluProfil_Typ(iAuswahl, iPE_Index, 17).Substring(6, 1)))
                CheckBox_LL_10000.Checked = CBool(Val(sAluProfil_Typ(iAuswahl, iPE_Index, 17).Substring(7, 1)))
                CheckBox_LL_12000.Checked = CBool(Val(sAluProfil_Typ(iAuswahl, iPE_Index, 17).Substring(8, 1)))
                CheckBox_LL_15000.Checked = CBool(Val(sAluProfil_Typ(iAuswahl, iPE_Index, 17).Substring(9, 1)))
                CheckBox_LL_18000.Checked = CBool(Val(sAluProfil_Typ(iAuswahl, iPE_Index, 17).Substring(10, 1)))
                CheckBox_LL_User.Checked = CBool(Val(sAluProfil_Typ(iAuswahl, iPE_Index, 17).Substring(11, 1)))
                TextBox_LL_User.Enabled = CheckBox_LL_User.Checked
                TextBox_LL_User.Text = sAluProfil_Typ(iAuswahl, iPE_Index, 18)
                sLL_Choice = sAluProfil_Typ(iAuswahl, iPE_Index, 17)
                TextBox_BasicPrice.Text = sAluProfil_Typ(iAuswahl, iPE_Index, 4)
                iPE_PriceUnitPointerAbsolut = CInt(Val(sAluProfil_Typ(iAuswahl, iPE_Index, 5)))
                Label_KGM_Text.Text = sAluProfil_Typ(iAuswahl, iPE_Index, 6)
                TextBox_KGM.Text = sAluProfil_Typ(iAuswahl, iPE_Index, 6)
                TextBox_HGW.Text = sAluProfil_Typ(iAuswahl, iPE_Index, 7)
                TextBox_LLmin.Text = sAluProfil_Typ(iAuswahl, iPE_Index, 8)
                TextBox_CutAdd.Text = sAluProfil_Typ(iAuswahl, iPE_Index, 9)
                TextBox_EndAdd.Text = sAluProfil_Typ(iAuswahl, iPE_Index, 10)
                TextBox_ClampAdd.Text = sAluProfil_Typ(iAuswahl, iPE_Index, 11)
                TextBox_Bem.Text = sAluProfil_Typ(iAuswahl, iPE_Index, 13)
                Label_Date_Text.Text = sAluProfil_Typ(iAuswahl, iPE_Index, 15)

            ' Same steps as case "2", but reading the sBrassProfil arrays and their own pointers.
            Case "9"
                iPE_Index = (iBrassProfil_GeoPointer(iAuswahl) - 1) * iBrassProfil_MatAnz(iAuswahl) + iBrassProfil_MatPointer(iAuswahl)
                Label_AdvancedInfo.Text = sBrassProfil_Bez(iAuswahl, iLanguage)
                Label_HZ_Text.Text = " " & sBrassProfil_Typ(iAuswahl, iPE_Index, 1)
                TextBox_ArtikelNr.Text = sBrassProfil_Typ(iAuswahl, iPE_Index, 3)
                TextBox_Supplier.Text = sBrassProfil_Typ(iAuswahl, iPE_Index, 2)
                CheckBox_LL_1000.Checked = CBool(Val(sBrassProfil_Typ(iAuswahl, iPE_Index, 17).Substring(0, 1)))
                CheckBox_LL_2000.Checked = CBool(Val(sBrassProfil_Typ(iAuswahl, iPE_Index, 17).Substring(1, 1)))
                CheckBox_LL_3000.Checked = CBool(Val(sBrassProfil_Typ(iAuswahl, iPE_Index, 17).Substring(2, 1)))
                CheckBox_LL_4000.Checked = CBool(Val(sBrassProfil_Typ(iAuswahl, iPE_Index, 17).Substring(3, 1)))
                CheckBox_LL_5000.Checked = CBool(Val(sBrassProfil_Typ(iAuswahl, iPE_Index, 17).Substring(4, 1)))
                CheckBox_LL_6000.Checked = CBool(Val(sBrassProfil_Typ(iAuswahl, iPE_Index, 17).Substring(5, 1)))
                CheckBox_LL_8000.Checked = CBool(Val(sBrassProfil_Typ(iAuswahl, iPE_Index, 17).Substring(6, 1)))
                CheckBox_LL_10000.Checked = CBool(Val(sBrassProfil_Typ(iAuswahl, iPE_Index, 17).Substring(7, 1)))
                CheckBox_LL_12000.Checked = CBool(Val(sBrassProfil_Typ(iAuswahl, iPE_Index, 17).Substring(8, 1)))
                CheckBox_LL_15000.Checked = CBool(Val(sBrassProfil_Typ(iAuswahl, iPE_Index, 17).Substring(9, 1)))
                CheckBox_LL_18000.Checked = CBool(Val(sBrassProfil_Typ(iAuswahl, iPE_Index, 17).Substring(10, 1)))
                CheckBox_LL_User.Checked = CBool(Val(sBrassProfil_Typ(iAuswahl, iPE_Index, 17).Substring(11, 1)))
                TextBox_LL_User.Enabled = CheckBox_LL_User.Checked
                TextBox_LL_User.Text = sBrassProfil_Typ(iAuswahl, iPE_Index, 18)
                sLL_Choice = sBrassProfil_Typ(iAuswahl, iPE_Index, 17)
                TextBox_BasicPrice.Text = sBrassProfil_Typ(iAuswahl, iPE_Index, 4)
                iPE_PriceUnitPointerAbsolut = CInt(Val(sBrassProfil_Typ(iAuswahl, iPE_Index, 5)))
                Label_KGM_Text.Text = sBrassProfil_Typ(iAuswahl, iPE_Index, 6)
                TextBox_KGM.Text = sBrassProfil_Typ(iAuswahl, iPE_Index, 6)
                TextBox_HGW.Text = sBrassProfil_Typ(iAuswahl, iPE_Index, 7)
                TextBox_LLmin.Text = sBrassProfil_Typ(iAuswahl, iPE_Index, 8)
                TextBox_CutAdd.Text = sBrassProfil_Typ(iAuswahl, iPE_Index, 9)
                TextBox_EndAdd.Text = sBrassProfil_Typ(iAuswahl, iPE_Index, 10)
                TextBox_ClampAdd.Text = sBrassProfil_Typ(iAuswahl, iPE_Index, 11)
                TextBox_Bem.Text = sBrassProfil_Typ(iAuswahl, iPE_Index, 13)
                Label_Date_Text.Text = sBrassProfil_Typ(iAuswahl, iPE_Index, 15)

            ' The data-wizard record is a single row of sDW_Typ chosen by iDW_HZ_Index, so no
            ' iPE_Index is computed here. The KGM text box replaces the label so the value can be
            ' edited. It keeps the same column layout, including the 12-character rule for column
            ' 17.
            Case "99"
                Label_KGM_Text.Visible = False
                TextBox_KGM.Visible = True
                Label_AdvancedInfo.Text = sDW_Bez
                Label_HZ_Text.Text = " " & sDW_Typ(iDW_HZ_Index, 1)
                TextBox_ArtikelNr.Text = sDW_Typ(iDW_HZ_Index, 3)
                TextBox_Supplier.Text = sDW_Typ(iDW_HZ_Index, 2)
                CheckBox_LL_1000.Checked = CBool(Val(sDW_Typ(iDW_HZ_Index, 17).Substring(0, 1)))
                CheckBox_LL_2000.Checked = CBool(Val(sDW_Typ(iDW_HZ_Index, 17).Substring(1, 1)))
                CheckBox_LL_3000.Checked = CBool(Val(sDW_Typ(iDW_HZ_Index, 17).Substring(2, 1)))
                CheckBox_LL_4000.Checked = CBool(Val(sDW_Typ(iDW_HZ_Index, 17).Substring(3, 1)))
                CheckBox_LL_5000.Checked = CBool(Val(sDW_Typ(iDW_HZ_Index, 17).Substring(4, 1)))
                CheckBox_LL_6000.Checked = CBool(Val(sDW_Typ(iDW_HZ_Index, 17).Substring(5, 1)))
                CheckBox_LL_8000.Checked = CBool(Val(sDW_Typ(iDW_HZ_Index, 17).Substring(6, 1)))
                CheckBox_LL_10000.Checked = CBool(Val(sDW_Typ(iDW_HZ_Index, 17).Substring(7, 1)))
                CheckBox_LL_12000.Checked = CBool(Val(sDW_Typ(iDW_HZ_Index, 17).Substring(8, 1)))
                CheckBox_LL_15000.Checked = CBool(Val(sDW_Typ(iDW_HZ_Index, 17).Substring(9, 1)))
                CheckBox_LL_18000.Checked = CBool(Val(sDW_Typ(iDW_HZ_Index, 17).Substring(10, 1)))
                CheckBox_LL_User.Checked = CBool(Val(sDW_Typ(iDW_HZ_Index, 17).Substring(11, 1)))
                TextBox_LL_User.Enabled = CheckBox_LL_User.Checked
                TextBox_LL_User.Text = sDW_Typ(iDW_HZ_Index, 18)
                sLL_Choice = sDW_Typ(iDW_HZ_Index, 17)
                TextBox_BasicPrice.Text = sDW_Typ(iDW_HZ_Index, 4)
                iPE_PriceUnitPointerAbsolut = CInt(Val(sDW_Typ(iDW_HZ_Index, 5)))
                Label_KGM_Text.Text = sDW_Typ(iDW_HZ_Index, 6)
                TextBox_KGM.Text = sDW_Typ(iDW_HZ_Index, 6)
                TextBox_HGW.Text = sDW_Typ(iDW_HZ_Index, 7)
                TextBox_LLmin.Text = sDW_Typ(iDW_HZ_Index, 8)
                TextBox_CutAdd.Text = sDW_Typ(iDW_HZ_Index, 9)
                TextBox_EndAdd.Text = sDW_Typ(iDW_HZ_Index, 10)
                TextBox_ClampAdd.Text = sDW_Typ(iDW_HZ_Index, 11)
                TextBox_Bem.Text = sDW_Typ(iDW_HZ_Index, 13)
                Label_Date_Text.Text = sDW_Typ(iDW_HZ_Index, 15)

        End Select

        ' The combos are filled only after the record has been copied, so
        ' iPE_PriceUnitPointerAbsolut and sLL_Choice already hold the record's values when these
        ' routines run.
        Fill_Combo_Unit_BasicPrice()
        ' Together, these two checks make the currency pointer at least 1 before the currency
        ' combo is filled. For a numeric variable, comparing with Nothing tests for zero; a value
        ' of -3 also becomes 1.
        If iCurrencyPointer = Nothing Then iCurrencyPointer = 1
        If iCurrencyPointer < 1 Then iCurrencyPointer = 1
        Fill_Combo_CurrencyBaseUnit()
        Fill_Combo_Equate_LL()

        Dim clsM As New TabStopSorter(Me, Nothing)
        ' Each global indicator icon is shown only when its matching global default flag is set.
        ' The text boxes still show the record's own add-on values.
        PictureBox_CutAdd_global.Visible = bUse_CutAdd_General
        PictureBox_EndAdd_global.Visible = bUse_EndAdd_Default
        PictureBox_ClampAdd_global.Visible = bUse_ClampAdd_Default
        ' The info grid is filled last among the data steps, after the record and all combos are
        ' in place.
        Fill_DGV_Info()
        TextBox_ArtikelNr.Focus()

        ' In shareware mode Apply is disabled and the notice label is shown, so no edit can be
        ' applied. The full version enables Apply and hides the label.
        If bShareware = True Then
            Button_Apply.Enabled = False
            Label_SW.Visible = True
        Else
            Button_Apply.Enabled = True
            Label_SW.Visible = False
        End If


        ' Lowered only after every control has been filled. Any handler that the assignments above
        ' trigger therefore still sees it as True.
        bProfileditor_Pro_Start = False

    End Sub

End Class

Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

#Region "Form - Helpers"

    ''' <summary>
    ''' Captions of the dialog. The head text follows iPartEditMode (1 add, 2 copy, 3 edit, 0/4
    ''' profile data).
    ''' </summary>
    Private Sub Language_Set()
        Me.Text = sLX_General(1)
        ' Every mode other than 1, 2 and 3 falls to Case Else, so an unexpected value still gets
        ' the profile-data heading rather than an empty label.
        Select Case iPartEditMode
            Case 1
                Label_Head.Text = sLX_PartEdit(1)
            Case 2
                Label_Head.Text = sLX_PartEdit(2)
            Case 3
                Label_Head.Text = sLX_PartEdit(3)
            Case Else
                Label_Head.Text = sLX_PartEdit(4)
        End Select
        Label_Pos.Text = sLX_PartEdit(5)
        Label_Stck.Text = sLX_PartEdit(6)
        Label_ZNr.Text = sLX_PartEdit(7)
        Label_Descr.Text = sLX_PartEdit(9)
        Label_HZ.Text = sLX_PartEdit(8)
        Button_StandardProperties.Text = sLX_PartEdit(61)
        Label_Length.Text = sLX_PartEdit(12)
        RadioButtonTol1.Text = sLX_PartEdit(86)
        RadioButtonTol2.Text = sLX_PartEdit(87)
        RadioButtonTol3.Text = sLX_PartEdit(88)
        Label_Tol_Class.Text = sLX_PartEdit(89)
        Label_Bem.Text = sLX_PartEdit(13)
        Label_GehrungHead.Text = sLX_PartEdit(14)
        Label_Alpha.Text = sLX_PartEdit(15)
        Label_Beta.Text = sLX_PartEdit(16)
        Label_CuttingLoss_Alpha.Text = sLX_PartEdit(17)
        Label_CuttingLoss_Beta.Text = sLX_PartEdit(19)
        Label_EMasse.Text = sLX_PartEdit(21)
        Label_EPreis.Text = sLX_PartEdit(26)
        Label_Ao.Text = sLX_PartEdit(59)
        Label_V.Text = sLX_PartEdit(60)
        Label_Auswahl.Text = sLX_PartEdit(29)
        Label_Mat.Text = sLX_PartEdit(32)
        Label_TB_MaterialGroup.Text = sLX_PartEdit(58)
        Button_Steel.Text = sLX_PartEdit(67)
        Button_Stainless.Text = sLX_PartEdit(68)
        Button_Alu.Text = sLX_PartEdit(69)
        Button_Brass.Text = sLX_PartEdit(70)
        Button_User.Text = sLX_PartEdit(71)
        Label_TB_Filter.Text = sLX_PartEdit(35)
        Button_ShowFavsOnly.Text = sLX_PartEdit(36)
        Button_ShowDisabledData.Text = sLX_PartEdit(37)
        Label_TB_View.Text = sLX_PartEdit(38)
        Button_ShowTechnicalValues.Text = sLX_PartEdit(39)
        Button_ShowProperties.Text = sLX_PartEdit(40)
        Label_TB_Editor.Text = sLX_PartEdit(41)
        Button_ShortDesignation.Text = sLX_PartEdit(55)
        Button_Editor.Text = sLX_PartEdit(56)
        Button_SFP_Editor.Text = sLX_PartEdit(57)
        Button_Apply.Text = sLX_General(12)
        Button_Cancel.Text = sLX_General(11)
        Button_Exit.Text = sLX_General(38)
        Button_Copy.Text = sLX_General(57)
        Button_Print.Text = sLX_General(59)
    End Sub

    ''' <summary>
    ''' Same list as the tolerance class combo of the import forms: sLX_TolCalc(10) to (13).
    ''' </summary>
    Private Sub Fill_Combo_TolClass()
        ' The list is cleared before filling, so repeated calls never duplicate entries. The four
        ' items sit at indices 0 to 3, which Create_TolString turns into classes 1 to 4 by adding
        ' 1 to SelectedIndex.
        With ComboBox_TolClass : .Items.Clear()
            For i = 0 To 3
                .Items.Add(sLX_TolCalc(10 + i))
            Next
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Tooltips of the profile radio buttons of all five groups (Language_RB_Set works on the group
    ''' in sHAuswahl, so it runs once per group and sHAuswahl is restored afterwards).
    ''' </summary>
    Private Sub RB_Setup()
        Dim sHAuswahl_Tmp As String = sHAuswahl
        ' These are the five group codes that PanelManager, Fill_DGV_Properties and the mass and
        ' price code recognise.
        For Each sGroup As String In New String() {"2", "4", "7", "8", "9"}
            sHAuswahl = sGroup
            Language_RB_Set()
        Next
        ' Restoring the saved value keeps the caller's group, so the tooltip loop does not change
        ' which profile table later code reads.
        sHAuswahl = sHAuswahl_Tmp
    End Sub

    ''' <summary>
    ''' Selects the standard bar (project or default settings): group "-1", no profile.
    ''' </summary>
    Private Sub StandardBar_Reset()
        ' "-1" matches none of the five group codes, so PanelManager shows no profile panel. With
        ' iAuswahl at 0, Fill_DGV_Properties also exits before reading any material row.
        sHAuswahl = "-1"
        iAuswahl = 0
        Label_HZ_Text.Text = " " & sStdBar_Descr
        Label_HZ_Text_Original.Text = " " & sStdBar_Descr
    End Sub

    ''' <summary>
    ''' Shows the class panel or the manual panel for the checked tolerance option (as in the
    ''' import forms) and rebuilds the tolerance text.
    ''' </summary>
    Private Sub Tol_Manager()
        ' The three tests are independent. If no option is checked, both panels keep whatever
        ' visibility they had before.
        If RadioButtonTol1.Checked = True Then : Panel_Tol_Class.Visible = False : Panel_Tol_manuell.Visible = False
        End If
        If RadioButtonTol2.Checked = True Then : Panel_Tol_Class.Visible = True : Panel_Tol_manuell.Visible = False
        End If
        If RadioButtonTol3.Checked = True Then : Panel_Tol_Class.Visible = False : Panel_Tol_manuell.Visible = True
        End If
        ' The tolerance text is rebuilt on every call, even when the checked option has not
        ' changed.
        Create_TolString()
    End Sub

    ''' <summary>
    ''' Builds upper (column 12) and lower (column 13) tolerance and the tolerance text (column 14)
    ''' from the tolerance option, as Create_TolString_AS_Import does for an imported length.
    ''' </summary>
    Private Sub Create_TolString()
        ' These defaults mean no tolerance. They remain when option 1 or no option is checked, or
        ' when class mode finds no table value.
        sPE_Tol_String_12_OT = "0"
        sPE_Tol_String_13_UT = "0"
        sPE_Tol_String_Tmp = "-"

        If RadioButtonTol2.Checked = True Then
            ' The length is read in the same unit as TextBox_Length. The comma is swapped for a
            ' period because Val only accepts a period as the decimal mark.
            Dim dLength As Decimal = Val(Replace(TextBox_Length.Text, ",", "."))
            Dim iClass As Integer = ComboBox_TolClass.SelectedIndex + 1
            ' With no item selected, SelectedIndex is -1 and gives class 0, which is raised to
            ' class 1.
            If iClass < 1 Then iClass = 1
            ' Only indices 1 to 4 are filled, one label for each class in Fill_Combo_TolClass.
            Dim sFStep(5) As String
            sFStep(1) = "(f)"
            sFStep(2) = "(m)"
            sFStep(3) = "(c)"
            sFStep(4) = "(v)"
            ' Each later test overwrites the earlier one, so the last true threshold wins. For
            ' example, 250 passes the tests for more than 120 but not more than 400, which gives
            ' range 5. Lengths under 0.5 and lengths over 8000 both end at range 0.
            Dim iLengthRange As Integer = 0
            If dLength >= 0.5 Then iLengthRange = 1
            If dLength > 3 Then iLengthRange = 2
            If dLength > 6 Then iLengthRange = 3
            If dLength > 30 Then iLengthRange = 4
            If dLength > 120 Then iLengthRange = 5
            If dLength > 400 Then iLengthRange = 6
            If dLength > 1000 Then iLengthRange = 7
            If dLength > 2000 Then iLengthRange = 8
            If dLength > 4000 Then iLengthRange = 9
            If dLength > 8000 Then iLengthRange = 0
            ' The table is indexed by class and length range. A zero entry shows "n/a" with the
            ' class label and leaves both limits at "0". For example, class 2 and range 5 holding
            ' 0.3 give OT "0.3", UT "-0.3" and the text "[± 0.3  (m)]".
            dPE_TolC_Length_Tol = dLTol_LengthField(iClass, iLengthRange)
            If dPE_TolC_Length_Tol = 0 Then
                sPE_Tol_String_Tmp = "[± n/a  " & sFStep(iClass) & "]"
            Else
                ' ToString follows the current culture, so a decimal comma is replaced to keep a
                ' period in the stored limits.
                sPE_Tol_String_12_OT = Replace(dPE_TolC_Length_Tol.ToString, ",", ".")
                sPE_Tol_String_13_UT = "-" & Replace(dPE_TolC_Length_Tol.ToString, ",", ".")
                sPE_Tol_String_Tmp = "[± " & Replace(dPE_TolC_Length_Tol.ToString, ",", ".") & "  " & sFStep(iClass) & "]"
            End If
        End If

        If RadioButtonTol3.Checked = True Then
            ' In this code, modes 1 and 2 mean the first box is signed plus or minus. Any other
            ' mode is treated as a symmetric ± tolerance.
            Select Case iLTol1_Mode
                Case 1, 2
                    If iLTol1_Mode = 1 Then
                        sPE_Tol_String_12_OT = Trim(TextBox_LTol1.Text)
                        sPE_Tol_String_Tmp = "+ " & Trim(TextBox_LTol1.Text) & " / "
                    Else
                        sPE_Tol_String_12_OT = "-" & Trim(TextBox_LTol1.Text)
                        sPE_Tol_String_Tmp = "- " & Trim(TextBox_LTol1.Text) & " / "
                    End If
                    ' A zero, negative or non-numeric first value overrides the strings set just
                    ' above with "0".
                    If Val(Replace(TextBox_LTol1.Text, ",", ".")) <= 0 Then
                        sPE_Tol_String_12_OT = "0"
                        sPE_Tol_String_Tmp = "0 / "
                    End If
                    ' The second value follows its own mode. For example, mode 1 "0.2" with mode 2
                    ' "0.1" gives OT "0.2", UT "-0.1" and the text "+ 0.2 / - 0.1".
                    If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
                        If iLTol2_Mode = 1 Then
                            sPE_Tol_String_13_UT = Trim(TextBox_LTol2.Text)
                            sPE_Tol_String_Tmp = sPE_Tol_String_Tmp & "+ " & Trim(TextBox_LTol2.Text)
                        Else
                            sPE_Tol_String_13_UT = "-" & Trim(TextBox_LTol2.Text)
                            sPE_Tol_String_Tmp = sPE_Tol_String_Tmp & "- " & Trim(TextBox_LTol2.Text)
                        End If
                    Else
                        sPE_Tol_String_13_UT = "0"
                        sPE_Tol_String_Tmp = sPE_Tol_String_Tmp & "0"
                    End If
                Case Else
                    ' Plus/minus: the second box mirrors the first.
                    TextBox_LTol2.Text = TextBox_LTol1.Text
                    sPE_Tol_String_12_OT = Trim(TextBox_LTol1.Text)
                    sPE_Tol_String_13_UT = "-" & Trim(TextBox_LTol2.Text)
                    sPE_Tol_String_Tmp = "± " & Trim(TextBox_LTol1.Text)
            End Select
        End If

        ' The stored limits keep periods, while the displayed text uses commas, so "[± 0.3  (m)]"
        ' shows as "[± 0,3  (m)]".
        Label_Length_Tol.Text = " " & Replace(sPE_Tol_String_Tmp, ".", ",")
    End Sub

    ''' <summary>
    ''' Shows the panels of the current view (Show_PartViewMode sizes the form and restores the
    ''' profile), the profile panel of the group in sHAuswahl and highlights its material button.
    ''' </summary>
    Private Sub PanelManager()
        ' Every panel is hidden and every button is reset first, so at most one group is
        ' highlighted afterwards.
        Panel_Stahl.Visible = False
        Panel_VA.Visible = False
        Panel_Alu.Visible = False
        Panel_Brass.Visible = False
        Panel_Custom.Visible = False

        Button_Steel.BackColor = Button_BG_Color
        Button_Stainless.BackColor = Button_BG_Color
        Button_Alu.BackColor = Button_BG_Color
        Button_Brass.BackColor = Button_BG_Color
        Button_User.BackColor = Button_BG_Color

        ' In any other view mode all profile panels stay hidden. A group code outside the five,
        ' such as "-1", also leaves them hidden and keeps the previous Label_AdvancedHead text.
        If iPartEditViewMode = 1 Then
            Select Case sHAuswahl
                Case "2"
                    Panel_Stahl.Visible = True
                    Button_Steel.BackColor = Button_BG_Checked_Color
                    Label_AdvancedHead.Text = sLX_PartEdit(18) & sLX_PartEdit(47)
                Case "7"
                    Panel_VA.Visible = True
                    Button_Stainless.BackColor = Button_BG_Checked_Color
                    Label_AdvancedHead.Text = sLX_PartEdit(18) & sLX_PartEdit(48)
                Case "8"
                    Panel_Alu.Visible = True
                    Button_Alu.BackColor = Button_BG_Checked_Color
                    Label_AdvancedHead.Text = sLX_PartEdit(18) & sLX_PartEdit(49)
                Case "9"
                    Panel_Brass.Visible = True
                    Button_Brass.BackColor = Button_BG_Checked_Color
                    Label_AdvancedHead.Text = sLX_PartEdit(18) & sLX_PartEdit(50)
                Case "4"
                    Panel_Custom.Visible = True
                    Button_User.BackColor = Button_BG_Checked_Color
                    Label_AdvancedHead.Text = sLX_PartEdit(18) & sLX_PartEdit(51)
            End Select
            Language_RB_Set()
        End If

        TableView_Manager()
        Show_PartViewMode()
    End Sub

    ''' <summary>
    ''' Favourite and disabled filter buttons and markers of the current profile list.
    ''' </summary>
    Private Sub Filter_Manager()
        ' Each button stays enabled while its filter is active. This lets the user switch the
        ' filter off even when the list no longer contains favourites or disabled rows.
        Button_ShowFavsOnly.Enabled = bContainsFavs Or bShowFavsOnly
        Button_ShowFavsOnly.BackColor = IIf(bShowFavsOnly, Button_BG_Checked_Color, Button_BG_Color)
        Button_ShowDisabledData.Enabled = bContainsDisabledData Or bShowDisabledData
        Button_ShowDisabledData.BackColor = IIf(bShowDisabledData, Button_BG_Checked_Color, Button_BG_Color)

        ' Only 1 and 5 show a marker, and any other value hides both. bActiveData_Disabled is kept
        ' in step with the disabled marker.
        picFav.Visible = (iActiveData_Fav = 1)
        picDisabled.Visible = (iActiveData_Fav = 5)
        bActiveData_Disabled = (iActiveData_Fav = 5)
    End Sub

    ' Table shown under the profile choice: 0 technical values, 1 material properties.
    Private iPE_TableView As Integer = 0

    ''' <summary>
    ''' iPE_TableView 0 shows the technical values (results grid), 1 the material properties.
    ''' </summary>
    Private Sub TableView_Manager()
        ' Outside view mode 1 both grids are hidden, whatever iPE_TableView holds.
        Dim bExpert As Boolean = (iPartEditViewMode = 1)
        DataGridView_Results.Visible = bExpert And iPE_TableView <> 1
        DataGridView_Properties.Visible = bExpert And iPE_TableView = 1
        ' Any value other than 1 counts as technical values, so exactly one of the two buttons is
        ' always highlighted.
        Button_ShowTechnicalValues.BackColor = IIf(iPE_TableView <> 1, Button_BG_Checked_Color, Button_BG_Color)
        Button_ShowProperties.BackColor = IIf(iPE_TableView = 1, Button_BG_Checked_Color, Button_BG_Color)
    End Sub

    ''' <summary>
    ''' Currencies for the unit price (sCurrencyField rows 1 to iCurrencyCount).
    ''' </summary>
    Private Sub Fill_Combo_Unit_EPrice()
        ' bPartEdit_Start stays True while the list is rebuilt and SelectedIndex is set, which can
        ' raise SelectedIndexChanged. The flag is cleared again at the end.
        bPartEdit_Start = True
        With ComboBox_Unit_EPrice
            .Items.Clear()
            For i = 1 To iCurrencyCount
                ' Each item shows column 1 and column 3 of the currency row, joined by " - ".
                .Items.Add(sCurrencyField(i, 1) & " - " & sCurrencyField(i, 3))
            Next
            ' The pointer is 1-based and the combo index is 0-based, so pointer 3 selects item 2.
            ' A pointer out of range leaves the freshly cleared list with no selection.
            If iCurrencyPointer >= 1 And iCurrencyPointer <= .Items.Count Then .SelectedIndex = iCurrencyPointer - 1
            .Refresh()
        End With
        ULabel_EPreis.Text = sCurrencyField(iCurrencyPointer, 1)
        bPartEdit_Start = False
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the currency list, with bPartEdit_Start set around the refill,
    ''' using the area units in sUnit_Area rows 1 to iUnit_Area_Count and the 1-based
    ''' iUnit_Area_Pointer.
    ''' </summary>
    Private Sub Fill_Combo_Unit_Ao()
        bPartEdit_Start = True
        With ComboBox_Unit_Ao
            .Items.Clear()
            For i = 1 To iUnit_Area_Count
                .Items.Add(sUnit_Area(i, 1) & " - " & sUnit_Area(i, 3))
            Next
            If iUnit_Area_Pointer >= 1 And iUnit_Area_Pointer <= .Items.Count Then .SelectedIndex = iUnit_Area_Pointer - 1
            .Refresh()
        End With
        ULabel_Ao.Text = sUnit_Area(iUnit_Area_Pointer, 1)
        bPartEdit_Start = False
    End Sub

    ''' <summary>
    ''' Follows the same pattern again for the volume units in sUnit_Volume rows 1 to
    ''' iUnit_Volume_Count.
    ''' </summary>
    Private Sub Fill_Combo_Unit_V()
        bPartEdit_Start = True
        With ComboBox_Unit_V
            .Items.Clear()
            For i = 1 To iUnit_Volume_Count
                .Items.Add(sUnit_Volume(i, 1) & " - " & sUnit_Volume(i, 3))
            Next
            If iUnit_Volume_Pointer >= 1 And iUnit_Volume_Pointer <= .Items.Count Then .SelectedIndex = iUnit_Volume_Pointer - 1
            .Refresh()
        End With
        ULabel_V.Text = sUnit_Volume(iUnit_Volume_Pointer, 1)
        bPartEdit_Start = False
    End Sub

    ''' <summary>
    ''' Outer surface (surface per metre x length) and volume (cross section x length) of the part
    ''' in the selected units (sUnit_Area/sUnit_Volume column 2 = units per m² / m³).
    ''' </summary>
    Private Sub Show_Ao_V()
        ' The length text is taken in millimetres and turned into metres, so "1200" becomes 1.2.
        dPE_Length_m = Val(Replace(TextBox_Length.Text, ",", ".")) / 1000D
        ' For example, 0.2 m² of surface per metre at 1.2 m gives 0.24 m².
        dPE_Result_Ao_m2 = dPE_Actual_Am_m2_m * dPE_Length_m
        dPE_Result_V_m3 = dPE_Actual_Aq_m2 * dPE_Length_m
        ' The unit factor scales the m² result, so 0.24 m² with a factor of 100 shows "24.000".
        Label_EAo.Text = (dPE_Result_Ao_m2 * CDec(Val(sUnit_Area(iUnit_Area_Pointer, 2)))).ToString("f3")
        ' Volumes are shown with six decimals, so small cross sections do not round to zero.
        Label_EV.Text = (dPE_Result_V_m3 * CDec(Val(sUnit_Volume(iUnit_Volume_Pointer, 2)))).ToString("f6")
    End Sub

    ''' <summary>
    ''' Material properties of the selected material variant: the profile material row holds the
    ''' material record shifted by one column, so material column k (caption sLX_MatEdit(k), k = 7
    ''' to 26) is profile material column k + 1. Empty and "-" values are left out.
    ''' </summary>
    Private Sub Fill_DGV_Properties()
        With DataGridView_Properties
            ' Setting ColumnCount to 0 drops the old columns and rows. The headers are rebuilt
            ' before either early exit, so a cleared grid still shows its captions.
            .RowCount = 1
            .ColumnCount = 0
            .RowTemplate.Height = 20
            .Columns.Add("C0", sLX_PartEdit(22))
            .Columns("C0").MinimumWidth = 302
            .Columns.Add("C1", sLX_PartEdit(23))
            .Columns("C1").MinimumWidth = 80
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Add("C2", sLX_PartEdit(24))
            .Columns("C2").MinimumWidth = 70
            ' The clear-only flag leaves just the empty, captioned grid.
            If bDGV_Properties_ClearOnly = True Then Exit Sub
            ' No profile is selected, for example after StandardBar_Reset, so there is no material
            ' row to read.
            If iAuswahl < 1 Then Exit Sub

            Dim sValue As String
            ' This gives up to 20 property rows, read from profile material columns 8 to 27.
            For k As Integer = 7 To 26
                sValue = ""
                ' A group code outside the five leaves sValue empty, so no row is added for any k.
                Select Case sHAuswahl
                    Case "2"
                        sValue = sSProfil_Mat(iAuswahl, iSProfil_MatPointer(iAuswahl), k + 1)
                    Case "4"
                        sValue = sCProfil_Mat(iAuswahl, iCProfil_MatPointer(iAuswahl), k + 1)
                    Case "7"
                        sValue = sVAProfil_Mat(iAuswahl, iVAProfil_MatPointer(iAuswahl), k + 1)
                    Case "8"
                        sValue = sAluProfil_Mat(iAuswahl, iAluProfil_MatPointer(iAuswahl), k + 1)
                    Case "9"
                        sValue = sBrassProfil_Mat(iAuswahl, iBrassProfil_MatPointer(iAuswahl), k + 1)
                End Select
                ' Placeholder values are skipped, and the third cell is filled with a blank.
                If sValue <> "" And sValue <> "-" Then .Rows.Add(sLX_MatEdit(k), sValue, " ")
            Next
        End With
    End Sub

#End Region

End Class

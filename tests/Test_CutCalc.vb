'The cut calculation and the per-bar view of its result.
Module Test_CutCalc

    'Writes part i of the parts list (position i as "01", "02", ...) as the part editor's Apply does
    '(standard bar: column 5 = "-1").
    Friend Sub Part_Set(ByVal i As Integer, ByVal iQty As Integer, ByVal sGeo As String, ByVal sLength As String)
        For c As Integer = 0 To 32
            sSYSALIO_PartsList(i, c) = "-"
        Next
        sSYSALIO_PartsList(i, 0) = i.ToString
        sSYSALIO_PartsList(i, 1) = i.ToString("00")
        sSYSALIO_PartsList(i, 2) = iQty.ToString
        sSYSALIO_PartsList(i, 5) = "-1"
        sSYSALIO_PartsList(i, 6) = "0"
        sSYSALIO_PartsList(i, 7) = "0"
        sSYSALIO_PartsList(i, 8) = sGeo
        sSYSALIO_PartsList(i, 9) = "1"
        sSYSALIO_PartsList(i, 10) = "Bar " & sGeo
        sSYSALIO_PartsList(i, 11) = sLength
        sSYSALIO_PartsList(i, 12) = "0"
        sSYSALIO_PartsList(i, 15) = "000"
        sSYSALIO_PartsList(i, 16) = "000"
        sSYSALIO_PartsList(i, 17) = "0"
        sSYSALIO_PartsList(i, 18) = "0"
    End Sub

    'The calculation's input, also printed by Test_Print: the unregistered program, the standard bar
    '(6000 stock bars, end allowance 10, cut allowance 4) and five parts over two profile groups.
    Friend Sub CutCalc_Input(ByVal iMode As Integer)
        sKdNr = "-"   'the unregistered program's placeholder (pcoreg.ini without a key)
        bCutCalc_ShowSettingsSFP = False
        iCutCalcMode = iMode
        sLL_Radio = "000001000000"
        sLL_Check = "000001001000"
        For c As Integer = 0 To 18 : sStBar_Profil_Typ(c) = "0" : Next
        sStBar_Profil_Typ(1) = "Standard bar"
        sStBar_Profil_Typ(6) = "1.5"
        sStBar_Profil_Typ(8) = "500"
        sStBar_Profil_Typ(9) = "4"
        sStBar_Profil_Typ(10) = "10"
        sStBar_Profil_Typ(18) = "6000"
        Part_Set(1, 4, "1", "2900")
        Part_Set(2, 1, "1", "1500")
        Part_Set(3, 2, "1", "700")
        Part_Set(4, 3, "2", "2000")
        Part_Set(5, 2, "2", "1200")
        iPartsList_Count = 5
    End Sub

    Private Function Num(ByVal s As String) As Double
        Return Val(Replace(s, ",", "."))
    End Function

    'Five parts over two profile groups on 6000 stock bars (end allowance 10, cut allowance 4), calculated
    'through Button_Calc as the program does, by CutCalc (mode 1) and CutCalcPro (mode 4); then every bar
    'of both groups is shown in the sum view.
    Public Sub Test_CutCalc_Bars()
        For Each iMode As Integer In {1, 4}
            CutCalc_Bars(iMode)
        Next
    End Sub

    Private Sub CutCalc_Bars(ByVal iMode As Integer)
        Fresh_Folders("cutcalc")
        CutCalc_Input(iMode)
        Grid_ColWidths(60, iCutList_ColWidth, iOffCutList_ColWidth, iOrderList_ColWidth)
        iPartsList_CutsTotal = 12
        bCutListBar_Sum = True
        iCutListViewMode = 4

        Dim f As frm_sysalio_main = sysalio.My.MyProject.Forms.frm_sysalio_main
        f.TextBox_Stck_PL.Text = "1"
        'calculated twice: the second run rebuilds grids that already hold image columns
        For iRun As Integer = 1 To 2
            Run(f, "Button_Calc_Click")
        Next

        'every part cut once per piece, none over length
        Check(iCutList_Count = 12, "12 cuts, got " & iCutList_Count)
        For i As Integer = 1 To 5
            Dim iCuts As Integer = 0
            For n As Integer = 1 To iCutList_Count
                If sSYSALIO_CutList(n, 2).StartsWith(sSYSALIO_PartsList(i, 1) & " (") Then iCuts += 1
            Next
            Check(iCuts = Val(sSYSALIO_PartsList(i, 2)), "part " & i & " cut " & iCuts & " times")
        Next
        Check(f.ComboBox_HZ.Items.Count = 2, "two profile groups")

        'walk every scheme of both groups with the move buttons
        Dim iBars, iCutsShown, iOffcuts As Integer
        For h As Integer = 0 To 1
            f.ComboBox_HZ.SelectedIndex = h
            Check(iCLB_Sum_StangenAnz = 2, "group " & h & ": two cut schemes, got " & iCLB_Sum_StangenAnz)
            Check(f.ComboBox_Bar.Items.Count = iCLB_Sum_StangenAnz, "bar combo lists the schemes")
            Check(Not f.Button_Bar_MoveBack.Enabled, "no way back from the first scheme")
            For k As Integer = 1 To iCLB_Sum_StangenAnz
                If k > 1 Then
                    Dim oldPicture As Image = f.PictureBox_Bar.Image
                    Run(f, "Button_Bar_MoveNext_Click")
                    Check(iCLB_Sum_Bar_Pointer = k, "MoveNext reaches scheme " & k)
                    Check(f.PictureBox_Bar.Image IsNot oldPicture, "MoveNext draws a new bar picture")
                End If
                Dim b As Integer = iCutListBar_Bar_Pointer
                Check(b = iCLB_SumShowMap(k), "pointer follows the scheme map")
                Check(f.Label_Cuttings_Text.Text = iCutPosAnzahl(b).ToString And iCutListBar_Count = iCutPosAnzahl(b), "cuts of bar " & b)
                Dim dOffcut As Double = Num(f.Label_Offcut_Text.Text)
                Check(dOffcut >= 0, "bar " & f.Label_ActualBar_Text.Text & " within its stock length (offcut " & dOffcut & ")")
                iBars += iSchnittschemaAnz(b)
                iCutsShown += iSchnittschemaAnz(b) * iCutPosAnzahl(b)
                If dOffcut >= 500 Then iOffcuts += iSchnittschemaAnz(b)
            Next
            Check(Not f.Button_Bar_MoveNext.Enabled, "no way on from the last scheme")
        Next
        'group 1: 2 x (2900, 2900) and (1500, 700, 700); group 2: (2000, 2000, 1200) and (2000, 1200)
        Check(iBars = 5, "five bars, got " & iBars)
        Check(iCutsShown = iCutList_Count, "every cut on a bar")
        Check(iOffcuts = iOffCutList_Count And iOffCutList_Count = 3, "offcuts " & iOffcuts & " / " & iOffCutList_Count)
        f.ComboBox_HZ.SelectedIndex = 0
        Check(f.Label_Schemes_Text.Text = "2 x" And sCLB_dyn_PL_Pos(1, 1) = "01 (1), 01 (3)", "scheme of two bars lists both parts: " & sCLB_dyn_PL_Pos(1, 1))
    End Sub

    'The per-bar view of a bar whose cuts come after another bar's in the cut list: its over-length cut
    '("XXXXX") is marked in the bar's own row.
    Public Sub Test_CutCalc_Bar_Markup()
        Fresh_Folders("cutcalc_markup")
        Start_Init()
        CutCalc_Input(1)
        iCutList_Count = 3
        ReDim sSYSALIO_CutList(iCutList_Count, 24)
        For n As Integer = 1 To iCutList_Count
            For c As Integer = 0 To 24 : sSYSALIO_CutList(n, c) = "0" : Next
            sSYSALIO_CutList(n, 0) = n.ToString : sSYSALIO_CutList(n, 1) = "# 1 - 0001" : sSYSALIO_CutList(n, 5) = "-1" : sSYSALIO_CutList(n, 11) = "1000"
        Next
        sSYSALIO_CutList(3, 1) = "XXXXX"
        sSYSALIO_CutListBars(1) = "XXXXX" : iCutListBar_Bar_Pointer = 1
        bCutListBar_NoBar = False : bCutListBar_Sum = False : bCutList_ShowSum = False
        Dim f As frm_sysalio_main = sysalio.My.MyProject.Forms.frm_sysalio_main
        f.Fill_DGV_CutListBar()
        Check(f.DataGridView_CutListBar.Item("C11", 0).Style.BackColor = Color.FromArgb(249, 164, 168), "the bar's one row is marked")
    End Sub

    'Two sets of the parts list: the cut list's sum row holds both sets, as its rows add up.
    Public Sub Test_CutCalc_SumRow_Sets()
        Fresh_Folders("cutcalc_sum")
        Start_Init()
        CutCalc_Input(1)
        sStBar_Profil_Typ(4) = "2" : sStBar_Profil_Typ(5) = "3"
        bCutList_ShowSum = True : bCutList_ColVisible(19) = True : bCutList_ColVisible(20) = True
        Dim f As frm_sysalio_main = sysalio.My.MyProject.Forms.frm_sysalio_main
        f.Fill_DGV_PartsList()
        f.TextBox_Stck_PL.Text = "2"
        Run(f, "Button_Calc_Click")
        Dim dMass, dPrice As Double
        For r As Integer = 0 To iCutList_Count - 1
            dMass = dMass + Num(CStr(f.DataGridView_CutList.Item("C19", r).Value))
            dPrice = dPrice + Num(CStr(f.DataGridView_CutList.Item("C20", r).Value))
        Next
        Dim dSumMass As Double = Num(CStr(f.DataGridView_CutList.Item("C19", iCutList_Count).Value))
        Dim dSumPrice As Double = Num(CStr(f.DataGridView_CutList.Item("C20", iCutList_Count).Value))
        Check(iCutList_Count = 24 And dMass > 0 And dPrice > 0, "24 cuts with mass and price")
        Check(Math.Abs(dSumMass - dMass) < 0.01 And Math.Abs(dSumPrice - dPrice) < 0.01, "sum row " & dSumMass & " / " & dSumPrice & ", rows add up to " & dMass & " / " & dPrice)
    End Sub

    'A click on a heading of the offcut list sorts it; the list's next fill still ends with its sum row.
    Public Sub Test_CutCalc_OffcutSum_AfterSort()
        Fresh_Folders("cutcalc_offsum")
        Start_Init()
        CutCalc_Input(1)
        bOffCutList_ShowSum = True
        Dim f As frm_sysalio_main = sysalio.My.MyProject.Forms.frm_sysalio_main
        f.Fill_DGV_PartsList()
        f.TextBox_Stck_PL.Text = "1"
        Run(f, "Button_Calc_Click")
        Run(f, "DataGridView_OffcutList_ColumnHeaderMouseClick", Nothing, New DataGridViewCellMouseEventArgs(8, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
        f.Fill_DGV_OffCutList()
        Check(iOffCutList_Count > 0 And f.DataGridView_OffcutList.Rows.Count = iOffCutList_Count + 1, "sum row after the offcuts, rows " & f.DataGridView_OffcutList.Rows.Count)
    End Sub

    'Without the bar-end allowance the per-bar view still shows the profile's cut allowance (1.5 mm).
    Public Sub Test_CutCalc_CutAdd_NoEndAdd()
        Fresh_Folders("cutcalc_cutadd")
        Start_Init()
        CutCalc_Input(1)
        bUse_EndAdd = False : bUse_CutAdd_General = False
        'part 1: steel profile 1, size 1, material 1 of the shipped sfp-01 (QRO warm 40x40x4 - S235JR, cut allowance 1.5)
        sSYSALIO_PartsList(1, 5) = "2" : sSYSALIO_PartsList(1, 6) = "1" : sSYSALIO_PartsList(1, 7) = "1"
        sSYSALIO_PartsList(1, 8) = "1" : sSYSALIO_PartsList(1, 9) = "1" : sSYSALIO_PartsList(1, 10) = "QRO warm 40x40x4 - S235JR"
        iCutListViewMode = 4
        Dim f As frm_sysalio_main = sysalio.My.MyProject.Forms.frm_sysalio_main
        f.Fill_DGV_PartsList()
        f.TextBox_Stck_PL.Text = "1"
        Run(f, "Button_Calc_Click")
        For h As Integer = 0 To f.ComboBox_HZ.Items.Count - 1
            If CStr(f.ComboBox_HZ.Items(h)).Contains("40x4") Then f.ComboBox_HZ.SelectedIndex = h
        Next
        Check(f.Label_HZ_Text.Text.Contains("40x4") And Num(f.Label_CutAdd_Text.Text) = 1.5, "cut allowance 1.5 for 40x4, got " & f.Label_CutAdd_Text.Text)
    End Sub

    'Two profile groups with their own clamp allowances: the standard bar (none) and a steel profile (300).
    'The standard group's last piece goes into the first of its two bars. CutCalcPro (mode 4) gets a single
    'length to choose.
    Public Sub Test_CutCalc_Groups()
        For Each iMode As Integer In {1, 4}
            Fresh_Folders("cutcalc_groups")
            Start_Init()
            CutCalc_Input(iMode)
            bUse_EndAdd = True : bUse_ClampAdd = True : sLL_Check = "000001000000"
            Part_Set(1, 1, "1", "5800") : Part_Set(2, 1, "1", "5500") : Part_Set(3, 1, "1", "100")
            'part 4: QRO warm 40x40x4 of the shipped sfp-01 (6000 bars, end allowance 10, clamp allowance 300)
            Part_Set(4, 1, "1", "3000")
            sSYSALIO_PartsList(4, 5) = "2" : sSYSALIO_PartsList(4, 6) = "1" : sSYSALIO_PartsList(4, 7) = "1"
            sSYSALIO_PartsList(4, 10) = "QRO warm 40x40x4 - S235JR"
            iPartsList_Count = 4
            Dim f As frm_sysalio_main = sysalio.My.MyProject.Forms.frm_sysalio_main
            f.Fill_DGV_PartsList()
            f.TextBox_Stck_PL.Text = "1"
            Run(f, "Button_Calc_Click")
            'the 5800 part fits a bar without any clamp allowance: no order row of its own
            Check(iOrderList_Count = 2, "mode " & iMode & ": one order row per group, got " & iOrderList_Count)
            'bars used 6000 - 74 and 6000 - 482
            Check(Math.Abs(dEffizienzField(1, 1) - 11444D / 12000D) < 0.0001D, "mode " & iMode & ": efficiency " & dEffizienzField(1, 1))
        Next
    End Sub

    'CutCalcPro on standard bars (6000, end allowance 10, cut allowance 4): four 1482 pieces cut at 60 degrees
    '(16 mm loss each) and a 20 mm piece need two bars, and so do two 2992 pieces.
    Public Sub Test_CutCalcPro_L2()
        Fresh_Folders("cutcalcpro_l2")
        Start_Init()
        CutCalc_Input(4)
        Part_Set(1, 4, "1", "1482") : Part_Set(2, 1, "1", "20") : Part_Set(3, 2, "2", "2992")
        sSYSALIO_PartsList(1, 17) = "60" : sSYSALIO_PartsList(1, 18) = "60"
        iPartsList_Count = 3
        Dim f As frm_sysalio_main = sysalio.My.MyProject.Forms.frm_sysalio_main
        f.Fill_DGV_PartsList()
        f.TextBox_Stck_PL.Text = "1"
        Run(f, "Button_Calc_Click")
        Check(iOL_StangenAnz(1) = 2 And iOL_StangenAnz(2) = 2, "two bars each, got " & iOL_StangenAnz(1) & " and " & iOL_StangenAnz(2))
    End Sub

End Module

Imports System.Reflection

'Parts list: the part editor writes parts into sSYSALIO_PartsList; delete and move renumber/swap rows.
Module Test_PartsList

    'One steel profile (index 1) with two sizes and two materials; the editor loads the build's placeholder pictures.
    Private Sub Setup_Catalogue()
        Fresh_Folders("partslist")
        iLanguage = 1
        iPartsList_CountMax = 20000
        iPartsList_Count = 0
        iDB_Index = 0
        For i As Integer = 10 To 13 : sLX_TolCalc(i) = "class " & i.ToString : Next
        sPE_Tol_Default(1) = "1" : sPE_Tol_Default(2) = "1" : sPE_Tol_Default(3) = "0" : sPE_Tol_Default(4) = "0"
        sCurrencyField(1, 1) = "EUR" : sCurrencyField(1, 2) = "1"
        iCurrencyPointer = 1
        sHAuswahl_Last = "2"
        bPartEditAddAlwaysExtended = False

        sSProfil_Bez(1, 1) = "Flachstahl"
        sSProfil_GFX(1) = "background.png"
        sSProfil_BezK(1, 1) = "FL" : iSProfil_BezK_No(1) = 1
        ' no miter-cut set (the shipped profile 1 now has one, left over from the tests that load it)
        iSProfil_MiterCutSet(1) = 0
        iSProfil_TypAnz(1) = 2 : iSProfil_GeoAnz(1) = 1 : iSProfil_MatAnz(1) = 2
        sSProfil_GeoData(1, 1, 0) = "FL 40x5" : sSProfil_GeoData(1, 2, 0) = "FL 50x5"
        sSProfil_Mat(1, 1, 5) = "1" : sSProfil_Mat(1, 1, 2) = "S235JR"
        sSProfil_Mat(1, 2, 5) = "1" : sSProfil_Mat(1, 2, 2) = "S355J2"
        Dim iRow As Integer = 0
        For g As Integer = 1 To 2
            For m As Integer = 1 To 2
                iRow = (g - 1) * 2 + m
                sSProfil_Typ(1, iRow, 1) = sSProfil_GeoData(1, g, 0) & " " & sSProfil_Mat(1, m, 2)
                sSProfil_Typ(1, iRow, 6) = (1.57 * g).ToString(Globalization.CultureInfo.InvariantCulture)
                sSProfil_Typ(1, iRow, 7) = (1.57 * g).ToString(Globalization.CultureInfo.InvariantCulture)
                sSProfil_Typ(1, iRow, 16) = "0"
            Next
        Next
        iSProfil_GeoPointer(1) = 1 : iSProfil_MatPointer(1) = 1
    End Sub

    Public Sub Test_PartEdit_Add_Edit()
        Setup_Catalogue()

        ' Add: expert view, steel profile 1, second size, second material, 3 pieces of 1250 mm.
        iPartEditMode = 1
        Dim f As New frm_sysalio_partedit
        Run(f, "frm_sysalio_partedit_Load")
        Check(f.TextBox_Pos.Text = "01", "new part proposes position 01, got " & f.TextBox_Pos.Text)
        f.TextBox_Stck.Text = "3"
        f.TextBox_Length.Text = "1250"
        Run(f, "Button_Advanced_Click")
        f.RadioButton1.Checked = True
        f.ComboBox_Auswahl.SelectedIndex = 1
        f.ComboBox_Mat.SelectedIndex = 1
        Run(f, "Button_Apply_Click")
        Check(bPartEdit_Canceled = False, "apply is not a cancel")
        Check(iPartsList_Count = 1, "one part in the list, got " & iPartsList_Count)
        Check(sSYSALIO_PartsList(1, 0) = "1" And sSYSALIO_PartsList(1, 1) = "01" And sSYSALIO_PartsList(1, 2) = "3", "record, position, quantity")
        Check(sSYSALIO_PartsList(1, 5) = "2" And sSYSALIO_PartsList(1, 6) = "1", "group and profile, got " & sSYSALIO_PartsList(1, 5) & "/" & sSYSALIO_PartsList(1, 6))
        Check(sSYSALIO_PartsList(1, 8) = "2" And sSYSALIO_PartsList(1, 9) = "2", "size and material pointers, got " & sSYSALIO_PartsList(1, 8) & "/" & sSYSALIO_PartsList(1, 9))
        Check(sSYSALIO_PartsList(1, 10) = "FL 50x5 S355J2", "catalogue designation, got " & sSYSALIO_PartsList(1, 10))
        Check(sSYSALIO_PartsList(1, 11) = "1250" And sSYSALIO_PartsList(1, 14) = "-" And sSYSALIO_PartsList(1, 15) = "000", "length, tolerance text, miter code")

        ' Edit: the editor loads the row, a new quantity and length are written back in place.
        iPartEditMode = 3
        iDB_Index = 1
        Dim f2 As New frm_sysalio_partedit
        Run(f2, "frm_sysalio_partedit_Load")
        Check(f2.TextBox_Length.Text = "1250" And f2.TextBox_Stck.Text = "3", "edit loads the row")
        Check(f2.ComboBox_Auswahl.SelectedIndex = 1 And f2.ComboBox_Mat.SelectedIndex = 1, "edit restores size and material")
        f2.TextBox_Stck.Text = "5"
        f2.TextBox_Length.Text = "800"
        f2.RadioButtonTol3.Checked = True
        f2.RadioButtonTol1_PlusMinus.Checked = True
        f2.TextBox_LTol1.Text = "0.5"
        Run(f2, "Button_Apply_Click")
        Check(iPartsList_Count = 1, "edit keeps the count")
        Check(sSYSALIO_PartsList(1, 2) = "5" And sSYSALIO_PartsList(1, 11) = "800", "edit writes quantity and length")
        Check(sSYSALIO_PartsList(1, 10) = "FL 50x5 S355J2", "edit keeps the profile, got " & sSYSALIO_PartsList(1, 10))
        Check(sSYSALIO_PartsList(1, 12) = "0.5" And sSYSALIO_PartsList(1, 13) = "-0.5" And sSYSALIO_PartsList(1, 14) = "± 0.5", "manual tolerance, got " & sSYSALIO_PartsList(1, 14))

        ' A plus second tolerance, edited on a shown form (its sign buttons uncheck each other), is kept.
        sSYSALIO_PartsList(1, 13) = "0.2" : sSYSALIO_PartsList(1, 14) = "+ 0.5 / + 0.2"
        Dim f4 As New frm_sysalio_partedit
        f4.Show()
        Run(f4, "Button_Apply_Click")
        Check(sSYSALIO_PartsList(1, 13) = "0.2" And sSYSALIO_PartsList(1, 14) = "+ 0.5 / + 0.2", "plus second tolerance kept, got " & sSYSALIO_PartsList(1, 14))
        f4.Dispose()

        ' Cancel leaves the list unchanged.
        iPartEditMode = 2
        Dim f3 As New frm_sysalio_partedit
        Run(f3, "frm_sysalio_partedit_Load")
        f3.TextBox_Stck.Text = "9"
        Run(f3, "Button_Cancel_Click")
        Check(bPartEdit_Canceled = True And iPartsList_Count = 1 And sSYSALIO_PartsList(1, 2) = "5", "cancel changes nothing")

        ' The data wizard left the profile one material: the part on material 2 opens on the one left.
        iSProfil_MatAnz(1) = 1
        sSProfil_Typ(1, 2, 1) = "FL 50x5 S235JR"
        iPartEditMode = 3
        Dim f5 As New frm_sysalio_partedit
        Run(f5, "frm_sysalio_partedit_Load")
        Check(f5.ComboBox_Mat.SelectedIndex = 0, "the one material left is selected, got " & f5.ComboBox_Mat.SelectedIndex)
        Run(f5, "Button_Apply_Click")
        Check(sSYSALIO_PartsList(1, 9) = "1" And sSYSALIO_PartsList(1, 10) = "FL 50x5 S235JR", "material 1 written, got " & sSYSALIO_PartsList(1, 9) & " " & sSYSALIO_PartsList(1, 10))
        ' A profile saved with no material left opens with an empty material list.
        iSProfil_MatAnz(1) = 0
        Dim f6 As New frm_sysalio_partedit
        Run(f6, "frm_sysalio_partedit_Load")
        Check(f6.ComboBox_Mat.Items.Count = 0 And f6.ComboBox_Mat.SelectedIndex = -1, "no material, none selected")
    End Sub

    'A part with an ISO 2768 class gets the table tolerance in a fresh session, the tolerance calculator never opened.
    Public Sub Test_PartEdit_TolClass_FreshStart()
        Array.Clear(dLTol_LengthField, 0, dLTol_LengthField.Length)
        Fresh_Folders("partslist_tol")
        Start_Init()
        Setup_Catalogue()
        iPartEditMode = 1
        Dim f As New frm_sysalio_partedit
        Run(f, "frm_sysalio_partedit_Load")
        f.TextBox_Stck.Text = "1"
        f.TextBox_Length.Text = "1250"
        f.RadioButtonTol2.Checked = True
        f.ComboBox_TolClass.SelectedIndex = 1    'class m, 1000 .. 2000 mm: ± 1.2
        Run(f, "Button_Apply_Click")
        Check(sSYSALIO_PartsList(1, 12) = "1.2" And sSYSALIO_PartsList(1, 13) = "-1.2", "ISO 2768 m tolerance, got " & sSYSALIO_PartsList(1, 14))
    End Sub

    'Extended add before any group was used: the editor opens the custom group its heading names.
    Public Sub Test_PartEdit_Extended_NoGroupYet()
        Setup_Catalogue()
        sHAuswahl_Last = Nothing
        bPartEditAddAlwaysExtended = True
        iPartEditMode = 1
        Dim f As New frm_sysalio_partedit
        Run(f, "frm_sysalio_partedit_Load")
        Check(sHAuswahl = "4", "custom group chosen, got " & sHAuswahl)
        bPartEditAddAlwaysExtended = False
    End Sub

    'Price from the type row's rate (column 4, unit code 1 = mass x length x rate); a profile without an
    'area column (code 12/60) gets no area from its designation text ("50x5" in column 0).
    Public Sub Test_PartsList_Mass_Price()
        Setup_Catalogue()
        iSProfil_GeoAnz(1) = 2
        sSProfil_GeoTypUnit(1, 0, 2) = "11"
        sSProfil_GeoData(1, 2, 0) = "50x5" : sSProfil_GeoData(1, 2, 2) = "2.5"
        sSProfil_Typ(1, 3, 4) = "2" : sSProfil_Typ(1, 3, 5) = "1"
        iUnit_Area_Pointer_PartsList = 4 : sUnit_Area(4, 2) = "1"
        For j As Integer = 0 To iPL_ColAnz : sSYSALIO_PartsList(1, j) = "-" : Next
        sSYSALIO_PartsList(1, 2) = "2" : sSYSALIO_PartsList(1, 5) = "2" : sSYSALIO_PartsList(1, 6) = "1"
        sSYSALIO_PartsList(1, 8) = "2" : sSYSALIO_PartsList(1, 9) = "1" : sSYSALIO_PartsList(1, 11) = "1250"
        Dim m As New frm_sysalio_main
        m.Mass_Price_Actualizer(1, 1)
        Check(Val(sSYSALIO_PartsList(1, 21)) = 7.85 And Val(sSYSALIO_PartsList(1, 22)) = 15.7, "unit/total price 7.85/15.70, got " & sSYSALIO_PartsList(1, 21) & "/" & sSYSALIO_PartsList(1, 22))
        Check(Val(Replace(sSYSALIO_PartsList(1, 27), ",", ".")) < 1, "area not taken from the designation, got " & sSYSALIO_PartsList(1, 27))
        ' With an area column (code 12): the two parts' total area stays when a cut of the part is recalculated.
        iSProfil_GeoAnz(1) = 3 : sSProfil_GeoTypUnit(1, 0, 3) = "12" : sSProfil_GeoData(1, 2, 3) = "0.2"
        m.Mass_Price_Actualizer(1, 1)
        ReDim sSYSALIO_CutList(1, 24)
        sSYSALIO_CutList(1, 5) = "2" : sSYSALIO_CutList(1, 6) = "1" : sSYSALIO_CutList(1, 8) = "2" : sSYSALIO_CutList(1, 9) = "1" : sSYSALIO_CutList(1, 11) = "1250"
        m.Mass_Price_Actualizer(2, 1)
        Check(Val(Replace(sSYSALIO_PartsList(1, 28), ",", ".")) = 0.501, "parts list total area 0.501 after the cut, got " & sSYSALIO_PartsList(1, 28))
    End Sub

    'The main window's buttons: the first of three parts is moved down, then deleted.
    Public Sub Test_PartsList_Delete_Move()
        Fresh_Folders("partslist_move")
        Start_Init()
        iPartsList_Count = 3
        For i As Integer = 1 To 3
            For j As Integer = 0 To iPL_ColAnz : sSYSALIO_PartsList(i, j) = "-" : Next
            sSYSALIO_PartsList(i, 0) = i.ToString
            sSYSALIO_PartsList(i, 1) = "0" & i.ToString
            sSYSALIO_PartsList(i, 2) = "1" : sSYSALIO_PartsList(i, 5) = "-1" : sSYSALIO_PartsList(i, 11) = "1000"
            sSYSALIO_PartsList(i, 4) = "part " & i.ToString
        Next
        Dim m As New frm_sysalio_main
        m.Fill_DGV_PartsList()
        Run(m, "PartsList_Select", 1)
        Run(m, "Button_RecPos_Down_Click")
        Check(sSYSALIO_PartsList(1, 4) = "part 2" And sSYSALIO_PartsList(2, 4) = "part 1", "move swaps the parts")
        Check(sSYSALIO_PartsList(2, 1) = "02" And sSYSALIO_PartsList(2, 0) = "2" And iDB_Index = 2, "record numbers and positions stay, the moved part stays selected")
        bDelQuest = False
        Run(m, "Button_RecDel_Click")
        Check(iPartsList_Count = 2 And m.DataGridView_PartList.RowCount = 2, "delete lowers the count")
        Check(sSYSALIO_PartsList(1, 4) = "part 2" And sSYSALIO_PartsList(2, 0) = "2" And sSYSALIO_PartsList(2, 4) = "part 3", "rows move up and are renumbered")
        Check(sSYSALIO_PartsList(3, 4) = "", "the freed row is emptied")
    End Sub

    'Positions 01, 02, 01, 04: both parts at 01 get the duplicate colour in C1, in a grid never shown.
    Public Sub Test_PartsList_DuplicatePos()
        Fresh_Folders("partslist_dup")
        Start_Init()
        Dim sPos() As String = {"", "01", "02", "01", "04"}
        For i As Integer = 1 To 4
            For j As Integer = 0 To iPL_ColAnz : sSYSALIO_PartsList(i, j) = "-" : Next
            sSYSALIO_PartsList(i, 0) = i.ToString
            sSYSALIO_PartsList(i, 1) = sPos(i)
            sSYSALIO_PartsList(i, 2) = "1" : sSYSALIO_PartsList(i, 5) = "-1" : sSYSALIO_PartsList(i, 11) = "1000"
        Next
        iPartsList_Count = 4
        Dim m As New frm_sysalio_main
        m.Fill_DGV_PartsList()
        ' The grid is sorted by C1, so rows are found by their record number in C0.
        Dim lGold As New List(Of String)
        For r As Integer = 0 To m.DataGridView_PartList.RowCount - 1
            If m.DataGridView_PartList.Item("C1", r).Style.BackColor = Color.Gold Then lGold.Add(CStr(m.DataGridView_PartList.Item("C0", r).Value))
        Next
        lGold.Sort()
        Check(String.Join(" ", lGold) = "1 3", "records 1 and 3 coloured as duplicates, got " & String.Join(" ", lGold))
    End Sub

    'Simple (standard-bar) view after the expert view: Apply is open and the miter cuts are offered;
    'miter 002 at 30 degrees costs 3 / cos 30 = 3.464 mm.
    Public Sub Test_PartEdit_Simple_Miter()
        Setup_Catalogue()
        sStBar_Profil_Typ(9) = "3"
        iPartEditMode = 1
        Dim f As New frm_sysalio_partedit
        f.Show()
        Run(f, "Button_Advanced_Click")
        Run(f, "Button_Advanced_Click")
        Check(f.Button_Apply.Enabled And f.RadioButton_G02.Visible, "simple view: Apply open, miter 002 offered")
        f.RadioButton_G02.Checked = True
        f.TextBox_Length.Text = "1200"
        f.TextBox_Alpha.Text = "30"
        Run(f, "TextBox_Alpha_KeyUp", f.TextBox_Alpha, New KeyEventArgs(Keys.D0))
        Check(Val(Replace(f.Label_ECuttingLoss_Alpha.Text, ",", ".")) = 3.464, "cutting loss 3.464, got " & f.Label_ECuttingLoss_Alpha.Text)
        Run(f, "Button_Apply_Click")
        Check(sSYSALIO_PartsList(1, 5) = "-1" And sSYSALIO_PartsList(1, 15) = "002" And sSYSALIO_PartsList(1, 17) = "30", "standard bar, miter 002 at 30")
        f.Dispose()
    End Sub

    'Favourites-only view (registered version): the shown favourite (size 2) is unmarked; the refilled list is empty.
    Public Sub Test_PartEdit_FavsOnly_Unset()
        Setup_Catalogue()
        sSProfil_Typ(1, 3, 16) = "1"
        Dim bOld As Boolean = bShareware
        bShareware = False
        iPartEditMode = 1
        Dim f As New frm_sysalio_partedit
        Run(f, "frm_sysalio_partedit_Load")
        Run(f, "Button_Advanced_Click")
        f.RadioButton1.Checked = True
        f.ComboBox_Auswahl.SelectedIndex = 1
        Run(f, "Button_ShowFavsOnly_Click")
        Run(f, "Button_SetFav_Click")
        bShareware = bOld
        Check(f.ComboBox_Auswahl.Items.Count = 0 And sSProfil_Typ(1, 3, 16) = "0", "no favourite left, got " & f.ComboBox_Auswahl.Items.Count)
    End Sub

    'Miter cut "none" (000) stored for a profile with a cut set (050 to 059): editing the part keeps it.
    Public Sub Test_PartEdit_Miter_None_Kept()
        Setup_Catalogue()
        iSProfil_MiterCutSet(1) = 1
        iPartEditMode = 1
        Dim f As New frm_sysalio_partedit
        Run(f, "frm_sysalio_partedit_Load")
        Run(f, "Button_Advanced_Click")
        f.RadioButton1.Checked = True
        Run(f, "Button_Apply_Click")
        sSYSALIO_PartsList(1, 15) = "000"
        iPartEditMode = 3 : iDB_Index = 1
        Dim f2 As New frm_sysalio_partedit
        Run(f2, "frm_sysalio_partedit_Load")
        Run(f2, "Button_Apply_Click")
        Check(sSYSALIO_PartsList(1, 15) = "000", "miter cut none kept, got " & sSYSALIO_PartsList(1, 15))
    End Sub

    'The properties grid shows a material value under its caption as the language file gives it.
    Public Sub Test_PartEdit_Properties_Caption()
        Setup_Catalogue()
        sLX_MatEdit(7) = "Dichte:"
        sSProfil_Mat(1, 1, 8) = "7.85"
        iPartEditMode = 1
        Dim f As New frm_sysalio_partedit
        Run(f, "frm_sysalio_partedit_Load")
        Run(f, "Button_Advanced_Click")
        f.RadioButton1.Checked = True
        f.ComboBox_Mat.SelectedIndex = 0
        Run(f, "Button_ShowProperties_Click")
        Check(CStr(f.DataGridView_Properties.Item(0, 0).Value) = "Dichte:" And CStr(f.DataGridView_Properties.Item(1, 0).Value) = "7.85", "caption 'Dichte:', got " & CStr(f.DataGridView_Properties.Item(0, 0).Value))
    End Sub

    'A parts-list column width dragged after the last refill is the one saved and read back.
    Public Sub Test_PartsList_ColWidth_Saved()
        Fresh_Folders("partslist_width")
        Start_Init()
        Part_Set(1, 1, "1", "1000")
        iPartsList_Count = 1
        Dim m As New frm_sysalio_main
        m.Fill_DGV_PartsList()
        m.DataGridView_PartList.Columns("C3").Width = 151
        Ini_Save(sAppDataFolder & "\PreCut\sysalio.ini")
        iPartsList_ColWidth(3) = 0
        Start_Init()
        Check(iPartsList_ColWidth(3) = 151, "width 151 kept, got " & iPartsList_ColWidth(3))
    End Sub

End Module

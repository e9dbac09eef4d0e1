'Import of parts lists (text file, clipboard, AS CSV), import configurations, export.
Module Test_ImportExport

    Private Function Forms() As Global.sysalio.My.MyProject.MyForms
        Return Global.sysalio.My.MyProject.Forms
    End Function

    'Fresh folders, the program's start and an empty parts list; the grids that the imports refill get their column widths
    '(the ini gives them in the program).
    Private Sub Fresh_PartsList(ByVal sTestName As String)
        Fresh_Folders(sTestName)
        Start_Init()
        iPartsList_CountMax = 20000
        iPartsList_Count = 0
        bProjectChanged_Save = False
        Grid_ColWidths(80, iPartsList_ColWidth, iCutList_ColWidth, iOffCutList_ColWidth, iOrderList_ColWidth)
    End Sub

    'A fresh import form in manual sort mode: Pos, Stck, ZNr, Benennung and Length in columns 1 to 5.
    Private Function Import_Form(ByVal sTestName As String) As Form_SYSALIO_Import
        Fresh_PartsList(sTestName)
        Dim f As Form_SYSALIO_Import = Forms.Form_SYSALIO_Import
        f.RadioButton1.Checked = True
        f.RadioButton_SortModeManual.Checked = True
        For Each c As CheckBox In {f.CheckBox_Pos, f.CheckBox_Stck, f.CheckBox_ZNr, f.CheckBox_Benennung, f.CheckBox_Length}
            c.Checked = True
        Next
        f.CheckBox_HZ.Checked = False
        f.CheckBox_Mat.Checked = False
        f.TextBox_Pos.Text = "1" : f.TextBox_Stck.Text = "2" : f.TextBox_ZNr.Text = "3"
        f.TextBox_Benennung.Text = "4" : f.TextBox_HZ.Text = "0" : f.TextBox_Mat.Text = "0" : f.TextBox_Length.Text = "5"
        f.RadioButtonTol1.Checked = True
        Return f
    End Function

    'A text file with a header, decimal commas and a class tolerance; the last line has no length.
    Public Sub Test_Import_TextFile()
        Dim f As Form_SYSALIO_Import = Import_Form("import_txt")
        f.CheckBox_DeleteColumnHeader.Checked = True
        f.RadioButton_DecSep2.Checked = True
        f.ComboBox_TolClass.Items.AddRange({"f", "m", "c", "v"})
        f.ComboBox_TolClass.SelectedIndex = 1
        f.RadioButtonTol2.Checked = True
        Dim sFile As String = IO.Path.Combine(sUserDataFolder, "parts.txt")
        IO.File.WriteAllText(sFile, "Pos" & vbTab & "Qty" & vbTab & "Drawing" & vbTab & "Name" & vbTab & "Length" & vbCrLf &
            "1" & vbTab & "2" & vbTab & "Z-1" & vbTab & """Beam""" & vbTab & "1250,5" & vbCrLf &
            "2" & vbTab & "4" & vbTab & "Z-2" & vbTab & "Post" & vbTab & "800" & vbCrLf &
            "3" & vbTab & "1" & vbTab & "Z-3" & vbTab & "Brace" & vbCrLf, System.Text.Encoding.UTF8)

        f.SYSALIO_Import_Txt(sFile)

        Check(iPartsList_Count = 3, "three parts, header skipped: " & iPartsList_Count)
        Check(sSYSALIO_PartsList(1, 2) = "2" And sSYSALIO_PartsList(1, 3) = "Z-1" And sSYSALIO_PartsList(1, 4) = """Beam""", "row 1 fields, quotes kept")
        Check(sSYSALIO_PartsList(1, 11) = "1250.5", "decimal comma becomes dot: " & sSYSALIO_PartsList(1, 11))
        Check(sSYSALIO_PartsList(1, 14).Contains("(m)") And Val(Replace(sSYSALIO_PartsList(1, 12), ",", ".")) = 1.2, "ISO 2768 m for 1250.5: " & sSYSALIO_PartsList(1, 14))
        Check(sSYSALIO_PartsList(2, 11) = "800" And sSYSALIO_PartsList(2, 4) = "Post", "row 2")
        Check(sSYSALIO_PartsList(3, 11) = "100" And sSYSALIO_PartsList(3, 4) = "Brace", "missing length gets 100, CR trimmed: " & sSYSALIO_PartsList(3, 11))
        Check(sSYSALIO_PartsList(3, 5) = "-1" And sSYSALIO_PartsList(3, 15) = "000", "unresolved profile, no miter")
        Check(bProjectChanged_Save, "project changed")
    End Sub

    'The clipboard button: three tab-separated rows, none with a header.
    Public Sub Test_Import_Clipboard()
        Dim f As Form_SYSALIO_Import = Import_Form("import_clip")
        f.CheckBox_DeleteColumnHeader.Checked = False
        f.CheckBox_RemoveQuotes.Checked = True
        Clipboard.SetText("7" & vbTab & "1" & vbTab & "A" & vbTab & """Rail""" & vbTab & "100" & vbLf &
                          "8" & vbTab & "2" & vbTab & "B" & vbTab & "Post" & vbTab & "200" & vbLf &
                          "9" & vbTab & "3" & vbTab & "C" & vbTab & "Bar" & vbTab & "300")

        Run(f, "Button_Import_Clipboard_Click")

        Check(iPartsList_Count = 3, "three parts: " & iPartsList_Count)
        Check(sSYSALIO_PartsList(1, 1) = "7" And sSYSALIO_PartsList(1, 4) = "Rail" And sSYSALIO_PartsList(3, 11) = "300", "rows, quotes removed")
        Check(sSYSALIO_ImportFileNameFull = "Clipboard.sysalio", "import name")
    End Sub

    'A configuration written by the import form loads again (header tag of 17 characters).
    Public Sub Test_ImportConfig_SaveLoad()
        Dim f As Form_SYSALIO_Import = Import_Form("import_imp")
        Dim sFile As String = IO.Path.Combine(sUserDataFolder, "test.imp")
        f.TextBox_Descr.Text = "Workshop"
        iImp_Config_Anz = 1
        Dim sConv() As String = {"", "KVH60x120", "C24", "4", "1", "160", "3", "1", "KVH 60x120"}
        For k As Integer = 1 To 8
            sImp_Config_Field(20, k) = sConv(k)
        Next
        f.SYSALIO_ImportConfig_Save(sFile)
        sImp_Config_Field(0, 1) = "" : sImp_Config_Field(20, 1) = ""

        Run(f, "SYSALIO_ImportConfig_Load", sFile)

        Check(sImp_Config_Field(0, 1) = "Workshop" And sImp_Config_Field(4, 3) = "1" And sImp_Config_Field(10, 3) = "5", "configuration rows loaded")
        Check(Form_SYSALIO_Import.SYSALIO_Auto_Assign(" KVH60x120 ", "C24") = 20 And Form_SYSALIO_Import.SYSALIO_Auto_Assign("KVH60x120", "C30") = 0, "assignment found")
    End Sub

    'The assignments dialog deletes the row shown selected at the start, and nothing with no row selected.
    Public Sub Test_ImportAssignments_Delete()
        Import_Form("import_asg").TextBox_Descr.Text = "Workshop"
        iImp_Config_Anz = 2 : bDelQuest = False
        sImp_Config_Field(20, 1) = "KVH60x120" : sImp_Config_Field(21, 1) = "KVH80x160"
        Dim a As Form_SYSALIO_Import_Assignments = Forms.Form_SYSALIO_Import_Assignments
        a.Show()
        Run(a, "Button_Del_Assignment_Click")
        Check(iImp_Config_Anz_Tmp = 1 And sImp_Config_Field_Tmp(20, 1) = "KVH80x160", "first row deleted: " & iImp_Config_Anz_Tmp)
        a.DataGridView_Import_Assignments.ClearSelection()
        Run(a, "Button_Del_Assignment_Click")
        Check(iImp_Config_Anz_Tmp = 1, "no row selected, nothing deleted: " & iImp_Config_Anz_Tmp)
        a.Close()
    End Sub

    'An Advance Steel CSV: ten project data rows, then three parts of grades the converter does not map.
    Public Sub Test_Import_AS()
        Fresh_PartsList("import_as")
        iImp_Config_Anz = 0
        Dim f As Form_SYSALIO_AS_Import = Forms.Form_SYSALIO_AS_Import
        f.RadioButtonTol1.Checked = True
        sASImp_Config_FileNameFull = IO.Path.Combine(sUserDataFolder, "as.imp")
        Dim sFile As String = IO.Path.Combine(sUserDataFolder, "as.csv")
        IO.File.WriteAllText(sFile, "Hall 3" & vbCrLf & "P-0815" & vbCrLf & "Client" & vbCrLf & "Building" & vbCrLf & "Site" & vbCrLf &
            "Customer" & vbCrLf & "2024-01-02" & vbCrLf & "Designer" & vbCrLf & "2024-01-03" & vbCrLf & "Drafter" & vbCrLf &
            "A1;2;Rafter;KVH60x120;C24;2400;0;0;0;0" & vbCrLf &
            "A2;1;Post;KVH60x120;C30;1800;0;0;0;0" & vbCrLf &
            "A3;4;Strut;FL10x100;GL24;950;0;0;0;0" & vbCrLf, System.Text.Encoding.UTF8)

        Run(f, "SYSALIO_Import_AS", sFile)

        Check(iPartsList_Count = 3, "three parts: " & iPartsList_Count)
        Check(sASteel_Import_PD(1) = "Hall 3" And sASteel_Import_PD(10) = "Drafter" And sPDescr(1) = "P-0815", "project data")
        Check(sSYSALIO_PartsList(1, 3) = "A1" And sSYSALIO_PartsList(1, 2) = "2" And sSYSALIO_PartsList(1, 11) = "2400", "row 1")
        Check(sSYSALIO_PartsList(2, 5) = "-1" And sSYSALIO_PartsList(3, 23) = "FL10x100 · GL24 · (imported)", "unknown grade stays unresolved, remark")
        Check(IO.File.Exists(sASImp_Config_FileNameFull), "AS configuration saved")
    End Sub

    'CSV export of three parts: position, quantity, drawing number, length; dot becomes comma.
    Public Sub Test_Export_CSV()
        Fresh_Folders("export")
        iPartsList_Count = 3
        For i As Integer = 1 To 3
            sSYSALIO_PartsList(i, 1) = "0" & i
            sSYSALIO_PartsList(i, 2) = CStr(i)
            sSYSALIO_PartsList(i, 3) = "Z;" & i
            sSYSALIO_PartsList(i, 11) = (i * 100 + 0.5).ToString(Globalization.CultureInfo.InvariantCulture)
        Next
        Dim f As Form_SYSALIO_Export = Forms.Form_SYSALIO_Export
        For i As Integer = 0 To iPL_ColAnz
            bPartsList_ExportCol(i) = False
        Next
        For Each c As CheckBox In {f.CheckBox1, f.CheckBox2, f.CheckBox3, f.CheckBox7}
            c.Checked = True
        Next
        f.CheckBoxU7.Checked = False
        f.CheckBox13.Checked = False : f.CheckBox14.Checked = False : f.CheckBox15.Checked = False
        iSYSALIO_ExportMode = 2
        Dim sFile As String = IO.Path.Combine(sUserDataFolder, "parts.csv")

        Run(f, "SYSALIO_Export", sFile)

        Dim sRows() As String = IO.File.ReadAllText(sFile).Split({vbCrLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)
        Check(sRows.Length = 3, "three rows: " & sRows.Length)
        Check(sRows(0) = "01;1;Z,1;100,5" And sRows(2) = "03;3;Z,3;300,5", "rows: " & sRows(0))
    End Sub

    'Clipboard rows with two and three fields more than the first row; the extra fields are dropped.
    Public Sub Test_Import_Clipboard_LongRows()
        Dim f As Form_SYSALIO_Import = Import_Form("import_long")
        f.CheckBox_DeleteColumnHeader.Checked = False
        Clipboard.SetText("1" & vbTab & "1" & vbTab & "A" & vbTab & "Rail" & vbTab & "100" & vbLf &
                          "2" & vbTab & "2" & vbTab & "B" & vbTab & "Post" & vbTab & "200" & vbTab & "x" & vbTab & "y" & vbLf &
                          "3" & vbTab & "3" & vbTab & "C" & vbTab & "Bar" & vbTab & "300" & vbTab & "x" & vbTab & "y" & vbTab & "z")

        Run(f, "Button_Import_Clipboard_Click")

        Check(iPartsList_Count = 3, "three parts: " & iPartsList_Count)
        Check(sSYSALIO_PartsList(2, 4) = "Post" And sSYSALIO_PartsList(3, 4) = "Bar" And sSYSALIO_PartsList(3, 11) = "300", "long rows")
    End Sub

    'Switching the sort mode sets the column-number boxes at once (manual: those of the checked columns).
    Public Sub Test_Import_SortMode()
        Dim f As Form_SYSALIO_Import = Import_Form("import_sort")

        f.RadioButton_SortModeFixed.Checked = True
        Check(f.TextBox_Pos.Enabled = False And f.TextBox_Length.Text = "5", "fixed: boxes locked, numbered in order")
        f.RadioButton_SortModeManual.Checked = True

        Check(f.TextBox_Pos.Enabled And f.TextBox_Length.Enabled And f.TextBox_HZ.Enabled = False, "manual: boxes of checked columns open")
    End Sub

    'The AS import with the manual default tolerance +0/-1, run twice ("import again") with no import form made
    'before: the parts get "0 / - 1" and the default tolerance stays 3 1 0 -1.
    Public Sub Test_Import_AS_ManualTolerance()
        Fresh_PartsList("import_as_tol")
        Forms.Form_SYSALIO_Import = Nothing
        Forms.Form_SYSALIO_AS_Import = Nothing
        Dim f As Form_SYSALIO_AS_Import = Forms.Form_SYSALIO_AS_Import
        Run(f, "Form_SYSALIO_AS_Import_Load")
        sAS_LastImportedFileNameFull = IO.Path.Combine(sUserDataFolder, "as.csv")
        IO.File.WriteAllText(sAS_LastImportedFileNameFull, "Hall 3" & vbCrLf & "P-1" & vbCrLf & "-" & vbCrLf & "-" & vbCrLf & "-" & vbCrLf &
            "-" & vbCrLf & "-" & vbCrLf & "-" & vbCrLf & "-" & vbCrLf & "-" & vbCrLf & "A1;2;Rafter;KVH60x120;C24;2400;0;0;0;0" & vbCrLf)

        For i As Integer = 1 To 2
            iPartsList_Count = 0
            Run(f, "Button_Import_AS_again_Click")
        Next

        Check(sSYSALIO_PartsList(1, 14) = "0 / - 1" And sSYSALIO_PartsList(1, 13) = "-1", "part tolerance: " & sSYSALIO_PartsList(1, 14))
        Check(sPE_Tol_Default(1) = "3" And sPE_Tol_Default(3) = "0" And sPE_Tol_Default(4) = "-1", "default tolerance: " & String.Join(" ", sPE_Tol_Default))
    End Sub

    'An order date after today leaves the picker unticked, and leaving the picker keeps the stored date.
    Public Sub Test_AS_ProjectData_FutureDate()
        For i As Integer = 1 To 10 : sASteel_Import_PD(i) = "-" : Next
        sASteel_Import_PD(7) = Date.Today.AddDays(3).ToShortDateString : sAS_PD_Print = "1111111111"
        Dim f As New Form_SYSALIO_AS_ProjectData
        Run(f, "Form_SYSALIO_AS_ProjectData_Load")
        Run(f, "DateTimePicker_Auftrag_Leave")
        Check(Not f.DateTimePicker_Auftrag.Checked And f.TextBox_Datum_Auftrag.Text = sASteel_Import_PD(7), "order date kept: " & f.TextBox_Datum_Auftrag.Text)
        f.Dispose()
    End Sub

    'The AS import finds shipped steel sizes: the size names start with the short designation, which the
    'match cuts off (RHS100x50x5 is "RRO warm 100x50x5", 10.99 kg/m; QRO60x5 is looked up as 60x60x5; square
    'bars written RV with a lowercase or a capital X by their side, "RV20x20" as VKT 20); a size not in the
    'catalogue stays unresolved.
    Public Sub Test_Import_AS_ShippedSize()
        Fresh_PartsList("import_as_shipped")
        iImp_Config_Anz = 0
        Dim f As Form_SYSALIO_AS_Import = Forms.Form_SYSALIO_AS_Import
        sASImp_Config_FileNameFull = IO.Path.Combine(sUserDataFolder, "as.imp")
        Dim sFile As String = IO.Path.Combine(sUserDataFolder, "as.csv")
        IO.File.WriteAllText(sFile, "Hall 3" & vbCrLf & "P-1" & vbCrLf & "-" & vbCrLf & "-" & vbCrLf & "-" & vbCrLf & "-" & vbCrLf & "-" & vbCrLf &
            "-" & vbCrLf & "-" & vbCrLf & "-" & vbCrLf & "A1;2;Frame;RHS100x50x5;S235JR;1000;0;0;0;0" & vbCrLf &
            "A2;1;Post;RHS100x50x4;S235JR;500;0;0;0;0" & vbCrLf & "A3;1;Rail;QRO60x5;S235JR;500;0;0;0;0" & vbCrLf &
            "A4;2;Bar;RV20x20;S235JR;1000;0;0;0;0" & vbCrLf & "A5;1;Bar;RV30X30;S235JR;500;0;0;0;0" & vbCrLf, System.Text.Encoding.UTF8)

        Run(f, "SYSALIO_Import_AS", sFile)
        Dim m As New frm_sysalio_main
        m.Mass_Price_Actualizer(1, 1)

        Check(sSYSALIO_PartsList(1, 5) = "2" And sSYSALIO_PartsList(1, 6) = "2" And sSYSALIO_PartsList(1, 8) = "2" And sSYSALIO_PartsList(1, 10) = "RRO warm 100x50x5 - S235JR", "RHS 100x50x5 found: " & sSYSALIO_PartsList(1, 10))
        Check(Val(sSYSALIO_PartsList(1, 26)) = 21.98, "mass of two 1 m bars 21.98 kg, got " & sSYSALIO_PartsList(1, 26))
        Check(iPartsList_Count = 5 And sSYSALIO_PartsList(2, 5) = "-1", "100x50x4 unresolved")
        Check(sSYSALIO_PartsList(3, 10) = "QRO warm 60x60x5 - S235JR", "QRO 60x5 found: " & sSYSALIO_PartsList(3, 10))
        Check(sSYSALIO_PartsList(4, 6) = "23" And sSYSALIO_PartsList(4, 10) = "VKT 20 - S235JR", "RV20x20 found: " & sSYSALIO_PartsList(4, 10))
        Check(sSYSALIO_PartsList(5, 10) = "VKT 30 - S235JR", "RV30X30 found: " & sSYSALIO_PartsList(5, 10))
    End Sub

End Module

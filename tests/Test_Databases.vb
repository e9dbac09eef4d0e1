'The shipped material and profile databases load through the program's loaders and save back unchanged.
Module Test_Databases

    Function Shipped(ByVal sName As String) As String
        Dim sFile As String = Application.StartupPath & "\data\db\" & sName
        ' A missing file would stop the test in DB_Load's message box.
        Check(IO.File.Exists(sFile.Replace("\", IO.Path.DirectorySeparatorChar)), "shipped " & sName)
        Return sFile
    End Function

    Public Sub Test_Databases_Load_Shipped()
        S_Mat_Load(Shipped("s_material.rdb"))
        Check(bSMaterial_CorrectVersion And iMatAnz > 0 And iMatColAnz = 40, "s_material: tag, count, 41 fields")
        For i As Integer = 1 To iMatAnz
            Check(sMat(i, 0).StartsWith("M") And Val(sMat(i, 5)) >= 1 And Val(sMat(i, 5)) <= 4 And Val(sMat(i, 7)) > 0, "material " & i)
        Next
        C_Mat_Load(Shipped("c_material.rdb"))
        Check(bCMaterial_CorrectVersion And iCMatAnz = 0, "c_material empty")
        C_Profile_Load(Shipped("sfp-04.rdb"))
        Check(bCProfil_CorrectVersion And iCProfil_Anz = 0, "sfp-04 empty")

        S_Profile_Load(Shipped("sfp-01.rdb"))
        VA_Profile_Load(Shipped("sfp-07.rdb"))
        Alu_Profile_Load(Shipped("sfp-08.rdb"))
        Brass_Profile_Load(Shipped("sfp-09.rdb"))
        Check(iSProfil_Anz = 40 And iVAProfil_Anz = 31 And iAluProfil_Anz = 16 And iBrassProfil_Anz = 18, "one profile per fixed button")
        ' Every profile needs a material of s_material, a size, a stock-length row and its picture.
        For p As Integer = 1 To 40
            Check(iSProfil_MatAnz(p) >= 1 And iSProfil_TypAnz(p) >= 1 And sSProfil_Bez(p, 1) <> "-" And sSProfil_Bez(p, 2) <> "-", "steel " & p)
            Check(sSProfil_Typ(p, 1, 17).Length >= 12 And Val(sSProfil_Typ(p, 1, 6)) > 0, "steel type row " & p)
            ' A rate of 0 shows every price as 0.00 (unit 1 = per kg of the trade weight, column 7).
            Check(Val(sSProfil_Typ(p, 1, 4)) > 0 And sSProfil_Typ(p, 1, 5) = "1" And Val(sSProfil_Typ(p, 1, 7)) > 0, "steel price per kg " & p)
            Check(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "gfx", "p_gfx", sSProfil_GFX(p))), "steel gfx " & p)
        Next
        For p As Integer = 1 To 18
            Check(iBrassProfil_MatAnz(p) >= 1 And iBrassProfil_TypAnz(p) >= 1 And Val(sBrassProfil_Typ(p, 1, 6)) > 0 And Val(sBrassProfil_Typ(p, 1, 4)) > 0, "brass " & p)
            Dim bFound As Boolean = False
            For i As Integer = 1 To iMatAnz
                If sMat(i, 0) = sBrassProfil_Mat(p, 1, 1) Then bFound = True
            Next
            Check(bFound, "brass material in s_material " & p)
        Next
    End Sub

    Public Sub Test_Databases_SProfile_Save_Unchanged()
        Fresh_Folders("db_save")
        S_Profile_Load(Shipped("sfp-01.rdb"))
        S_Profile_Save(sUserDataFolder & "\sfp-01.rdb")
        Check(IO.File.ReadAllBytes(IO.Path.Combine(sUserDataFolder, "sfp-01.rdb")).SequenceEqual(IO.File.ReadAllBytes(Shipped("sfp-01.rdb").Replace("\", IO.Path.DirectorySeparatorChar))), "sfp-01 saved unchanged")
    End Sub

    Public Sub Test_Databases_CProfile_Save_Reload()
        Fresh_Folders("db_custom")
        S_Profile_Load(Shipped("sfp-01.rdb"))
        ' A custom profile made from steel profile 21 (flat bar): 1 material, 4 sizes.
        iCProfil_Anz = 1 : iCProfil_UniqueIDCounter = 1 : iCProfil_UniqueID(1) = 1
        sCProfil_IconFile(1) = "-" : sCProfil_GFX(1) = "-" : iCProfil_BezK_No(1) = 1
        For i As Integer = 1 To 28
            sCProfil_Bez(1, i) = sSProfil_Bez(21, i) : sCProfil_BezK(1, i) = sSProfil_BezK(21, i)
        Next
        iCProfil_MatAnz(1) = iSProfil_MatAnz(21) : iCProfil_TypAnz(1) = iSProfil_TypAnz(21) : iCProfil_GeoAnz(1) = iSProfil_GeoAnz(21)
        For y As Integer = 1 To 8 : sCProfil_Mat(1, 1, y) = sSProfil_Mat(21, 1, y) : Next
        For t As Integer = 1 To iCProfil_TypAnz(1)
            For y As Integer = 0 To 20 : sCProfil_Typ(1, t, y) = sSProfil_Typ(21, t, y) : Next
            For y As Integer = 0 To 30 : sCProfil_GeoData(1, t, y) = sSProfil_GeoData(21, t, y) : Next
        Next
        For r As Integer = 0 To 3
            For y As Integer = 0 To 30 : sCProfil_GeoTypUnit(1, r, y) = sSProfil_GeoTypUnit(21, r, y) : Next
        Next
        Dim sFile As String = sUserDataFolder & "\sfp-04.rdb"
        ' C_Profile_Save writes nothing in the shareware version; only its format is tested here.
        Dim bSW As Boolean = bShareware
        bShareware = False
        Try
            C_Profile_Save(sFile)
            Dim bFirst() As Byte = IO.File.ReadAllBytes(sFile.Replace("\", IO.Path.DirectorySeparatorChar))
            iCProfil_MatAnz(1) = 0 : sCProfil_Typ(1, 4, 1) = "" : sCProfil_Bez(1, 1) = ""
            C_Profile_Load(sFile)
            Check(iCProfil_Anz = 1 And iCProfil_MatAnz(1) = 1 And iCProfil_TypAnz(1) = 4, "custom counts reloaded")
            Check(sCProfil_Typ(1, 4, 1) = sSProfil_Typ(21, 4, 1) And sCProfil_Bez(1, 1) = sSProfil_Bez(21, 1), "custom rows reloaded")
            C_Profile_Save(sFile)
            Check(IO.File.ReadAllBytes(sFile.Replace("\", IO.Path.DirectorySeparatorChar)).SequenceEqual(bFirst), "custom saved unchanged")
        Finally
            bShareware = bSW
        End Try
    End Sub

    'A SYSALIO042 profile file met with the profiles loaded (a new data folder) gives each type row the scale
    'value (column 17) of its own row, not that of the last row.
    Public Sub Test_Databases_Profile042_Update()
        Fresh_Folders("db_042")
        tDW_Msg = New Timer With {.Interval = 100}
        tDW_Msg.Start()
        Try
            S_Profile_Load(Shipped("sfp-01.rdb"))
            VA_Profile_Load(Shipped("sfp-07.rdb"))
            For t As Integer = 1 To 6
                sSProfil_Typ(1, t, 17) = "000000" : sVAProfil_Typ(1, t, 17) = "000000"
            Next
            sSProfil_Typ(1, 1, 17) = "100000" : sVAProfil_Typ(1, 1, 17) = "100000"
            S_Profile_Save(sUserDataFolder & "\sfp-01.rdb") : To_042(sUserDataFolder & "\sfp-01.rdb", "SProfile")
            VA_Profile_Save(sUserDataFolder & "\sfp-07.rdb") : To_042(sUserDataFolder & "\sfp-07.rdb", "VAProfile")
            S_Profile_Load(Shipped("sfp-01.rdb"))
            VA_Profile_Load(Shipped("sfp-07.rdb"))
            S_Profile_Load(sUserDataFolder & "\sfp-01.rdb")
            VA_Profile_Load(sUserDataFolder & "\sfp-07.rdb")
            Check(sSProfil_Typ(1, 1, 17) = "1000000000000" And sSProfil_Typ(1, 2, 17) = "0000000000000", "steel 042: " & sSProfil_Typ(1, 1, 17))
            Check(sVAProfil_Typ(1, 1, 17) = "1000000000000" And sVAProfil_Typ(1, 2, 17) = "0000000000000", "stainless 042: " & sVAProfil_Typ(1, 1, 17))
        Finally
            tDW_Msg.Stop()
        End Try
    End Sub

    'A profile file whose tag is neither the current nor an old one (here a later version's) is left as it
    'is, not overwritten with the profiles held in memory.
    Public Sub Test_Databases_Profile_UnknownTag()
        Fresh_Folders("db_unknown")
        For Each sName As String In New String() {"sfp-01.rdb", "sfp-07.rdb", "sfp-08.rdb", "sfp-09.rdb"}
            Dim sFile As String = IO.Path.Combine(sUserDataFolder, sName)
            IO.File.WriteAllText(sFile, IO.File.ReadAllText(Shipped(sName).Replace("\", IO.Path.DirectorySeparatorChar)).Replace("SYSALIO045-", "SYSALIO047-"), Text.Encoding.Unicode)
            Dim bBefore() As Byte = IO.File.ReadAllBytes(sFile)
            If sName = "sfp-01.rdb" Then S_Profile_Load(sUserDataFolder & "\" & sName)
            If sName = "sfp-07.rdb" Then VA_Profile_Load(sUserDataFolder & "\" & sName)
            If sName = "sfp-08.rdb" Then Alu_Profile_Load(sUserDataFolder & "\" & sName)
            If sName = "sfp-09.rdb" Then Brass_Profile_Load(sUserDataFolder & "\" & sName)
            Check(IO.File.ReadAllBytes(sFile).SequenceEqual(bBefore), sName & " with an unknown tag kept")
        Next
    End Sub

    Sub To_042(ByVal sFile As String, ByVal sKind As String)
        sFile = sFile.Replace("\", IO.Path.DirectorySeparatorChar)
        IO.File.WriteAllText(sFile, IO.File.ReadAllText(sFile).Replace("SYSALIO045-" & sKind, "SYSALIO042-" & sKind), Text.Encoding.Unicode)
    End Sub

    'Sizes in the data wizard. Two timers answer its modal dialogs, so one still runs while the
    'other waits in a message box: the size dialog gets the next name and Apply ("" cancels it).
    Private WithEvents tDW_Size As Timer
    Private WithEvents tDW_Msg As Timer
    Private sDW_Answers() As String
    Private iDW_Answer As Integer

    Private Sub tDW_Size_Tick(sender As Object, e As EventArgs) Handles tDW_Size.Tick
        For Each f As Form In Application.OpenForms
            If TypeOf f Is frm_sysalio_datawizard_dim And f.Visible Then
                iDW_Answer = iDW_Answer + 1
                If sDW_Answers(iDW_Answer - 1) = "" Then
                    Run(f, "Button_Cancel_Click")
                Else
                    CType(f, frm_sysalio_datawizard_dim).TextBox_Bez.Text = sDW_Answers(iDW_Answer - 1)
                    Run(f, "Button_OK_Click")
                End If
                Exit Sub
            End If
        Next
    End Sub

    Private Sub tDW_Msg_Tick(sender As Object, e As EventArgs) Handles tDW_Msg.Tick
        MsgBox_OK()
    End Sub

    'A size named like the selected row is refused on Add; a user material's type rows carry its own name.
    Public Sub Test_DataWizard_Sizes()
        Fresh_Folders("datawizard_sizes")
        Start_Init()
        iCMatAnz = 1 : sCMat(1, 0) = "C_1" : sCMat(1, 1) = "Eigenwerkstoff" : sCMat(1, 4) = "1" : sCMat(1, 7) = "7.85"
        tDW_Size = New Timer With {.Interval = 100} : tDW_Msg = New Timer With {.Interval = 100}
        tDW_Size.Start() : tDW_Msg.Start()
        iDW_HAuswahl = 4 : iDataWizard_Mode = 1
        Dim w As New frm_sysalio_datawizard_edit
        w.Show()
        w.TextBox_HZ.Text = "Testrohr"
        iDW_MatAddTableNo = 1 : iDW_MatAddIndex = 1 : Run(w, "Material_Add")
        iDW_MatAddTableNo = 2 : iDW_MatAddIndex = 1 : Run(w, "Material_Add")
        sDW_Answers = New String() {"60.3x4", "60.3x4", "", "48.3x4"} : iDW_Answer = 0
        Run(w, "Button_Dim_Add_Click")
        Run(w, "Button_Dim_Add_Click")
        Check(iDW_TypAnz = 1 And iDW_Answer = 3, "a second 60.3x4 is refused")
        Run(w, "Button_Dim_Insert_Click")
        Check(sDW_Typ(1, 1) = "48.3x4 - S235JR" And sDW_Typ(2, 1) = "48.3x4 - Eigenwerkstoff" And sDW_Typ(4, 1) = "60.3x4 - Eigenwerkstoff", "type rows: " & sDW_Typ(2, 1) & " / " & sDW_Typ(4, 1))
        'A user material no longer in c_material weighs with its own stored size, not the one before it.
        iCMatAnz = 2 : sCMat(2, 0) = "C_2" : sCMat(2, 1) = "Alu" : sCMat(2, 4) = "1" : sCMat(2, 7) = "2.7"
        iDW_MatAddTableNo = 2 : iDW_MatAddIndex = 2 : Run(w, "Material_Add")
        iCMatAnz = 1 : iDW_AutoCalc(0) = 1 : iDW_GeoAnz = 2 : sDW_GeoTypUnit(0, 1) = "11" : sDW_GeoData(1, 1) = "10"
        sDW_Answers = New String() {"48.3x4"} : iDW_Answer = 0 : iDW_Dim_Index = 1
        Run(w, "Dim_Edit")
        Check(Val(sDW_Typ(2, 6)) = 7.85 And Val(sDW_Typ(3, 6)) = 2.7, "weights: " & sDW_Typ(2, 6) & " / " & sDW_Typ(3, 6))
        'The clamp allowance set on all rows is the tidied box, not the keys as typed.
        w.TextBox_ClampAdd.Text = "12."
        Run(w, "TextBox_ClampAdd_KeyUp", Nothing, New KeyEventArgs(Keys.OemPeriod)) : Run(w, "TextBox_ClampAdd_Leave")
        Run(w, "Button_SetAll_ClampAdd_Click")
        Check(sDW_Typ(1, 11) = "12" And sDW_Typ(6, 11) = "12", "clamp allowance: " & sDW_Typ(1, 11))
        w.Dispose()
        'Thirty digits left in a size box stay as typed instead of crashing the dialog.
        Dim d As New frm_sysalio_datawizard_dim
        d.TextBox_Dim19.Text = New String("9"c, 30) : Run(d, "TextBox_Dim19_Leave")
        Check(d.TextBox_Dim19.Text = New String("9"c, 30), "thirty digits")
        d.Dispose()
        tDW_Size.Stop() : tDW_Msg.Stop()
    End Sub
End Module

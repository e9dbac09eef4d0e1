Partial Module mdl_basic_ini

    ''' <summary>
    ''' Writes the settings back in the rows and columns Ini_Load reads them from. The file itself
    ''' (or the program's template when it is missing or older and shorter) is read first, so the
    ''' labels in column 0 and every cell Ini_Load does not read stay as they were. Booleans are
    ''' written as 1/0 and every empty cell as "-".
    ''' </summary>
    Public Sub Ini_Save(ByVal sFName As String)
        Dim iRow As Integer
        Dim iRowLast As Integer

        If FileExists(sFName) Then DB_Load(sFName, vbTab)
        If Not FileExists(sFName) OrElse iDB_Field_ZeilenCount < 234 Then
            DB_Load(Application.StartupPath & "\ini\PreCut\sysalio.ini", vbTab)
        End If

        sDB_Field(0, 1) = Application.ProductVersion
        ' The edition key: "as" Pro, "bs4" Basic, any other value Standard.
        If bASteel_Pro Then
            sDB_Field(0, 2) = "as"
        ElseIf bSYSALIO_BasicEdition Then
            sDB_Field(0, 2) = "bs4"
        ElseIf sDB_Field(0, 2) = "as" Or sDB_Field(0, 2) = "bs4" Then
            sDB_Field(0, 2) = "st4"
        End If

        sDB_Field(1, 1) = sSerialNoIni
        sDB_Field(2, 1) = sTStamp
        sDB_Field(3, 1) = lRuns.ToString
        sDB_Field(3, 3) = iCutCalcMode.ToString
        sDB_Field(3, 4) = Ini_Flag(bCutCalc_ShowSettingsSFP)
        sDB_Field(4, 1) = sLanguage
        sDB_Field(4, 3) = sLL_Radio
        sDB_Field(4, 4) = sLL_Check
        sDB_Field(5, 1) = Ini_Flag(bSetAutoUpdateCheck)
        sDB_Field(5, 2) = Ini_Flag(bUpdate_ExchangeRates)
        sDB_Field(6, 1) = sUserDataFolder
        sDB_Field(6, 3) = Ini_Flag(bBigFonts)
        sDB_Field(7, 1) = Ini_Flag(bDS_ShowPDF_Button)
        sDB_Field(7, 2) = sDS_PDF_BasePath
        sDB_Field(7, 3) = iPDF_Rule_SubPath.ToString
        sDB_Field(7, 4) = iPDF_SubPathLength.ToString
        sDB_Field(8, 1) = iPDF_Rule_FileName.ToString
        sDB_Field(8, 2) = sDS_PDF_LinkChar
        sDB_Field(8, 3) = Ini_Flag(bPartsList_ShowPDF_Button)
        For i = 1 To 4
            sDB_Field(9, i) = sPE_Tol_Default(i)
        Next
        sDB_Field(10, 1) = iDec.ToString
        sDB_Field(11, 1) = iUnit_Volume_Pointer.ToString
        sDB_Field(11, 2) = iUnit_Mass.ToString
        ' The price unit cell keeps the chosen currency row (0 or 1 = EUR), see Start_Init.
        iUnit_Price = iCurrencyPointer
        sDB_Field(11, 3) = iUnit_Price.ToString
        sDB_Field(11, 4) = iUnit_Area_Pointer.ToString
        sDB_Field(12, 1) = Ini_Flag(bUse_CutAdd_General)
        sDB_Field(12, 2) = sCutAdd_General
        sDB_Field(13, 1) = iUnit_Area_Pointer_PartsList.ToString
        sDB_Field(13, 2) = iUnit_Volume_Pointer_PartsList.ToString
        sDB_Field(14, 1) = Ini_Flag(bMainWindow_maximized)
        sDB_Field(14, 2) = iMainWindow_width.ToString
        sDB_Field(14, 3) = iMainWindow_height.ToString
        sDB_Field(15, 1) = Ini_Flag(bUse_ClampAdd)
        sDB_Field(15, 2) = Ini_Flag(bUse_ClampAdd_Default)
        sDB_Field(15, 3) = Str(dClampAdd_Default).Trim
        sDB_Field(15, 4) = Ini_Flag(bIgnoreClampAdd)
        sDB_Field(16, 1) = Ini_Flag(bUse_EndAdd)
        sDB_Field(16, 2) = Ini_Flag(bUse_EndAdd_Default)
        sDB_Field(16, 3) = Str(dEndAdd_Default).Trim
        sDB_Field(16, 4) = Ini_Flag(bBar_GFX_RL)

        iRow = 24
        For x = 0 To 32
            iRow = iRow + 1
            Ini_Col(iRow, iPartsList_ColWidth(x), iPartsList_ColPos(x), bPartsList_ColVisible(x), bPartsList_ColUnitVisible(x))
        Next x
        sDB_Field(58, 1) = Ini_Flag(bPartsList_CopyProjectDescription)
        sDB_Field(59, 1) = Ini_Flag(bPartsList_CopyTName)
        sDB_Field(60, 1) = Ini_Flag(bPartsList_CopyHeaders)
        sDB_Field(60, 2) = Ini_Flag(bPartsList_Show_AlphaBetaAlt)
        sDB_Field(61, 1) = Ini_Flag(bPartsList_PrintProjectDescription)
        sDB_Field(62, 1) = iPartsList_PrintFont.ToString
        sDB_Field(62, 2) = iPartsList_PrinterOrientation.ToString
        sDB_Field(62, 3) = iPartsList_GFX_PrintSize.ToString
        sDB_Field(62, 4) = sPartsList_PrintColAlignment

        iRow = 62
        For x = 0 To 24
            iRow = iRow + 1
            Ini_Col(iRow, iCutList_ColWidth(x), iCutList_ColPos(x), bCutList_ColVisible(x), bCutList_ColUnitVisible(x))
        Next x
        sDB_Field(88, 1) = Ini_Flag(bCutList_CopyProjectDescription)
        sDB_Field(88, 3) = Ini_Flag(bCutList_ShowSum)
        sDB_Field(89, 1) = Ini_Flag(bCutList_CopyTName)
        sDB_Field(89, 2) = Ini_Flag(bCutList_CopyAddInfo)
        sDB_Field(90, 1) = Ini_Flag(bCutList_CopyHeaders)
        sDB_Field(90, 2) = Ini_Flag(bCutList_Show_AlphaBetaAlt)
        sDB_Field(91, 1) = Ini_Flag(bCutList_PrintProjectDescription)
        sDB_Field(91, 2) = iPrint_CutListBar_Sum_Mode.ToString
        sDB_Field(92, 1) = iCutList_PrintFont.ToString
        sDB_Field(92, 2) = iCutList_PrinterOrientation.ToString
        sDB_Field(92, 3) = iCutList_GFX_PrintSize.ToString
        sDB_Field(93, 1) = Ini_Flag(bCutList_PrintColDone)
        sDB_Field(93, 2) = iCutList_ColDone_Wide.ToString
        sDB_Field(93, 3) = Ini_Flag(bCutListBar_Sum)

        iRow = 93
        For x = 0 To 20
            iRow = iRow + 1
            Ini_Col(iRow, iOffCutList_ColWidth(x), iOffCutList_ColPos(x), bOffCutList_ColVisible(x), bOffCutList_ColUnitVisible(x))
        Next x
        sDB_Field(115, 1) = Ini_Flag(bOffCutList_CopyProjectDescription)
        sDB_Field(115, 3) = Ini_Flag(bOffCutList_ShowSum)
        sDB_Field(116, 1) = Ini_Flag(bOffCutList_CopyTName)
        sDB_Field(117, 1) = Ini_Flag(bOffCutList_CopyHeaders)
        sDB_Field(118, 1) = Ini_Flag(bOffCutList_PrintProjectDescription)
        sDB_Field(119, 1) = iOffCutList_PrintFont.ToString
        sDB_Field(119, 2) = iOffCutList_PrinterOrientation.ToString
        sDB_Field(119, 3) = iOffCutList_GFX_PrintSize.ToString

        iRow = 119
        For x = 0 To 20
            iRow = iRow + 1
            Ini_Col(iRow, iOrderList_ColWidth(x), iOrderList_ColPos(x), bOrderList_ColVisible(x), bOrderList_ColUnitVisible(x))
        Next x
        sDB_Field(141, 1) = Ini_Flag(bOrderList_CopyProjectDescription)
        sDB_Field(141, 3) = Ini_Flag(bOrderList_ShowSum)
        sDB_Field(142, 1) = Ini_Flag(bOrderList_CopyTName)
        sDB_Field(143, 1) = Ini_Flag(bOrderList_CopyHeaders)
        sDB_Field(144, 1) = Ini_Flag(bOrderList_PrintProjectDescription)
        sDB_Field(145, 1) = iOrderList_PrintFont.ToString
        sDB_Field(145, 2) = iOrderList_PrinterOrientation.ToString
        sDB_Field(145, 3) = iOrderList_GFX_PrintSize.ToString
        sDB_Field(146, 1) = Ini_Flag(bPrintLogo)
        sDB_Field(146, 2) = sLogoFileName

        iRow = 146
        For x = 0 To 32
            iRow = iRow + 1
            sDB_Field(iRow, 1) = Ini_Flag(bPartsList_ImportCol(x))
            sDB_Field(iRow, 2) = Ini_Flag(bPartsList_ExportCol(x))
            sDB_Field(iRow, 3) = Ini_Flag(bPartsList_ExportUnitCol(x))
            If x = 0 Then sDB_Field(iRow, 4) = iImport_SortMode.ToString
            If x >= 1 And x <= 7 Then sDB_Field(iRow, 4) = iImport_Sequence(x).ToString
        Next x
        sDB_Field(180, 1) = Ini_Flag(bImport_ShowSaveDialog)
        sDB_Field(180, 2) = Ini_Flag(bPartsList_ExportProjectDescription)
        sDB_Field(180, 3) = iImport_Separator.ToString
        sDB_Field(180, 4) = sAS_PD_Print
        sDB_Field(181, 1) = Ini_Flag(bSYSALIO_Import_Pos_Adjusting)
        sDB_Field(181, 2) = Ini_Flag(bPartsList_ExportTName)
        sDB_Field(181, 3) = iImport_DecimalSeparator.ToString
        sDB_Field(182, 1) = Ini_Flag(bImport_DeleteColumnHeader)
        sDB_Field(182, 2) = Ini_Flag(bPartsList_ExportHeaders)
        sDB_Field(182, 3) = Ini_Flag(bImport_RemoveQuotes)
        sDB_Field(182, 4) = Ini_Flag(bASteel_Override_PD)
        sDB_Field(183, 1) = iImp_Config_UseConfigurationFile.ToString
        sDB_Field(184, 1) = sImp_Config_FileNameFull

        For x = 0 To 18
            sDB_Field(193 + x, 1) = sStBar_Default(x)
        Next x

        sDB_Field(222, 1) = Ini_Flag(bDelQuest)
        sDB_Field(222, 3) = Ini_Flag(bPartEditAddAlwaysExtended)
        sDB_Field(223, 1) = Ini_Flag(bLoadLast)
        ' At most as many recent files as the grid has rows below row 224.
        If iRecentMax > iDB_Field_ZeilenCount - 225 Then iRecentMax = iDB_Field_ZeilenCount - 225
        sDB_Field(224, 1) = iRecentMax.ToString
        For i = 0 To iRecentMax - 1
            sDB_Field(225 + i, 1) = sRecent4(i)
        Next

        ' The template's 10 recent rows are written even when fewer are in use.
        iRowLast = 224 + iRecentMax
        If iRowLast < 234 Then iRowLast = 234
        For iRow = 0 To iRowLast
            ' DB_Load leaves the LF of the CR LF line end in column 0; it must not pile up.
            If sDB_Field(iRow, 0) <> "" Then sDB_Field(iRow, 0) = sDB_Field(iRow, 0).Replace(vbLf, "")
            For x = 0 To 4
                If sDB_Field(iRow, x) = "" Then sDB_Field(iRow, x) = "-"
            Next x
        Next iRow

        DB_Save(sFName, vbTab, iRowLast, 4)
    End Sub

    Private Function Ini_Flag(ByVal bFlag As Boolean) As String
        If bFlag Then Return "1"
        Return "0"
    End Function

    ''' <summary>One list column: width, position, visible, unit visible.</summary>
    Private Sub Ini_Col(ByVal iRow As Integer, ByVal iWidth As Integer, ByVal iPos As Integer, ByVal bVisible As Boolean, ByVal bUnitVisible As Boolean)
        sDB_Field(iRow, 1) = iWidth.ToString
        sDB_Field(iRow, 2) = iPos.ToString
        sDB_Field(iRow, 3) = Ini_Flag(bVisible)
        sDB_Field(iRow, 4) = Ini_Flag(bUnitVisible)
    End Sub

    ''' <summary>
    ''' Reads the currency table: row 0 holds the tag, the count and the date of the rates, rows 1 to
    ''' count hold number, symbol, rate per 1 EUR, name and ISO code. A missing file is read from the
    ''' program's template.
    ''' </summary>
    Public Sub Currencies_Load(ByVal sFName As String)
        If Not FileExists(sFName) Then sFName = Application.StartupPath & "\ini\PreCut\currencies.rdb"
        DB_Load(sFName, vbTab)
        iCurrencyCount = Val(sDB_Field(0, 1))
        sCurrencyDate = sDB_Field(0, 2)
        For i1 = 1 To iCurrencyCount
            For i2 = 0 To 4
                sCurrencyField(i1, i2) = sDB_Field(i1, i2).Replace(vbLf, "")
            Next
        Next
    End Sub

    ''' <summary>Writes the currency table in the layout Currencies_Load reads, dated today.</summary>
    Public Sub Currencies_Save(ByVal sFName As String)
        sCurrencyDate = Now.ToShortDateString
        ReDim sDB_Field(iCurrencyCount, 4)
        sDB_Field(0, 0) = "SYSALIO046-Currencies"
        sDB_Field(0, 1) = iCurrencyCount.ToString
        sDB_Field(0, 2) = sCurrencyDate
        sDB_Field(0, 3) = "-"
        sDB_Field(0, 4) = "-"
        For i1 = 1 To iCurrencyCount
            For i2 = 0 To 4
                sDB_Field(i1, i2) = sCurrencyField(i1, i2)
            Next
        Next
        DB_Save(sFName, vbTab, iCurrencyCount, 4)
    End Sub

    ''' <summary>
    ''' The start without the window: user folders and first-start copies, settings, language,
    ''' licence state, lookup tables, currencies and databases. Ini_Load must come before the
    ''' licence check (edition key and serial), and every table loader after Ini_Load, because each
    ''' of them overwrites sDB_Field.
    ''' </summary>
    Public Sub Start_Init()
        Dim sPreCut As String = sAppDataFolder & "\PreCut"

        IO.Directory.CreateDirectory(sPreCut)
        Start_CopyMissing(Application.StartupPath & "\ini\PreCut\sysalio.ini", sPreCut & "\sysalio.ini")
        Start_CopyMissing(Application.StartupPath & "\ini\PreCut\currencies.rdb", sPreCut & "\currencies.rdb")
        ' Without a registration the check reads this placeholder and refuses (shareware).
        If Not FileExists(sPreCut & "\pcoreg.ini") Then
            ReDim sDB_Field(3, 1)
            sDB_Field(0, 0) = "name:"
            sDB_Field(0, 1) = "-"
            sDB_Field(1, 0) = "c-no.:"
            sDB_Field(1, 1) = "-"
            sDB_Field(2, 0) = "code:"
            sDB_Field(2, 1) = "-"
            sDB_Field(3, 0) = "lic:"
            sDB_Field(3, 1) = "AAKAAXAAAA"
            DB_Save(sPreCut & "\pcoreg.ini", vbTab, 3, 1)
        End If

        ReDim sKey(4)
        KeyField_Def()
        Ini_Load(sPreCut & "\sysalio.ini")

        lRuns = lRuns + 1
        If sTStamp = "" Or sTStamp = "-" Then sTStamp = Now.ToShortDateString

        LanguageFile_Load()

        Check_Version()
        If Val(sLicNr) = 71 Then Check_STE_LicExpired()
        bExpired = bLic_STE_Expired

        Units_BasicPrice_Load()
        Units_Length_Load()
        Units_Area_Load()
        Units_Volume_Load()
        Units_Mass_Load()
        Technical_Values_Load()
        VF_Types_Load()
        AreaCalc_Types_Load()
        SpecialChars_Load()
        ' The ISO 2768 tolerance tables, read by the part editor, the imports and the tolerance calculator.
        frm_sysalio_tolerance_calc.TC_DataSet()
        Currencies_Load(sPreCut & "\currencies.rdb")
        ' The chosen currency is kept in the ini's price-unit cell (Ini_Save); 0 means EUR.
        iCurrencyPointer = iUnit_Price
        If iCurrencyPointer < 1 Or iCurrencyPointer > iCurrencyCount Then iCurrencyPointer = 1

        ' The standard bar starts from the program's default set until a project brings its own.
        For i = 1 To 18
            sStBar_Profil_Typ(i) = sStBar_Default(i)
        Next
        Set_StandardProps()

        ' Ini_Load may have moved the user data folder.
        IO.Directory.CreateDirectory(sUserDataFolder)
        For Each sDB As String In {"s_material.rdb", "c_material.rdb", "sfp-01.rdb", "sfp-04.rdb", "sfp-07.rdb", "sfp-08.rdb", "sfp-09.rdb"}
            Start_CopyMissing(Application.StartupPath & "\data\db\" & sDB, sUserDataFolder & "\" & sDB)
        Next
        If FileExists(sUserDataFolder & "\s_material.rdb") Then S_Mat_Load(sUserDataFolder & "\s_material.rdb")
        If FileExists(sUserDataFolder & "\c_material.rdb") Then C_Mat_Load(sUserDataFolder & "\c_material.rdb")
        If FileExists(sUserDataFolder & "\sfp-01.rdb") Then S_Profile_Load(sUserDataFolder & "\sfp-01.rdb")
        If FileExists(sUserDataFolder & "\sfp-04.rdb") Then C_Profile_Load(sUserDataFolder & "\sfp-04.rdb")
        If FileExists(sUserDataFolder & "\sfp-07.rdb") Then VA_Profile_Load(sUserDataFolder & "\sfp-07.rdb")
        If FileExists(sUserDataFolder & "\sfp-08.rdb") Then Alu_Profile_Load(sUserDataFolder & "\sfp-08.rdb")
        If FileExists(sUserDataFolder & "\sfp-09.rdb") Then Brass_Profile_Load(sUserDataFolder & "\sfp-09.rdb")

        ' Values no file holds.
        iPartsList_CountMax = UBound(sSYSALIO_PartsList, 1)
        sUnit_Length = "mm"
        sUnit_Mass = "kg"
        sVC_Version = Application.ProductVersion
        ' Keys allowed in the registration fields; Chr(8) is the backspace.
        sTXT_KdName = sKey(1) & Chr(8)
        sTXT_KdNr = "0123456789" & Chr(8)
        sTXT_Key = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789" & Chr(8)
        ' The dialogs keep the designer's scaling.
        iASM_Other(0) = AutoScaleMode.Dpi
        iASM_Other(1) = 0
    End Sub

    Private Sub Start_CopyMissing(ByVal sSource As String, ByVal sTarget As String)
        If Not FileExists(sTarget) And FileExists(sSource) Then IO.File.Copy(sSource, sTarget)
    End Sub

End Module

'The start on a fresh user folder, the settings ini and the licence state.
Module Test_Start

    Public Sub Test_Start_Fresh()
        Fresh_Folders("start")
        Start_Init()
        ' The fresh start copies the ini into the new user folder.
        Dim sIni As String = IO.Path.Combine(sAppDataFolder, "PreCut", "sysalio.ini")
        Check(IO.File.Exists(sIni), "ini copied")
        Check(IO.File.Exists(IO.Path.Combine(sAppDataFolder, "PreCut", "pcoreg.ini")), "pcoreg placeholder")
        Check(bShareware, "unregistered start is the shareware version")
        Check(Not bExpired, "not expired")
        ' A timestamp other than "-" shows the first run was recorded.
        Check(lRuns = 1 And sTStamp <> "-", "first run counted")
        Check(iPartsList_CountMax = 20000, "parts list capacity")
        Check(iCurrencyCount = 13 And sCurrencyField(1, 4) = "EUR" And iCurrencyPointer = 1, "currencies")

        ' What Ini_Save writes, Ini_Load reads back.
        iCurrencyPointer = 3
        iMainWindow_width = 1111
        bLoadLast = True
        iCutList_ColWidth(7) = 77
        sStBar_Default(18) = "7000"
        Ini_Save(sIni)
        ' Two tabs in a row would mean an empty field was written.
        Check(IO.File.ReadAllText(sIni).Contains(vbTab & vbTab) = False, "no empty cell")
        ' Cleared so the values checked after the next start must come from the saved ini.
        iMainWindow_width = 0
        bLoadLast = False
        iCutList_ColWidth(7) = 0
        Start_Init()
        Check(lRuns = 2, "second run counted")
        Check(iMainWindow_width = 1111 And bLoadLast And iCutList_ColWidth(7) = 77, "settings read back")
        ' The standard length is derived from the saved default value 7000 when the ini is loaded.
        Check(sStBar_Default(18) = "7000" And dStdBar_Length = 7000, "standard bar read back")
        Check(iCurrencyPointer = 3, "currency kept")
        Check(sSerialNoIni = "-" And Not bASteel_Pro And Not bSYSALIO_BasicEdition, "serial and edition kept")
    End Sub

End Module

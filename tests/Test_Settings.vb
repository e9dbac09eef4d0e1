'General settings, exchange rates (ECB stand-in), standard and view properties.
Module Test_Settings

    'The stand-in of the ECB's daily file as a file:// URL.
    Function Stub_URL() As String
        Return New Uri(IO.Path.GetFullPath(IO.Path.Combine(Application.StartupPath, "..", "..", "..", "stubs", "ecb", "eurofxref-daily.xml"))).AbsoluteUri
    End Function

    Public Sub Test_Settings_EZB()
        ' Saved first so the Finally block restores it even if Get_EZB or a check throws;
        ' otherwise the unreachable URL would stay set for the tests that follow.
        Dim sURL_Old As String = Global.sysalio.My.MySettings.Default.EZB_URL
        Try
            ' Unreachable: the flag is set, the rates stay.
            Global.sysalio.My.MySettings.Default("EZB_URL") = "http://127.0.0.1:9/eurofxref-daily.xml"
            ' Sentinel values: if a failed download overwrote the table, the count 25 or the CHF
            ' entry in row 10 would change and the second check would fail.
            iECB_CCount = 25 : sCurrencyRate(10, 0) = "CHF"
            Get_EZB()
            Check(bExchangeRates_UpdateError, "error flag")
            Check(iECB_CCount = 25 And sCurrencyRate(10, 0) = "CHF", "old rates kept")
        Finally
            Global.sysalio.My.MySettings.Default("EZB_URL") = sURL_Old
        End Try
    End Sub

    Function Ini_Cell(ByVal iRow As Integer, ByVal iCol As Integer) As String
        ' Rereads the ini on every call; iRow is the zero-based line and iCol the zero-based tab
        ' field, so Ini_Cell(4, 1) is the second field of the fifth line, and an index past the
        ' end throws instead of returning empty.
        Return IO.File.ReadAllLines(IO.Path.Combine(sAppDataFolder, "PreCut", "sysalio.ini"))(iRow).Split(ControlChars.Tab)(iCol)
    End Function

    Public Sub Test_Settings_General()
        ' A separate user folder per test, then Start_Init, so each test starts from a freshly
        ' copied ini.
        Fresh_Folders("settings")
        Start_Init()
        ' The language switches live and Cancel goes back.
        Dim f As New frm_sysalio_settings
        f.Show()
        f.ComboBox_Language.SelectedItem = "english"
        ' The language changes as soon as the combo changes, before any Apply, so both the shared
        ' strings and the dialog's own captions must already be English.
        Check(sLanguage = "en" And sLX_General(11) = "Cancel" And f.Button_Apply.Text = "Apply", "live English")
        Run(f, "Button_Cancel_Click")
        ' Cancel must restore German in both the language code and the loaded strings.
        Check(sLanguage = "de" And sLX_General(11) = "Abbrechen", "Cancel goes back")

        ' A new instance, because the first dialog was closed by Cancel.
        f = New frm_sysalio_settings
        f.Show()
        f.ComboBox_Language.SelectedItem = "english"
        f.ComboBox_CurrencyBaseUnit.SelectedIndex = 2
        f.CheckBox_LoadLast.Checked = True
        f.CheckBox_VCheck.Checked = False
        f.RadioButton_BF1.Checked = True
        f.RadioButtonTol2.Checked = True
        f.ComboBox_TolClass.SelectedIndex = 3
        Run(f, "Button_Apply_Click")
        ' The expected cells are fixed ini positions; a change to the ini row layout moves them
        ' and breaks this check, not the settings themselves.
        Check(Ini_Cell(4, 1) = "en" And Ini_Cell(11, 3) = "3" And Ini_Cell(223, 1) = "1" And Ini_Cell(9, 1) = "2" And Ini_Cell(9, 2) = "3", "ini written")
        ' Apply left the program in English, so German is restored and reloaded for the tests that
        ' follow.
        sLanguage = "de" : LanguageFile_Load()
    End Sub

    Public Sub Test_Settings_ExchangeRates()
        Dim sURL_Old As String = Global.sysalio.My.MySettings.Default.EZB_URL
        Fresh_Folders("rates")
        Start_Init()
        Try
            ' The rate dialog reads the URL from the settings, so ECB_Update parses the local stub
            ' file.
            Global.sysalio.My.MySettings.Default("EZB_URL") = Stub_URL()
            Dim f As New frm_sysalio_exchange_rates
            f.Show()
            f.ECB_Update()
            f.CheckBox_Update.Checked = True
            Run(f, "Button_Apply_Click")
        Finally
            Global.sysalio.My.MySettings.Default("EZB_URL") = sURL_Old
        End Try
        ' Zeroed before reloading, so the value checked next must come from the saved currencies
        ' file and not from memory.
        sCurrencyField(3, 2) = "0"
        Currencies_Load(sAppDataFolder & "\PreCut\currencies.rdb")
        ' Rows 3 and 2 carry the stub's rates, while row 11 keeps 98.4, the rate the check message
        ' calls RUB kept.
        Check(iCurrencyCount = 13 And sCurrencyField(3, 2) = "1.1512" And sCurrencyField(2, 2) = "0.9329" And sCurrencyField(11, 2) = "98.4", "rates saved, RUB kept")
        ' The currency date becomes today's short date, and ticking auto-update writes 1 into the
        ' fifth line's third field.
        Check(sCurrencyDate = Now.ToShortDateString And Ini_Cell(5, 2) = "1", "date and auto-update flag")
    End Sub

    Public Sub Test_Settings_StandardProps()
        Fresh_Folders("stdprops")
        Start_Init()
        Dim f As New frm_sysalio_standardprops
        f.Show()
        f.TextBox_HZ.Text = "Flat bar 40x5"
        f.TextBox_Length.Text = "6500"
        Run(f, "Button_Apply_Click")
        ' Apply both raises the changed flag and puts the profile into slot 1, with the length
        ' text parsed to 6500.
        Check(bStdBar_Changed And sStBar_Profil_Typ(1) = "Flat bar 40x5" And dStdBar_Length = 6500, "standard bar in use")
        Check(Ini_Cell(194, 1) = "Flat bar 40x5" And Ini_Cell(211, 1) = "6500", "ini written")
    End Sub

    Public Sub Test_Settings_ViewProps()
        Fresh_Folders("viewprops")
        Start_Init()
        ' The main window's grid as its Load fills it.
        bStart = True
        Global.sysalio.My.MyProject.Forms.frm_sysalio_main.Fill_DGV_PartsList()
        bStart = False
        ' Mode 1, parts list: the complementary-angle option follows the angle column (CheckBox10).
        bPartsList_ColVisible(17) = True
        bPartsList_ColVisible(19) = False
        ' As the main window's button does.
        iViewPropMode = 1
        bViewProps_Start = True
        Dim f As New frm_sysalio_viewprops
        f.Show()
        Check(f.Panel25.Enabled, "sub-option from the angle column")
        f.CheckBox3.Checked = False
        ' Flips whatever state it had, so the caption check holds whichever unit was set before.
        f.CheckBoxU8.Checked = Not f.CheckBoxU8.Checked
        Check(f.CheckBox8.Text.EndsWith("[mm]") = Not f.CheckBoxU8.Checked, "caption follows the unit tick")
        f.Button_CA1_2.PerformClick()
        f.ComboBox_Unit_Ao.SelectedIndex = 2
        f.RadioButton3.Checked = True
        Run(f, "Button_Apply_Click")
        Check(bViewProps_Apply And Not bPartsList_ColVisible(3) And iPartsList_PrintColAlignment(1) = 2, "applied")
        Check(Not Global.sysalio.My.MyProject.Forms.frm_sysalio_main.DataGridView_PartList.Columns("C3").Visible, "grid follows")
        Check(Ini_Cell(28, 3) = "0" And Ini_Cell(62, 4).StartsWith("2") And Ini_Cell(13, 1) = "3" And Ini_Cell(62, 2) = "1", "ini written")
        ' Reloading from the ini proves that the applied values were saved and are not only held
        ' in memory.
        Start_Init()
        Check(Not bPartsList_ColVisible(3) And iPartsList_PrintColAlignment(1) = 2 And iUnit_Area_Pointer_PartsList = 3, "read back")
        ' Portrait warning: mE/mG, Ao/AoG and VE/VG are two columns each.
        For X As Integer = 0 To 32
            ' Hides all 33 columns, so the warning check below counts only the columns ticked
            ' next.
            bPartsList_ColVisible(X) = False
        Next
        bViewProps_Start = True
        f = New frm_sysalio_viewprops
        f.Show()
        f.RadioButton3.Checked = True
        f.CheckBox_Ao_AoG.Checked = True
        f.CheckBox_VE_VG.Checked = True
        Check(Not f.PictureBox_Warning.Visible, "quantity plus Ao/AoG and VE/VG: 5 columns, no warning")
        f.CheckBox_mE_mG.Checked = True
        Check(f.PictureBox_Warning.Visible, "plus mE/mG: 7 columns, warning")
        ' Disposed because this dialog is never closed through its own buttons.
        f.Dispose()
    End Sub

    'A standard-bar price in "US $/m" is converted with the US dollar rate: 2.5 US$/m x 1200 mm shown in US$ is 3.00.
    Public Sub Test_Settings_PriceUnit_USD()
        Fresh_Folders("price_usd")
        Start_Init()
        Dim f As New frm_sysalio_standardprops
        f.Show()
        f.ComboBox_Unit_BasicPrice.SelectedItem = "US $/m"
        f.TextBox_BasicPrice.Text = "2.5"
        Run(f, "Button_Apply_Click")
        f.Dispose()
        ' Keeps the last row whose code is USD; with no such row the pointer stays unchanged.
        For i As Integer = 1 To iCurrencyCount
            If sCurrencyField(i, 4) = "USD" Then iCurrencyPointer = i
        Next
        bPartEditAddAlwaysExtended = False
        iPartEditMode = 1
        Dim p As New frm_sysalio_partedit
        ' Load is invoked directly without showing the form, so the mode and extended flag must be
        ' set before it.
        Run(p, "frm_sysalio_partedit_Load")
        p.TextBox_Length.Text = "1200"
        ' The Leave handler recomputes the price from the length: 2.5 US$/m x 1.2 m = 3.00.
        Run(p, "TextBox_Length_Leave")
        ' Commas are turned into dots because Val reads only a dot as the decimal separator.
        Check(Val(Replace(p.Label_EPreis_Wert.Text, ",", ".")) = 3, "3.00 US$, got " & p.Label_EPreis_Wert.Text)
        ' Resets the pointer to row 1, the EUR row after a fresh start, for later tests.
        iCurrencyPointer = 1
    End Sub

    ''' <summary>
    ''' While it runs, it answers a blocking message box every 100 ms so Run can return.
    ''' </summary>
    Private WithEvents tMsgOK As Windows.Forms.Timer

    'Answers the program's message boxes with their first button (OK).
    Private Sub tMsgOK_Tick(sender As Object, e As EventArgs) Handles tMsgOK.Tick
        MsgBox_OK()
    End Sub

    'Cancel after a refused Apply (message 89: manual tolerance -0.5 / -0.2) keeps the tolerance default.
    Public Sub Test_Settings_Cancel_After_Refused_Apply()
        Fresh_Folders("settings_refused")
        Start_Init()
        ' Sentinel, so any change made by the refused Apply would show in the final check.
        sPE_Tol_Default(1) = "1"
        If tMsgOK Is Nothing Then tMsgOK = New Windows.Forms.Timer With {.Interval = 100}
        ' Started before Apply, because the message box blocks the test; its message loop still
        ' lets this timer tick.
        tMsgOK.Start()
        Dim f As New frm_sysalio_settings
        f.Show()
        f.RadioButtonTol3.Checked = True
        f.RadioButtonTol1_Minus.Checked = True
        f.RadioButtonTol2_Minus.Checked = True
        f.TextBox_LTol1.Text = "0.5"
        f.TextBox_LTol2.Text = "0.2"
        Run(f, "Button_Apply_Click")
        Check(f.Visible, "refused Apply leaves the dialog open")
        Run(f, "Button_Cancel_Click")
        ' Stopped so later tests' message boxes are not answered automatically.
        tMsgOK.Stop()
        Check(sPE_Tol_Default(1) = "1", "tolerance mode kept, got " & sPE_Tol_Default(1))
    End Sub

End Module

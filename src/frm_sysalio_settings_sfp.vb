' Load fills the controls while bSettings_SFP_Start is True, so the change events raised by that
' filling only rearrange panels and do not enable Button_Apply. After Load, each change handler
' enables Apply, and the CutAdd, EndAdd, ClampAdd, CheckBox_LL and ViewMode manager routines keep
' dependent panels, icons, the locking of the length check boxes and the window width in step with
' the current choices. Apply and Calc both run Actualize_SFP_Settings, which checks the input and
' writes everything back only if the checks pass; otherwise it shows a message and the form stays
' open. The three numeric text boxes share one set of KeyPress and Leave rules, which keep their
' text readable by Val with a point as the decimal separator.
Option Explicit On
Option Strict On

''' <summary>
''' Settings dialog for standard profiles. Load copies the module-level settings into the controls.
''' Only Apply or Calc, and only after the checks pass, writes them back and saves sysalio.ini.
''' </summary>
Public Class frm_sysalio_settings_sfp

    ' --- FORM-LOAD --------------------------------------------------------------------------------
    '
    Private Sub frm_sysalio_settings_sfp_Load(ByVal sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Only when the flag in slot 1 equals 1 is the form's scaling mode replaced by the value
        ' in slot 0, cast to the WinForms AutoScaleMode enum; otherwise the designer's setting
        ' stays.
        If iASM_Other(1) = 1 Then
            Me.AutoScaleMode = CType(iASM_Other(0), System.Windows.Forms.AutoScaleMode)
        End If

        ' Reset on every opening, so a Cancel from an earlier showing does not carry over; Cancel
        ' and Apply set it to True and Calc leaves it False.
        bSettings_SFP_Canceled = False
        ' Every change handler below tests this flag before enabling Apply; it must stay True
        ' until all controls are filled (it is cleared at the end of Load), or the programmatic
        ' assignments would enable Apply as if the user had changed something.
        bSettings_SFP_Start = True ' --- hiermit ist die Start-Phase hochgefahren, während der diverse Benutzereingriffe gesperrt sind
        Button_Apply.Enabled = False
        ' Mode 2 is the only start mode that shows the Calc button; any other value hides it,
        ' leaving Apply and Cancel.
        If iSettings_SFP_StartMode = 2 Then
            ' --- == von der Vorberechnung aus wird dieses Fenster eingeblendet; neben "Übernehmen" wird damit auch gleichzeitig die Berechnung angestoßen
            Button_Calc.Visible = True
        Else
            Button_Calc.Visible = False
        End If


        ' --- Schnittbreitenkompensation ---
        '
        RadioButton2.Checked = bUse_CutAdd_General : CutAdd_Manager()
        ' The stored text is shown as it was saved, without the comma-to-point conversion used for
        ' the other two boxes, because sCutAdd_General is itself the saved text of this box.
        TextBox_CutAdd.Text = sCutAdd_General


        ' --- Zuschlag für Ende/Anschnitt ---
        '
        CheckBox_UseEndAdd.Checked = bUse_EndAdd : EndAdd_Manager()
        ' Decimal.ToString follows the current culture, so on a culture with a decimal comma 2.5
        ' would read "2,5"; replacing the comma gives "2.5", which matches the point-only rule of
        ' the KeyPress handler and which Val reads back correctly.
        TextBox_EndAdd.Text = Replace(dEndAdd_Default.ToString, ",", ".")
        ' EndAdd_Manager already ran above; when this assignment toggles the pair,
        ' RadioButton_EndAdd1_CheckedChanged runs the manager again, so the panel and icon follow
        ' the default/other choice.
        RadioButton_EndAdd2.Checked = bUse_EndAdd_Default


        ' --- Klemmlänge, auch "Einspannlänge" genannt ---
        '
        CheckBox_UseClampAdd.Checked = bUse_ClampAdd : ClampAdd_Manager()
        ' Same culture-independent formatting as the end allowance, e.g. a stored 12,5 appears as
        ' "12.5".
        TextBox_ClampAdd.Text = Replace(dClampAdd_Default.ToString, ",", ".")
        RadioButton_ClampAdd2.Checked = bUse_ClampAdd_Default

        ' Whether this box can be used depends on CheckBox_UseClampAdd; ClampAdd_Manager sets its
        ' Enabled state.
        CheckBox_IgnoreClampAdd.Checked = bIgnoreClampAdd


        ' --- allg. Einstellungen zur Berechnung ---
        '     -----------------------------------

        ' --- anzuzeigendes Fenster und standardmäßig zu verwendendes Fenern positionieren ---
        Button_Focus.Top = -100
        ' Moved off the visible client area so that it can take the focus at the end of Load while
        ' unseen, leaving no text box with initial focus or selected text.
        Button_Focus.Left = -200

        ' Vertical layout: the general panel starts at 39, the button bar follows with a 1-pixel
        ' gap and the client height is the bar's top plus 44; with a panel height of 400 the bar
        ' sits at 440 and the client height becomes 484.
        Panel_General.Top = 39
        Panel_Buttonbar.Top = Panel_General.Top + Panel_General.Height + 1
        Me.ClientSize = New Size(520, Panel_Buttonbar.Top + 44)
        ' Width 520 is the narrow layout; ViewMode_Manager later widens the window to 761 for
        ' modes 3 and 4.
        Panel_General.Width = Me.ClientSize.Width
        ' With a 520-wide client this puts Cancel at 394 (116 wide, 10-pixel right margin), Apply
        ' at 272 so it ends 6 pixels before Cancel, and Calc 6 pixels left of Apply, whatever its
        ' own width is.
        Button_Apply.Left = (Me.ClientSize.Width - 116 - 116 - 6 - 10) : Button_Cancel.Left = (Me.ClientSize.Width - 116 - 10) : Button_Calc.Left = Button_Apply.Left - Button_Calc.Width - 6

        Dim oButton As Control
        ' Only Button controls in the button bar get the flat colours; any other control in that
        ' panel is left as designed.
        For Each oButton In Panel_Buttonbar.Controls
            If TypeOf oButton Is Button Then
                CType(oButton, Button).BackColor = Button_BG_Color
                CType(oButton, Button).FlatStyle = FlatStyle.Flat
                CType(oButton, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(oButton, Button).FlatAppearance.BorderSize = 1
                CType(oButton, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(oButton, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        ' Called after the layout code; all captions come from the language arrays, so no control
        ' text set in the designer survives.
        Language_Set()


        ' --- Auswahl der Zuschnittberechnungs-Variante ---
        '
        Panel_LL_Options.Top = Panel_LL.Top - 1

        ' Any stored mode other than 2, 3 or 4, including 0 or an unexpected value, selects mode
        ' 1. Checking one button raises its CheckedChanged handler, which calls ViewMode_Manager,
        ' but Apply stays disabled because of the start flag.
        Select Case iCutCalcMode
            Case 2 : RadioButton_CC2.Checked = True
            Case 3 : RadioButton_CC3.Checked = True
            Case 4 : RadioButton_CC4.Checked = True
            Case Else : RadioButton_CC1.Checked = True
        End Select


        ' sLL_Radio must hold at least 12 characters, or Substring throws. Each character goes
        ' through Val and CBool: "1" (or any non-zero digit) checks the button, "0" or a non-digit
        ' gives False. Where several characters are non-zero, radio buttons sharing one parent
        ' keep only the last one checked.
        RadioButton_LL1.Checked = CBool(Val(sLL_Radio.Substring(0, 1)))
        RadioButton_LL2.Checked = CBool(Val(sLL_Radio.Substring(1, 1)))
        RadioButton_LL3.Checked = CBool(Val(sLL_Radio.Substring(2, 1)))
        RadioButton_LL4.Checked = CBool(Val(sLL_Radio.Substring(3, 1)))
        RadioButton_LL5.Checked = CBool(Val(sLL_Radio.Substring(4, 1)))
        RadioButton_LL6.Checked = CBool(Val(sLL_Radio.Substring(5, 1)))
        RadioButton_LL8.Checked = CBool(Val(sLL_Radio.Substring(6, 1)))
        RadioButton_LL10.Checked = CBool(Val(sLL_Radio.Substring(7, 1)))
        RadioButton_LL12.Checked = CBool(Val(sLL_Radio.Substring(8, 1)))
        RadioButton_LL15.Checked = CBool(Val(sLL_Radio.Substring(9, 1)))
        RadioButton_LL18.Checked = CBool(Val(sLL_Radio.Substring(10, 1)))
        RadioButton_LL_User.Checked = CBool(Val(sLL_Radio.Substring(11, 1)))


        ' Same 12-character rule as sLL_Radio. Each assignment raises that box's CheckedChanged
        ' handler, which reruns CheckBox_LL_Manager, so iLL_CheckCounter and the locking of the
        ' unchecked boxes are already current when Load ends.
        CheckBox_LL_1000.Checked = CBool(Val(sLL_Check.Substring(0, 1)))
        CheckBox_LL_2000.Checked = CBool(Val(sLL_Check.Substring(1, 1)))
        CheckBox_LL_3000.Checked = CBool(Val(sLL_Check.Substring(2, 1)))
        CheckBox_LL_4000.Checked = CBool(Val(sLL_Check.Substring(3, 1)))
        CheckBox_LL_5000.Checked = CBool(Val(sLL_Check.Substring(4, 1)))
        CheckBox_LL_6000.Checked = CBool(Val(sLL_Check.Substring(5, 1)))
        CheckBox_LL_8000.Checked = CBool(Val(sLL_Check.Substring(6, 1)))
        CheckBox_LL_10000.Checked = CBool(Val(sLL_Check.Substring(7, 1)))
        CheckBox_LL_12000.Checked = CBool(Val(sLL_Check.Substring(8, 1)))
        CheckBox_LL_15000.Checked = CBool(Val(sLL_Check.Substring(9, 1)))
        CheckBox_LL_18000.Checked = CBool(Val(sLL_Check.Substring(10, 1)))
        CheckBox_LL_User.Checked = CBool(Val(sLL_Check.Substring(11, 1)))


        ' ViewMode_Manager is called here explicitly so that the window width and the visible
        ' length panel match the selected mode once all controls are filled.
        CheckBox_ShowSettingsSFP.Checked = bCutCalc_ShowSettingsSFP : ViewMode_Manager()

        Dim oTSS As New TabStopSorter(Me, Nothing) ' --- eine Instanz des Tabreihenfolgensortierers; stellt die Tabreihenfolge der Formularsteurelemente auf rein optische Basis um
        ' Focus goes to the hidden off-screen button placed at the start of Load.
        Button_Focus.Focus()

        ' From here on, every user change enables Apply.
        bSettings_SFP_Start = False
    End Sub

    ''' <summary>
    ''' Sets the window width from the selected calculation mode: 520 for modes 1 and 2, 761 for
    ''' modes 3 and 4. The height always stays the button bar's top plus 44. For modes 1 and 2 the
    ''' visibility of the two length panels is not changed, only the width.
    ''' </summary>
    Private Sub ViewMode_Manager()
        If RadioButton_CC1.Checked = True Then
            Me.ClientSize = New Size(520, Panel_Buttonbar.Top + 44)
        End If

        If RadioButton_CC2.Checked = True Then
            Me.ClientSize = New Size(520, Panel_Buttonbar.Top + 44)
        End If

        If RadioButton_CC3.Checked = True Then
            Me.ClientSize = New Size(761, Panel_Buttonbar.Top + 44)
            ' Load places Panel_LL_Options one pixel above Panel_LL, so the two panels overlap;
            ' mode 3 shows the radio-button list and mode 4 the check-box list, never both.
            Panel_LL_Options.Visible = True : Panel_LL.Visible = False
        End If

        If RadioButton_CC4.Checked = True Then
            Me.ClientSize = New Size(761, Panel_Buttonbar.Top + 44)
            Panel_LL_Options.Visible = False : Panel_LL.Visible = True
        End If

    End Sub


    ' --- Formularelemente in der Sprache einstellen -----------------------------------------------
    '
    Private Sub Language_Set()

        ' --- Formularname ---
        '
        Me.Text = sLX_General(1)


        ' --- Kopfzeile ---
        '
        Label_Head.Text = sLX_Settings_SFP(1)


        ' --- Allgemeine Berechnungseinstellungen ---
        '
        Label_General.Text = sLX_Settings_SFP(2)


        ' --- Schnittbreite ---
        '
        Label_CutAdd_General.Text = sLX_Settings_SFP(3)
        ' The order of these indices is not the order of the controls, e.g. the end-allowance
        ' block uses 7, 18, 8, 19 and 20; when texts are added, each control must keep its own
        ' index.
        RadioButton1.Text = sLX_Settings_SFP(4)
        RadioButton2.Text = sLX_Settings_SFP(5)
        Label_CutAdd.Text = sLX_Settings_SFP(6)


        ' --- Zuschlag für das Stangen-Ende ---
        '
        Label_EndAdd_General.Text = sLX_Settings_SFP(7)
        CheckBox_UseEndAdd.Text = sLX_Settings_SFP(18)
        RadioButton_EndAdd1.Text = sLX_Settings_SFP(8)
        RadioButton_EndAdd2.Text = sLX_Settings_SFP(19)
        Label_EndAdd.Text = sLX_Settings_SFP(20)


        ' --- Klemmlänge ---
        '
        Label_ClampAdd_Head.Text = sLX_Settings_SFP(21)
        CheckBox_UseClampAdd.Text = sLX_Settings_SFP(22)
        RadioButton_ClampAdd1.Text = sLX_Settings_SFP(23)
        RadioButton_ClampAdd2.Text = sLX_Settings_SFP(24)
        Label_ClampAdd.Text = sLX_Settings_SFP(25)
        ' The tooltip of the info icon is built from five language entries (27 to 31), one per
        ' line, joined with vbNewLine.
        CheckBox_IgnoreClampAdd.Text = sLX_Settings_SFP(26) : ToolTip1.SetToolTip(PictureBox_Info_IgnoreClampAdd, sLX_Settings_SFP(27) & vbNewLine & _
                                                                                                                  sLX_Settings_SFP(28) & vbNewLine & _
                                                                                                                  sLX_Settings_SFP(29) & vbNewLine & _
                                                                                                                  sLX_Settings_SFP(30) & vbNewLine & _
                                                                                                                  sLX_Settings_SFP(31))

        ' --- Berechnungsmodus zwischen Minimalbedarf und etwas mehr Freiheit der Lieferlängen-Auswahl ---
        '
        Label_CCMode_General.Text = sLX_Settings_SFP(9)
        RadioButton_CC1.Text = sLX_Settings_SFP(10)
        RadioButton_CC2.Text = sLX_Settings_SFP(11)
        RadioButton_CC3.Text = sLX_Settings_SFP(12)
        RadioButton_CC4.Text = sLX_Settings_SFP(13)


        ' --- Dieses Fenster Beim Starten der Berechnung einblenden ---
        '
        Label_ShowSettingsSFP_General.Text = sLX_Settings_SFP(14)
        CheckBox_ShowSettingsSFP.Text = sLX_Settings_SFP(15)


        ' --- Lieferlängen-Auswahlmodus MODE 4 ---
        '
        Label_Length_Available.Text = sLX_Settings_SFP(16)

        ' The length captions reuse the profile editor entries 33 to 43, in the same order for the
        ' check boxes here and for the radio buttons below; only the user-defined length has its
        ' own text (17).
        CheckBox_LL_1000.Text = sLX_ProfilEditor(33)
        CheckBox_LL_2000.Text = sLX_ProfilEditor(34)
        CheckBox_LL_3000.Text = sLX_ProfilEditor(35)
        CheckBox_LL_4000.Text = sLX_ProfilEditor(36)
        CheckBox_LL_5000.Text = sLX_ProfilEditor(37)
        CheckBox_LL_6000.Text = sLX_ProfilEditor(38)
        CheckBox_LL_8000.Text = sLX_ProfilEditor(39)
        CheckBox_LL_10000.Text = sLX_ProfilEditor(40)
        CheckBox_LL_12000.Text = sLX_ProfilEditor(41)
        CheckBox_LL_15000.Text = sLX_ProfilEditor(42)
        CheckBox_LL_18000.Text = sLX_ProfilEditor(43)
        CheckBox_LL_User.Text = sLX_Settings_SFP(17)


        ' --- Lieferlängen-Auswahlmodus MODE 3 ---
        '
        RadioButton_LL1.Text = sLX_ProfilEditor(33)
        ' Same index-to-length mapping as the check boxes above, so both lists show identical
        ' captions.
        RadioButton_LL2.Text = sLX_ProfilEditor(34)
        RadioButton_LL3.Text = sLX_ProfilEditor(35)
        RadioButton_LL4.Text = sLX_ProfilEditor(36)
        RadioButton_LL5.Text = sLX_ProfilEditor(37)
        RadioButton_LL6.Text = sLX_ProfilEditor(38)
        RadioButton_LL8.Text = sLX_ProfilEditor(39)
        RadioButton_LL10.Text = sLX_ProfilEditor(40)
        RadioButton_LL12.Text = sLX_ProfilEditor(41)
        RadioButton_LL15.Text = sLX_ProfilEditor(42)
        RadioButton_LL18.Text = sLX_ProfilEditor(43)
        RadioButton_LL_User.Text = sLX_Settings_SFP(17)

        ' --- Schaltfläche(n) ---
        '
        Button_Cancel.Text = sLX_General(11)
        ' Apply and Calc have separate texts because both can be visible at once when the window
        ' is opened from the pre-calculation.
        Button_Apply.Text = sLX_General(12)
        Button_Calc.Text = sLX_General(32)
    End Sub


    ' --- Schaltfläche "Abbrechen" - Formular wird genau so verlassen, wie es gestartet wurde, ohne irgendwelche Korrekturen/Änderungen an Parametern ---
    '
    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        ' No module variable is touched on this path; only Actualize_SFP_Settings writes settings
        ' back.
        bSettings_SFP_Canceled = True

        Me.Close()
    End Sub


    ' --- Schaltfläche "Übernehmen" ---
    '
    Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click
        ' Apply sets the canceled flag to True just as Cancel does; Calc leaves the False set in
        ' Load, and that is the only difference between the two buttons.
        bSettings_SFP_Canceled = True

        ' On a failed check the form stays open and the flag stays True.
        Actualize_SFP_Settings()
    End Sub

    ' --- Schaltfläche "Berechnung" = Übernahme + Berechnung (hier ist alles außer die Datei sysalio.ini schon drin, daher einfach toleriert und starten) ---
    '
    Private Sub Button_Calc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Calc.Click
        ' Same check, write-back and close as Apply, but with bSettings_SFP_Canceled left False.
        Actualize_SFP_Settings()
    End Sub


    ' --- hier werden die Einstellungen für die Berechnung (SFP) aus dem Formular ausgelesen und übernommen
    '
    Private Sub Actualize_SFP_Settings()
        ' --- WICHTIG: hier vorher die Plausibilitätskontrolle durchführen
        ' 
        Dim iFehlercode As Integer = 0


        ' --- Schnittbreitenkompensation ---
        '
        sCutAdd_General = TextBox_CutAdd.Text : dCutAdd_General = CDec(Val(TextBox_CutAdd.Text.Replace(",", ".")))

        ' --- Berechnungsmodus - DARF nicht LL-Count=MODE 4 und dann KEINE Lieferlänge gewählt worden sein!!! ---
        '
        If dCutAdd_General > 100 And RadioButton2.Checked = True Then
            ' sCutAdd_General and dCutAdd_General are written on the line above before any check,
            ' so they change even when a check fails. Example: "150" gives 150 > 100, which sets
            ' error 1 when RadioButton2 is chosen; "100" passes because the test is strict. With
            ' RadioButton1 chosen, any value passes.
            iFehlercode = 1
        ElseIf RadioButton_CC4.Checked = True And iLL_CheckCounter < 2 Then
            ' Mode 4 needs at least two checked lengths; iLL_CheckCounter is kept by
            ' CheckBox_LL_Manager, which also locks further boxes at two, so through the UI mode 4
            ' ends with exactly two. Error 1 is tested first, so only one error is reported per
            ' attempt.
            iFehlercode = 2
        End If


        ' Every remaining module value is updated only on this branch; a failed check leaves all
        ' of them except the cut-allowance pair at their old values.
        If iFehlercode = 0 Then
            ' --- Abfragen, ob die Schnittbreitenkompensation app_config. > sonst diese verwenden ---
            '
            If RadioButton1.Checked = True Then bUse_CutAdd_General = False Else bUse_CutAdd_General = True


            ' --- Zuschlag für Ende/Anschnitt ---
            '
            bUse_EndAdd = CheckBox_UseEndAdd.Checked
            ' The box text is parsed only when the default option is chosen; otherwise
            ' dEndAdd_Default keeps its previous value. Val reads up to the first character it
            ' cannot use, e.g. "2,5" becomes "2.5" and then 2.5, and empty text gives 0.
            bUse_EndAdd_Default = RadioButton_EndAdd2.Checked
            If bUse_EndAdd_Default = True Then dEndAdd_Default = CDec(Val(Trim(Replace(TextBox_EndAdd.Text, ",", "."))))


            ' --- Klemmlänge, auch "Einspannlänge" genannt ---
            '
            bUse_ClampAdd = CheckBox_UseClampAdd.Checked
            bUse_ClampAdd_Default = RadioButton_ClampAdd2.Checked
            ' Same rule as the end allowance: the text is converted only with
            ' RadioButton_ClampAdd2 chosen, otherwise the old dClampAdd_Default is kept.
            If bUse_ClampAdd_Default = True Then dClampAdd_Default = CDec(Val(Trim(Replace(TextBox_ClampAdd.Text, ",", "."))))

            bIgnoreClampAdd = CheckBox_IgnoreClampAdd.Checked


            ' --- Auswahl der Zuschnittberechnungs-Variante ---
            '
            iCutCalcMode = 2 ' --- 2 ist als Default für sysalio.ini und am Anfang, ist quasi ein GAU
            ' The later checks override the preset 2, so with one button of the group checked the
            ' mode is 1 to 4 as chosen; 2 remains only if none is checked.
            If RadioButton_CC1.Checked = True Then iCutCalcMode = 1
            If RadioButton_CC2.Checked = True Then iCutCalcMode = 2

            If RadioButton_CC3.Checked = True Then iCutCalcMode = 3
            If RadioButton_CC4.Checked = True Then iCutCalcMode = 4

            ' The radio-button string is rebuilt only in mode 3; in the other modes the previous
            ' sLL_Radio is kept and saved unchanged. The 12 flags follow the order Load reads them
            ' in, and a final "0" makes 13 characters; with LL6 chosen the result is
            ' "0000010000000", and Load reads character 5 back into RadioButton_LL6.
            If iCutCalcMode = 3 Then
                If RadioButton_LL1.Checked = True Then sLL_Radio = "1" Else sLL_Radio = "0"
                If RadioButton_LL2.Checked = True Then sLL_Radio &= "1" Else sLL_Radio &= "0"
                If RadioButton_LL3.Checked = True Then sLL_Radio &= "1" Else sLL_Radio &= "0"
                If RadioButton_LL4.Checked = True Then sLL_Radio &= "1" Else sLL_Radio &= "0"
                If RadioButton_LL5.Checked = True Then sLL_Radio &= "1" Else sLL_Radio &= "0"
                If RadioButton_LL6.Checked = True Then sLL_Radio &= "1" Else sLL_Radio &= "0"
                If RadioButton_LL8.Checked = True Then sLL_Radio &= "1" Else sLL_Radio &= "0"
                If RadioButton_LL10.Checked = True Then sLL_Radio &= "1" Else sLL_Radio &= "0"
                If RadioButton_LL12.Checked = True Then sLL_Radio &= "1" Else sLL_Radio &= "0"
                If RadioButton_LL15.Checked = True Then sLL_Radio &= "1" Else sLL_Radio &= "0"
                If RadioButton_LL18.Checked = True Then sLL_Radio &= "1" Else sLL_Radio &= "0"
                If RadioButton_LL_User.Checked = True Then sLL_Radio &= "1" Else sLL_Radio &= "0"

                sLL_Radio &= "0"
            End If

            ' Same layout as sLL_Radio, rebuilt only in mode 4: with 1000 and 6000 checked the
            ' result is "1000010000000", 12 flags plus a final "0".
            If iCutCalcMode = 4 Then
                If CheckBox_LL_1000.Checked = True Then sLL_Check = "1" Else sLL_Check = "0"
                If CheckBox_LL_2000.Checked = True Then sLL_Check &= "1" Else sLL_Check &= "0"
                If CheckBox_LL_3000.Checked = True Then sLL_Check &= "1" Else sLL_Check &= "0"
                If CheckBox_LL_4000.Checked = True Then sLL_Check &= "1" Else sLL_Check &= "0"
                If CheckBox_LL_5000.Checked = True Then sLL_Check &= "1" Else sLL_Check &= "0"
                If CheckBox_LL_6000.Checked = True Then sLL_Check &= "1" Else sLL_Check &= "0"
                If CheckBox_LL_8000.Checked = True Then sLL_Check &= "1" Else sLL_Check &= "0"
                If CheckBox_LL_10000.Checked = True Then sLL_Check &= "1" Else sLL_Check &= "0"
                If CheckBox_LL_12000.Checked = True Then sLL_Check &= "1" Else sLL_Check &= "0"
                If CheckBox_LL_15000.Checked = True Then sLL_Check &= "1" Else sLL_Check &= "0"
                If CheckBox_LL_18000.Checked = True Then sLL_Check &= "1" Else sLL_Check &= "0"
                If CheckBox_LL_User.Checked = True Then sLL_Check &= "1" Else sLL_Check &= "0"

                sLL_Check &= "0"
            End If


            ' --- Dialogfenster anzeigen/nicht mehr anzeigen ---
            '
            bCutCalc_ShowSettingsSFP = CheckBox_ShowSettingsSFP.Checked


            ' Ini_Save runs only after every module value above has been updated, so the file gets
            ' the complete new state. The path is the AppData folder plus "\PreCut\sysalio.ini".
            sFName = sAppDataFolder & "\PreCut\sysalio.ini" : Ini_Save(sFName)

            ' Cleared on every successful Apply or Calc before the form closes; the error branch
            ' does not touch it.
            bCalcSuccesfull = False
            Close()
        Else
            ' Each message takes its text from column 2 and its title from column 1 of the same
            ' sLX_MSG row (78 for the cut allowance above 100, 92 for too few lengths in mode 4).
            Select Case iFehlercode
                Case 1 : MsgBox(sLX_MSG(78, 2), MsgBoxStyle.Critical, sLX_MSG(78, 1))
                Case 2 : MsgBox(sLX_MSG(92, 2), MsgBoxStyle.Critical, sLX_MSG(92, 1))
            End Select
        End If

    End Sub


    ' --- grafisches Manager ---
    '
    Private Sub CutAdd_Manager()
        ' The input panel can be used only when RadioButton2 (the dialog's own value) is chosen;
        ' with RadioButton1 it is disabled but its text is kept.
        If RadioButton1.Checked = True Then Panel_CutAdd.Enabled = False
        If RadioButton2.Checked = True Then Panel_CutAdd.Enabled = True


        ' --- das Ikon für die globale Einstellungsstufe der Schnittbreitenkompensation einblenden
        '
        PictureBox_CutAdd_global.Visible = RadioButton2.Checked
    End Sub


    ''' <summary>
    ''' Only RadioButton1 has a handler. When the two buttons form one group, switching in either
    ''' direction changes RadioButton1's state, so this one event covers both cases.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        CutAdd_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub


    ' --- im gleichen Modul: Abdeckung Mußeingabefelder für Schnittbreitenkompensation ---
    '
    Private Sub TextBox_CutAdd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_CutAdd.KeyPress
        ' Input rules shared by the three number boxes: digits 1 to 9 and Backspace pass, "0"
        ' passes unless the box holds exactly "0", comma and point are both turned into one point,
        ' and every other character is dropped.
        Dim oTXB As TextBox = TextBox_CutAdd
        Select Case Asc(e.KeyChar) ' --- ich sperre erstmal alle Tasten, außer die, die ich wünsche
            Case 44, 46 ' --- Komma, Punkt
                Dim oCHK As String = oTXB.Text
                ' Only a point is looked for, because a typed comma never reaches the box: both
                ' keys are handled by inserting "." here, so a second separator is refused.
                If oCHK.IndexOf(".") > -1 Then
                    e.Handled = True
                Else ' --- Komma finden
                    If oCHK.Length = 0 Then
                        ' A separator typed into an empty box gives "0."; otherwise the point
                        ' goes in at the caret.
                        oTXB.AppendText("0.") : e.Handled = True
                    Else
                        ' Assigning SelectedText replaces any selection with the point at the
                        ' caret; e.g. "12" with the caret at the end becomes "12.". The key itself
                        ' is then suppressed so the comma does not appear as well.
                        oTXB.SelectedText = "." : e.Handled = True
                    End If
                End If
            Case 48 ' --- Führungsnull verhindern 
                Dim oCHK As String = oTXB.Text
                ' Refuses a second zero only when the whole text is "0", so "00" cannot be typed
                ' while "10" or "0.05" can.
                If oCHK.IndexOf("0") = 0 And oCHK.Length = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57 ' --- Zahlen sind frei
            Case 8 ' --- Backspace erlauben
            Case Else
                ' Handled = True drops every key not listed above, including letters, minus and
                ' space.
                e.Handled = True
        End Select
        oTXB = Nothing
    End Sub


    ' --- beim Verlassen die Eingabe auf "sinnvolle" Werte absichern (überprüfen) ---
    '
    Private Sub TextBox_CutAdd_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_CutAdd.Leave
        Dim oTXB As TextBox = TextBox_CutAdd
        ' "Or" evaluates both sides, which is harmless because Val("") is 0. Any text whose value
        ' is 0, such as "0.0" or "0.", becomes "0".
        If Len(oTXB.Text) = 0 Or Val(Replace(oTXB.Text, ",", ".")) = 0 Then
            oTXB.Text = "0" ' --- Pufferwert 
        ElseIf Mid(oTXB.Text, 1, 1) = "." Then
            ' A leading point gets a zero: ".5" becomes "0.5".
            oTXB.Text = "0" & oTXB.Text
        ElseIf Len(oTXB.Text) > 1 Then
            ' A trailing point is dropped: "12." becomes "12". Only one branch runs, and ".5."
            ' cannot occur because KeyPress allows one point.
            If Mid(oTXB.Text, Len(oTXB.Text), 1) = "." Then oTXB.Text = Mid(oTXB.Text, 1, Len(oTXB.Text) - 1)
        End If
        Try
            ' The round trip through Val and Decimal gives a canonical form, e.g. "12.50" becomes
            ' 12.5 and then "12.5"; the comma replacement keeps the point on cultures with a
            ' decimal comma.
            Dim dConverter As Decimal = CDec(Val(Replace(oTXB.Text, ",", ".")))
            oTXB.Text = Replace(dConverter.ToString, ",", ".")
        Catch ex As OverflowException
            ' A number beyond the Decimal range stays as entered.
        End Try
        oTXB = Nothing
    End Sub


    Private Sub TextBox_CutAdd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_CutAdd.TextChanged
        ' TextChanged fires only when the text really changes, so a rewrite by the Leave handler
        ' (e.g. "12." to "12") also enables Apply.
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub


    ' --- beim (De)aktivieren der Einstellung zur Einblendung des Fensters VOR JEDEM Start der Berechnung ---
    '
    Private Sub CheckBox_ShowSettingsSFP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_ShowSettingsSFP.CheckedChanged
        ' Only enables Apply; the value is read from the box in Actualize_SFP_Settings.
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub


    ' --- Berechnungsmodus - im gesamten Block nur Button_Apply aktivieren, wenn sich der Status tatsächlich änderte = auch etwas geändert wurde ---
    '
    Private Sub RadioButton_CC1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_CC1.CheckedChanged
        ' Switching mode raises the event on both the button that loses and the one that gains the
        ' check; only the newly checked one runs ViewMode_Manager, so the window is resized once
        ' per switch.
        If RadioButton_CC1.Checked = True Then ViewMode_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub RadioButton_CC2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_CC2.CheckedChanged
        If RadioButton_CC2.Checked = True Then ViewMode_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub RadioButton_CC3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_CC3.CheckedChanged
        If RadioButton_CC3.Checked = True Then ViewMode_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub RadioButton_CC4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_CC4.CheckedChanged
        If RadioButton_CC4.Checked = True Then ViewMode_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub


    ' --- Lieferlängen-Auswahl(Radio = MODE 3) im gesamten Block nur Button_Apply aktivieren, wenn sich der Status tatsächlich änderte = auch etwas geändert wurde ---
    '
    Private Sub RadioButton_LL1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_LL1.CheckedChanged
        ' The length radio buttons have no panel logic; their state is read only when mode 3 is
        ' saved.
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub RadioButton_LL2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_LL2.CheckedChanged
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub RadioButton_LL3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_LL3.CheckedChanged
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub RadioButton_LL4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_LL4.CheckedChanged
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub RadioButton_LL5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_LL5.CheckedChanged
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub RadioButton_LL6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_LL6.CheckedChanged
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub RadioButton_LL8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_LL8.CheckedChanged
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub RadioButton_LL10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_LL10.CheckedChanged
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub RadioButton_LL12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_LL12.CheckedChanged
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub RadioButton_LL15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_LL15.CheckedChanged
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub RadioButton_LL18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_LL18.CheckedChanged
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub RadioButton_LL_User_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_LL_User.CheckedChanged
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub


    ' --- Lieferlängen-Auswahl (CHECK = MODE 4) im gesamten Block nur Button_Apply aktivieren, wenn sich der Status tatsächlich änderte = auch etwas geändert wurde ---
    '
    Private Sub CheckBox_LL_1000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_LL_1000.CheckedChanged
        ' Each toggle reruns the counter and lock logic before Apply is enabled, so
        ' iLL_CheckCounter is always current for the mode 4 check.
        CheckBox_LL_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub CheckBox_LL_2000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_LL_2000.CheckedChanged
        CheckBox_LL_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub CheckBox_LL_3000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_LL_3000.CheckedChanged
        CheckBox_LL_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub CheckBox_LL_4000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_LL_4000.CheckedChanged
        CheckBox_LL_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub CheckBox_LL_5000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_LL_5000.CheckedChanged
        CheckBox_LL_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub CheckBox_LL_6000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_LL_6000.CheckedChanged
        CheckBox_LL_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub CheckBox_LL_8000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_LL_8000.CheckedChanged
        CheckBox_LL_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub CheckBox_LL_10000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_LL_10000.CheckedChanged
        CheckBox_LL_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub CheckBox_LL_12000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_LL_12000.CheckedChanged
        CheckBox_LL_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub CheckBox_LL_15000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_LL_15000.CheckedChanged
        CheckBox_LL_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub CheckBox_LL_18000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_LL_18000.CheckedChanged
        CheckBox_LL_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

    Private Sub CheckBox_LL_User_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_LL_User.CheckedChanged
        CheckBox_LL_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub


    ' --- Anzahl der gewählten Lieferlängen zählen; bei 2 gewählten die übrigen sperren ---
    '
    Private Sub CheckBox_LL_Manager()

        ' All boxes are enabled first so that unchecking one of two locked choices frees the
        ' others again.
        CheckBox_LL_1000.Enabled = True : CheckBox_LL_2000.Enabled = True : CheckBox_LL_3000.Enabled = True : CheckBox_LL_4000.Enabled = True : CheckBox_LL_5000.Enabled = True : CheckBox_LL_6000.Enabled = True : CheckBox_LL_8000.Enabled = True : CheckBox_LL_10000.Enabled = True : CheckBox_LL_12000.Enabled = True : CheckBox_LL_15000.Enabled = True : CheckBox_LL_18000.Enabled = True : CheckBox_LL_User.Enabled = True

        ' The count is rebuilt from scratch over all 12 boxes on every call rather than adjusted,
        ' so it cannot drift from the boxes' state.
        iLL_CheckCounter = 0
        If CheckBox_LL_1000.Checked = True Then iLL_CheckCounter += 1
        If CheckBox_LL_2000.Checked = True Then iLL_CheckCounter += 1
        If CheckBox_LL_3000.Checked = True Then iLL_CheckCounter += 1
        If CheckBox_LL_4000.Checked = True Then iLL_CheckCounter += 1
        If CheckBox_LL_5000.Checked = True Then iLL_CheckCounter += 1
        If CheckBox_LL_6000.Checked = True Then iLL_CheckCounter += 1
        If CheckBox_LL_8000.Checked = True Then iLL_CheckCounter += 1
        If CheckBox_LL_10000.Checked = True Then iLL_CheckCounter += 1
        If CheckBox_LL_12000.Checked = True Then iLL_CheckCounter += 1
        If CheckBox_LL_15000.Checked = True Then iLL_CheckCounter += 1
        If CheckBox_LL_18000.Checked = True Then iLL_CheckCounter += 1
        If CheckBox_LL_User.Checked = True Then iLL_CheckCounter += 1

        ' The lock applies at exactly two: the two checked boxes stay enabled (so they can be
        ' unchecked) and the other ten are disabled.
        If iLL_CheckCounter = 2 Then
            CheckBox_LL_1000.Enabled = CheckBox_LL_1000.Checked : CheckBox_LL_2000.Enabled = CheckBox_LL_2000.Checked : CheckBox_LL_3000.Enabled = CheckBox_LL_3000.Checked : CheckBox_LL_4000.Enabled = CheckBox_LL_4000.Checked : CheckBox_LL_5000.Enabled = CheckBox_LL_5000.Checked : CheckBox_LL_6000.Enabled = CheckBox_LL_6000.Checked : CheckBox_LL_8000.Enabled = CheckBox_LL_8000.Checked : CheckBox_LL_10000.Enabled = CheckBox_LL_10000.Checked : CheckBox_LL_12000.Enabled = CheckBox_LL_12000.Checked : CheckBox_LL_15000.Enabled = CheckBox_LL_15000.Checked : CheckBox_LL_18000.Enabled = CheckBox_LL_18000.Checked : CheckBox_LL_User.Enabled = CheckBox_LL_User.Checked
        End If
    End Sub


    ' --- Zuschlag für Ende/Anschnitt ---
    '
    Private Sub CheckBox_UseEndAdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_UseEndAdd.CheckedChanged
        ' The check box decides whether the radio pair and the value panel can be used at all.
        EndAdd_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub


    ' --- grafisches Manager ---
    '
    Private Sub EndAdd_Manager()
        ' Resulting states: unchecked disables both radio buttons and the panel and hides the
        ' icon; checked enables the radio buttons, and the panel and icon follow
        ' RadioButton_EndAdd2.
        If CheckBox_UseEndAdd.Checked = True Then
            RadioButton_EndAdd1.Enabled = True
            RadioButton_EndAdd2.Enabled = True

            ' The panel holds the value box, which counts only for the default option;
            ' Actualize_SFP_Settings reads the box only in that case too.
            Panel_EndAdd.Enabled = RadioButton_EndAdd2.Checked

            ' --- das Ikon für die globale Einstellungsstufe des Zuschlags für das Stangen-Ende einblenden
            '
            PictureBox_EndAdd_global.Visible = RadioButton_EndAdd2.Checked
        Else
            RadioButton_EndAdd1.Enabled = False
            RadioButton_EndAdd2.Enabled = False
            Panel_EndAdd.Enabled = False

            PictureBox_EndAdd_global.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only EndAdd1 has a handler; when the two form one group its state changes on every switch of
    ''' the pair, so the manager runs in both directions.
    ''' </summary>
    Private Sub RadioButton_EndAdd1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_EndAdd1.CheckedChanged
        EndAdd_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub


    ' --- im gleichen Modul: Abdeckung Mußeingabefelder für den Zuschlag zur Profilabmessungs-Differenz für Ende/Anschnitt ---
    '
    Private Sub TextBox_EndAdd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_EndAdd.KeyPress
        ' Same input rules as TextBox_CutAdd_KeyPress; the three handlers are copies and must be
        ' changed together.
        Dim oTXB As TextBox = TextBox_EndAdd
        Select Case Asc(e.KeyChar) ' --- ich sperre erstmal alle Tasten, außer die, die ich wünsche
            Case 44, 46 ' --- Komma, Punkt
                Dim oCHK As String = oTXB.Text
                If oCHK.IndexOf(".") > -1 Then
                    e.Handled = True
                Else ' --- Komma finden
                    If oCHK.Length = 0 Then
                        oTXB.AppendText("0.") : e.Handled = True
                    Else
                        oTXB.SelectedText = "." : e.Handled = True
                    End If
                End If
            Case 48 ' --- Führungsnull verhindern 
                Dim oCHK As String = oTXB.Text
                If oCHK.IndexOf("0") = 0 And oCHK.Length = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57 ' --- Zahlen sind frei
            Case 8 ' --- Backspace erlauben
            Case Else
                e.Handled = True
        End Select
        oTXB = Nothing
    End Sub


    ' --- beim Verlassen die Eingabe auf "sinnvolle" Werte absichern (überprüfen) ---
    '
    Private Sub TextBox_EndAdd_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_EndAdd.Leave
        ' Same normalisation as TextBox_CutAdd_Leave: empty or zero becomes "0", ".5" becomes
        ' "0.5", "12." becomes "12", then a Decimal round trip.
        Dim oTXB As TextBox = TextBox_EndAdd
        If Len(oTXB.Text) = 0 Or Val(Replace(oTXB.Text, ",", ".")) = 0 Then
            oTXB.Text = "0" ' --- Pufferwert 
        ElseIf Mid(oTXB.Text, 1, 1) = "." Then
            oTXB.Text = "0" & oTXB.Text
        ElseIf Len(oTXB.Text) > 1 Then
            If Mid(oTXB.Text, Len(oTXB.Text), 1) = "." Then oTXB.Text = Mid(oTXB.Text, 1, Len(oTXB.Text) - 1)
        End If
        Try
            ' A value beyond the Decimal range throws OverflowException in CDec, which the empty
            ' Catch swallows, leaving the text unchanged.
            Dim dConverter As Decimal = CDec(Val(Replace(oTXB.Text, ",", ".")))
            oTXB.Text = Replace(dConverter.ToString, ",", ".")
        Catch ex As OverflowException
        End Try
        oTXB = Nothing
    End Sub


    Private Sub TextBox_EndAdd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_EndAdd.TextChanged
        ' Any real text change after Load, including the Leave rewrite, enables Apply.
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub


    ' --- Klemmlänge/Einspannlänge ---
    '
    Private Sub CheckBox_UseClampAdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_UseClampAdd.CheckedChanged
        ' Also changes whether CheckBox_IgnoreClampAdd can be used, through ClampAdd_Manager.
        ClampAdd_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub


    ' --- grafisches Manager ---
    '
    Private Sub ClampAdd_Manager()
        ' Same state table as EndAdd_Manager, with RadioButton_ClampAdd2 deciding the panel and
        ' the icon.
        If CheckBox_UseClampAdd.Checked = True Then
            RadioButton_ClampAdd1.Enabled = True
            RadioButton_ClampAdd2.Enabled = True

            Panel_ClampAdd.Enabled = RadioButton_ClampAdd2.Checked

            ' --- das Ikon für die globale Einstellungsstufe der Klemmlänge einblenden
            '
            PictureBox_ClampAdd_global.Visible = RadioButton_ClampAdd2.Checked
        Else
            RadioButton_ClampAdd1.Enabled = False
            RadioButton_ClampAdd2.Enabled = False
            Panel_ClampAdd.Enabled = False

            PictureBox_ClampAdd_global.Visible = False
        End If
        ' The ignore option is usable only while the clamp length is used; its Checked value is
        ' kept and still saved when it is disabled.
        CheckBox_IgnoreClampAdd.Enabled = CheckBox_UseClampAdd.Checked
    End Sub

    ''' <summary>
    ''' As with EndAdd1, this one handler covers both directions of the pair's switch.
    ''' </summary>
    Private Sub RadioButton_ClampAdd1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_ClampAdd1.CheckedChanged
        ClampAdd_Manager()
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub


    ' --- im gleichen Modul: Abdeckung Mußeingabefelder für die Klemmlänge ---
    '
    Private Sub TextBox_ClampAdd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_ClampAdd.KeyPress
        ' Same input rules as the other two number boxes.
        Dim oTXB As TextBox = TextBox_ClampAdd
        Select Case Asc(e.KeyChar) ' --- ich sperre erstmal alle Tasten, außer die, die ich wünsche
            Case 44, 46 ' --- Komma, Punkt
                Dim oCHK As String = oTXB.Text
                If oCHK.IndexOf(".") > -1 Then
                    e.Handled = True
                Else ' --- Komma finden
                    If oCHK.Length = 0 Then
                        oTXB.AppendText("0.") : e.Handled = True
                    Else
                        oTXB.SelectedText = "." : e.Handled = True
                    End If
                End If
            Case 48 ' --- Führungsnull verhindern 
                Dim oCHK As String = oTXB.Text
                If oCHK.IndexOf("0") = 0 And oCHK.Length = 1 Then
                    e.Handled = True
                End If
            Case 49 To 57 ' --- Zahlen sind frei
            Case 8 ' --- Backspace erlauben
            Case Else
                e.Handled = True
        End Select
        oTXB = Nothing
    End Sub


    ' --- beim Verlassen die Eingabe auf "sinnvolle" Werte absichern (überprüfen) ---
    '
    Private Sub TextBox_ClampAdd_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ClampAdd.Leave
        ' Same normalisation as the other two Leave handlers; e.g. "0." becomes "0" and ".25"
        ' becomes "0.25".
        Dim oTXB As TextBox = TextBox_ClampAdd
        If Len(oTXB.Text) = 0 Or Val(Replace(oTXB.Text, ",", ".")) = 0 Then
            oTXB.Text = "0" ' --- Pufferwert 
        ElseIf Mid(oTXB.Text, 1, 1) = "." Then
            oTXB.Text = "0" & oTXB.Text
        ElseIf Len(oTXB.Text) > 1 Then
            If Mid(oTXB.Text, Len(oTXB.Text), 1) = "." Then oTXB.Text = Mid(oTXB.Text, 1, Len(oTXB.Text) - 1)
        End If
        Try
            ' On overflow the empty Catch leaves the text as it is.
            Dim dConverter As Decimal = CDec(Val(Replace(oTXB.Text, ",", ".")))
            oTXB.Text = Replace(dConverter.ToString, ",", ".")
        Catch ex As OverflowException
        End Try
        oTXB = Nothing
    End Sub


    Private Sub TextBox_ClampAdd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ClampAdd.TextChanged
        ' Enables Apply on any real text change after Load.
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub



    ' --- globale Einstellung zum Klemmmaß du Einspannmaß: bei Unterschreitung zu ignorieren ---
    '
    Private Sub CheckBox_IgnoreClampAdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_IgnoreClampAdd.CheckedChanged
        ' Only enables Apply; Actualize_SFP_Settings reads the checked state whether or not the
        ' box is enabled.
        If bSettings_SFP_Start = False Then Button_Apply.Enabled = True
    End Sub

End Class

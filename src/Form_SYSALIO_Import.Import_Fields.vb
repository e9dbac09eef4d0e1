Imports System.IO
Imports System.Runtime.Remoting

Partial Public Class Form_SYSALIO_Import
    Inherits System.Windows.Forms.Form

    ' Verwaltung Sprachdateien
    Private Sub Language_Set()

        Me.Text = sLX_General(1)
        Label_Head.Text = sLX_Import(1)
        Label_Import.Text = sLX_Import(2)
        Label_Head_Import.Text = sLX_Import(3)
        Label_Import_CSV.Text = sLX_Import(4)
        RadioButton_SortModeFixed.Text = sLX_Import(5)
        RadioButton_SortModeManual.Text = sLX_Import(6)
        CheckBox_DeleteColumnHeader.Text = sLX_Import(7)

        ToolTip1.SetToolTip(TextBox_Pos, sLX_Import(8))
        ToolTip1.SetToolTip(TextBox_Stck, sLX_Import(8))
        ToolTip1.SetToolTip(TextBox_ZNr, sLX_Import(8))
        ToolTip1.SetToolTip(TextBox_Benennung, sLX_Import(8))
        ToolTip1.SetToolTip(TextBox_HZ, sLX_Import(8))
        ToolTip1.SetToolTip(TextBox_Mat, sLX_Import(8))
        ToolTip1.SetToolTip(TextBox_Length, sLX_Import(8))

        Button_Import_CSV.Text = sLX_Import(9)

        Label_ImportInfo_1.Text = sLX_Import(15)

        Label_Import_Text.Text = sLX_Import(22)
        Button_Import_Text.Text = sLX_Import(23)
        Label_Import_Clipboard.Text = sLX_Import(24)
        Button_Import_Clipboard.Text = sLX_Import(25)
        Label_Import_MCP.Text = sLX_Import(26)
        Button_Import_MCP.Text = sLX_Import(27)

        CheckBox_Pos_Adjusting.Text = sLX_Import(32)
        ToolTip1.SetToolTip(CheckBox_Pos_Adjusting, sLX_Import(33))
        Label_Import_Separator.Text = sLX_Import(34)
        RadioButton1.Text = sLX_Import(35) ' Tab
        RadioButton2.Text = sLX_Import(36) ' ;
        RadioButton3.Text = sLX_Import(37) ' ,
        Label_Miscellaneous.Text = sLX_Import(38)
        CheckBox_Import_ShowSaveDialog.Text = sLX_Import(39)
        CheckBox_RemoveQuotes.Text = sLX_Import(40)

        ' Toleranbereich
        Label_DecimalSeparator.Text = sLX_Import(41)
        RadioButton_DecSep1.Text = sLX_Import(42)
        RadioButton_DecSep2.Text = sLX_Import(43)

        ' Toleranz Länge
        Label_LengthTol_Default.Text = sLX_General_Settings(9)
        RadioButtonTol1.Text = sLX_PartEdit(86)
        RadioButtonTol2.Text = sLX_PartEdit(87)
        RadioButtonTol3.Text = sLX_PartEdit(88)
        Label_Tol_Class.Text = sLX_PartEdit(89)

        Label_ImportConfig.Text = sLX_Import(46)
        Button_Imp_New.Text = sLX_Import(71)
        Button_Imp_Open.Text = sLX_Import(47)
        Button_Imp_Save.Text = sLX_Import(48)
        Button_Imp_SaveAs.Text = sLX_Import(49)
        Label_ConfigInfo.Text = sLX_Import(52)
        Label_Descr.Text = sLX_Import(53)
        CheckBox_Config_AutoExtend.Text = sLX_Import(54)
        CheckBox_AutoExtend_Confirmation.Text = sLX_Import(67)
        Label_IMP_FileName.Text = sLX_Import(55)
        Button_SFP_Assignments.Text = sLX_Import(56)
        RadioButton_ImpConfig.Text = sLX_Import(57)
        RadioButton_ImpStandard.Text = sLX_Import(58)
        ToolTip1.SetToolTip(Label_Imp_Config_Anz, sLX_Import(68))
        Label_SFP_Assigments.Text = sLX_Import(70)

        ' ButtonHaupt
        Button_Cancel.Text = sLX_General(11)
        Button_Apply.Text = sLX_General(12)


    End Sub

    ' Grundinitialisierung
    Private Sub Init_Import()

        ' Import Voreinstellungen dem Sortiermechanismus (Fest oder Manuel) anpassen

        iSYSALIO_ImportColAnz = 0

        ' 1 - Pos
        If CheckBox_Pos.Checked = True Then
            ' Column numbers follow the order of the checked boxes: with only Pos and Length
            ' checked they become 1 and 2. The counter is reset at the top because this runs on
            ' every checkbox change.
            iSYSALIO_ImportColAnz += 1
            CheckBox_Pos.Text = iSYSALIO_ImportColAnz.ToString & sLX_Import(16)
            If RadioButton_SortModeFixed.Checked = True Then
                TextBox_Pos.Text = iSYSALIO_ImportColAnz.ToString
            ElseIf RadioButton_ImpConfig.Checked = True Then
                ' In configuration mode the column number comes from column 3 of rows 4 to 10 of
                ' the configuration fields, one row per column from Pos to Length.
                TextBox_Pos.Text = sImp_Config_Field(4, 3)
            Else
                ' Manual mode shows the sequence last stored, not the running count.
                TextBox_Pos.Text = iImport_Sequence(1).ToString
            End If
        Else
            CheckBox_Pos.Text = ".." & sLX_Import(16)
            ' "0" marks an unchecked column; Get_ImportSequence does not read it back.
            TextBox_Pos.Text = "0"
        End If

        ' Position adjusting only applies when the Pos column is imported.
        CheckBox_Pos_Adjusting.Enabled = CheckBox_Pos.Checked


        ' 2 - Stck
        If CheckBox_Stck.Checked = True Then
            iSYSALIO_ImportColAnz += 1
            CheckBox_Stck.Text = iSYSALIO_ImportColAnz.ToString & sLX_Import(17)
            If RadioButton_SortModeFixed.Checked = True Then
                TextBox_Stck.Text = iSYSALIO_ImportColAnz.ToString
            ElseIf RadioButton_ImpConfig.Checked = True Then
                TextBox_Stck.Text = sImp_Config_Field(5, 3)
            Else
                TextBox_Stck.Text = iImport_Sequence(2).ToString
            End If
        Else
            CheckBox_Stck.Text = ".." & sLX_Import(17)
            TextBox_Stck.Text = "0"
        End If

        ' 3 - ZNr
        If CheckBox_ZNr.Checked = True Then
            iSYSALIO_ImportColAnz += 1
            CheckBox_ZNr.Text = iSYSALIO_ImportColAnz.ToString & sLX_Import(18)
            If RadioButton_SortModeFixed.Checked = True Then
                TextBox_ZNr.Text = iSYSALIO_ImportColAnz.ToString
            ElseIf RadioButton_ImpConfig.Checked = True Then
                TextBox_ZNr.Text = sImp_Config_Field(6, 3)
            Else
                TextBox_ZNr.Text = iImport_Sequence(3).ToString
            End If
        Else
            CheckBox_ZNr.Text = ".." & sLX_Import(18)
            TextBox_ZNr.Text = "0"
        End If

        ' 4 - Benenung
        If CheckBox_Benennung.Checked = True Then
            iSYSALIO_ImportColAnz += 1
            CheckBox_Benennung.Text = iSYSALIO_ImportColAnz.ToString & sLX_Import(19)
            If RadioButton_SortModeFixed.Checked = True Then
                TextBox_Benennung.Text = iSYSALIO_ImportColAnz.ToString
            ElseIf RadioButton_ImpConfig.Checked = True Then
                TextBox_Benennung.Text = sImp_Config_Field(7, 3)
            Else
                TextBox_Benennung.Text = iImport_Sequence(4).ToString
            End If
        Else
            CheckBox_Benennung.Text = ".." & sLX_Import(19)
            TextBox_Benennung.Text = "0"
        End If

        ' 9 - HZ + 10 - Mat
        If CheckBox_HZ.Checked = True And CheckBox_Mat.Checked = True Then
            ' When both are checked, HZ takes its label from entry 45 instead of entry 20, and HZ
            ' is always numbered before Mat.
            iSYSALIO_ImportColAnz += 1
            CheckBox_HZ.Text = iSYSALIO_ImportColAnz.ToString & sLX_Import(45) ' Hauptzugehörigkeit
            If RadioButton_SortModeFixed.Checked = True Then
                TextBox_HZ.Text = iSYSALIO_ImportColAnz.ToString
            ElseIf RadioButton_ImpConfig.Checked = True Then
                TextBox_HZ.Text = sImp_Config_Field(8, 3)
            Else
                TextBox_HZ.Text = iImport_Sequence(5).ToString
            End If
            iSYSALIO_ImportColAnz += 1
            CheckBox_Mat.Text = iSYSALIO_ImportColAnz.ToString & sLX_Import(44) ' Oberflächenart / Material
            If RadioButton_SortModeFixed.Checked = True Then
                TextBox_Mat.Text = iSYSALIO_ImportColAnz.ToString
            ElseIf RadioButton_ImpConfig.Checked = True Then
                TextBox_Mat.Text = sImp_Config_Field(9, 3)
            Else
                TextBox_Mat.Text = iImport_Sequence(6).ToString
            End If
        ElseIf CheckBox_HZ.Checked = True And CheckBox_Mat.Checked = False Then
            iSYSALIO_ImportColAnz += 1
            CheckBox_HZ.Text = iSYSALIO_ImportColAnz.ToString & sLX_Import(20) ' Hauptzugehörigkeit
            If RadioButton_SortModeFixed.Checked = True Then
                TextBox_HZ.Text = iSYSALIO_ImportColAnz.ToString
            ElseIf RadioButton_ImpConfig.Checked = True Then
                TextBox_HZ.Text = sImp_Config_Field(8, 3)
            Else
                TextBox_HZ.Text = iImport_Sequence(5).ToString
            End If
            CheckBox_Mat.Text = ".." & sLX_Import(44) ' Material
            TextBox_Mat.Text = "0"
        ElseIf CheckBox_HZ.Checked = False And CheckBox_Mat.Checked = True Then
            CheckBox_HZ.Text = ".." & sLX_Import(45) ' Hauptzugehörigkeit
            TextBox_HZ.Text = "0"
            iSYSALIO_ImportColAnz += 1
            CheckBox_Mat.Text = iSYSALIO_ImportColAnz.ToString & sLX_Import(44) ' Material
            If RadioButton_SortModeFixed.Checked = True Then
                TextBox_Mat.Text = iSYSALIO_ImportColAnz.ToString
            ElseIf RadioButton_ImpConfig.Checked = True Then
                TextBox_Mat.Text = sImp_Config_Field(9, 3)
            Else
                TextBox_Mat.Text = iImport_Sequence(6).ToString
            End If
        Else
            CheckBox_HZ.Text = ".." & sLX_Import(45)
            TextBox_HZ.Text = "0"
            CheckBox_Mat.Text = ".." & sLX_Import(44)
            TextBox_Mat.Text = "0"
        End If

        ' 5 - Länge
        If CheckBox_Length.Checked = True Then
            iSYSALIO_ImportColAnz += 1
            CheckBox_Length.Text = iSYSALIO_ImportColAnz.ToString & sLX_Import(21)
            If RadioButton_SortModeFixed.Checked = True Then
                TextBox_Length.Text = iSYSALIO_ImportColAnz.ToString
            ElseIf RadioButton_ImpConfig.Checked = True Then
                TextBox_Length.Text = sImp_Config_Field(10, 3)
            Else
                TextBox_Length.Text = iImport_Sequence(7).ToString
            End If
        Else
            CheckBox_Length.Text = ".." & sLX_Import(21)
            TextBox_Length.Text = "0"
        End If


        ' Dokumentimport (Text, CSV, Excel)
        If iSYSALIO_ImportColAnz = 0 Then

            ' Import nicht möglich - alle Schaltflächen deaktivieren
            Button_Import_Text.Enabled = False
            Button_Import_CSV.Enabled = False

            ' Import aus Clipboard deaktivieren, wenn keine Spalte ausgewählt ist
            Button_Import_Clipboard.Enabled = False
        Else
            ' Any checked column enables all three import buttons; with none checked they are
            ' disabled above.
            Button_Import_Text.Enabled = True
            Button_Import_CSV.Enabled = True
            Button_Import_Clipboard.Enabled = True
        End If

        ' Sortiermanager aufrufen für Eigenschaft Enabled
        SortMode_Manager()


    End Sub

    ' Sortiermanager (Sortiermodus: fest -> ausblenden, manuell -> einblenden)
    Private Sub SortMode_Manager()

        ' Fixed mode derives the column numbers from the checkbox order, so the boxes cannot be
        ' edited.
        If RadioButton_SortModeFixed.Checked = True Then
            TextBox_Pos.Enabled = False
            TextBox_Stck.Enabled = False
            TextBox_ZNr.Enabled = False
            TextBox_Benennung.Enabled = False
            TextBox_HZ.Enabled = False
            TextBox_Mat.Enabled = False
            TextBox_Length.Enabled = False
        End If

        ' In manual mode only the boxes of checked columns can be edited.
        If RadioButton_SortModeManual.Checked = True Then
            TextBox_Pos.Enabled = CheckBox_Pos.Checked
            TextBox_Stck.Enabled = CheckBox_Stck.Checked
            TextBox_ZNr.Enabled = CheckBox_ZNr.Checked
            TextBox_Benennung.Enabled = CheckBox_Benennung.Checked
            TextBox_HZ.Enabled = CheckBox_HZ.Checked
            TextBox_Mat.Enabled = CheckBox_Mat.Checked
            TextBox_Length.Enabled = CheckBox_Length.Checked
        End If

    End Sub

    ' Schaltfläche abbrechen
    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Button_Focus.Focus()

        Me.Close()
    End Sub

    ' Importkonversion
    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        Button_Focus.Focus()

        ' Toleranzeinstellungen auf Gültigkeit überprüfen - 2023/03/12
        If RadioButton_ImpConfig.Checked = True Then
            Check_ImpConfig_Tolerances()
        Else
            Check_Tolerances()
        End If
        ' A tolerance error leaves the dialog open and nothing further is stored.
        If iImport_Tol_Error = 1 Then Exit Sub ' Toleranzeinstellungen fehlerhaft

        ' für Konfig-Import ->
        If RadioButton_ImpConfig.Checked = True Then
            iImp_Config_UseConfigurationFile = 1
        Else
            iImp_Config_UseConfigurationFile = 0
        End If

        ' wenn Standardimport -> Importeinstellungen speichern
        If RadioButton_ImpStandard.Checked = True Then
            ' Only the standard import stores the dialog settings here.
            Get_Import_Settings()
        End If

        ' Wenn die Schaltfläche "Importkonfiguration Speichern" aktiv ist, dann an den Benutzer eine Speicheranfrage schicken
        If Button_Imp_Save.Enabled = True And RadioButton_ImpConfig.Checked = True Then

            ' SFImportkonfiguration " & sImp_Config_FileNameFull & "soll gespeichert werden?
            Dim iMsgAns As MsgBoxResult = MsgBox(sLX_MSG(137, 2) & vbNewLine & sLX_MSG(137, 3), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, sLX_MSG(137, 1))
            ' Column changes in configuration mode enable Save, which is what brings up this
            ' question.
            If iMsgAns = MsgBoxResult.Yes Then

                ' Konfig speichern mit Config-File-Name (Import) auf dem Importfenster
                SYSALIO_ImportConfig_Save(sImp_Config_FileNameFull)
            End If
        End If
        Me.Close()

    End Sub

    ' Importeinstellungen speichern
    Private Sub Get_Import_Settings()

        ' erst die allgemeinen Importeinstellungen speichern

        ' Überschriften löschen -> getan! 
        bImport_DeleteColumnHeader = CheckBox_DeleteColumnHeader.Checked
        bImport_RemoveQuotes = CheckBox_RemoveQuotes.Checked

        ' Tabellenfelder importieren -> getan!
        bPartsList_ImportCol(1) = CheckBox_Pos.Checked
        bPartsList_ImportCol(2) = CheckBox_Stck.Checked
        bPartsList_ImportCol(3) = CheckBox_ZNr.Checked
        bPartsList_ImportCol(4) = CheckBox_Benennung.Checked
        ' Mat is stored at index 9 and HZ at 10, while the sequence and the configuration rows put
        ' HZ before Mat.
        bPartsList_ImportCol(9) = CheckBox_Mat.Checked
        bPartsList_ImportCol(10) = CheckBox_HZ.Checked
        bPartsList_ImportCol(11) = CheckBox_Length.Checked

        ' Positionsnummern beim Import ausrichten -> getan
        bSYSALIO_Import_Pos_Adjusting = CheckBox_Pos_Adjusting.Checked

        ' Vor dem Import den Speichern-Dialog zeigen -> getan
        bImport_ShowSaveDialog = CheckBox_Import_ShowSaveDialog.Checked

        ' Auswahl des Trennzeichens -> getan
        Get_Import_Separator()

        ' Auswahl des Dezimaltrennzeichens -> getan
        Get_Import_DecimalSeparator()

        ' Importsequenz -> getan
        Get_ImportSequence()

        ' Voreistellungsmanager

        ' Importkonfiguration und PreCut-Standart-Import
        If RadioButton_ImpConfig.Checked = True Then iImp_Config_UseConfigurationFile = 1 Else iImp_Config_UseConfigurationFile = 0

        ' Einstellungen im ini-File der App aktualisieren
        Ini_Save(sAppDataFolder & "\PreCut\sysalio.ini")

    End Sub

    ' Aktivprüfung der Schalfläche OK, Abbrechen
    Private Sub CheckBox_Pos_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Pos.CheckedChanged
        CheckBox_Pos_Adjusting.Enabled = CheckBox_Pos.Checked
        Init_Import()
        ' Any column change in configuration mode enables Save, marking the configuration as
        ' changed.
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked

    End Sub

    Private Sub CheckBox_Stck_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Stck.CheckedChanged
        Init_Import()
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    Private Sub CheckBox_ZNr_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_ZNr.CheckedChanged
        Init_Import()
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    Private Sub CheckBox_Benennung_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Benennung.CheckedChanged
        Init_Import()
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    Private Sub CheckBox_HZ_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_HZ.CheckedChanged
        Init_Import()
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    Private Sub CheckBox_Mat_CheckStateChanged(sender As Object, e As EventArgs) Handles CheckBox_Mat.CheckStateChanged
        Init_Import()
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    Private Sub CheckBox_Length_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Length.CheckedChanged
        Init_Import()
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    ' Sortiermodus gewechselt: Spaltennummern und ihre Eingabefelder neu setzen
    Private Sub RadioButton_SortMode_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_SortModeFixed.CheckedChanged, RadioButton_SortModeManual.CheckedChanged
        Init_Import()
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    ' Trennzeichen für Importdatei
    Private Sub Get_Import_Separator()
        ' If none of the three is checked, the previous separator code stays.
        If RadioButton1.Checked = True Then iImport_Separator = 1 ' Tabulator
        If RadioButton2.Checked = True Then iImport_Separator = 2 ' Strichpunkt
        If RadioButton3.Checked = True Then iImport_Separator = 3 ' Komma
    End Sub

    ' Dezimaltrennzeichen
    Private Sub Get_Import_DecimalSeparator()
        ' If neither is checked, the previous decimal separator code stays.
        If RadioButton_DecSep1.Checked = True Then iImport_DecimalSeparator = 0
        If RadioButton_DecSep2.Checked = True Then iImport_DecimalSeparator = 1
    End Sub

    ' Sequenz
    Private Sub Get_ImportSequence()

        ' Sortiermodus 1 = fest
        If RadioButton_SortModeFixed.Checked = True Then
            ' Fixed mode stores no sequence; the numbers are derived again from the checkbox
            ' order.
            iImport_SortMode = 1
        End If

        ' Sortiermodus 2 = manuel
        If RadioButton_SortModeFixed.Checked = False Then
            iImport_SortMode = 2
            ' Val reads leading digits and gives 0 for empty text, so "3a" becomes 3. Unchecked
            ' columns keep their previous sequence values.
            If CheckBox_Pos.Checked = True Then iImport_Sequence(1) = CInt(Val(TextBox_Pos.Text))
            If CheckBox_Stck.Checked = True Then iImport_Sequence(2) = CInt(Val(TextBox_Stck.Text))
            If CheckBox_ZNr.Checked = True Then iImport_Sequence(3) = CInt(Val(TextBox_ZNr.Text))
            If CheckBox_Benennung.Checked = True Then iImport_Sequence(4) = CInt(Val(TextBox_Benennung.Text))
            If CheckBox_HZ.Checked = True Then iImport_Sequence(5) = CInt(Val(TextBox_HZ.Text))
            If CheckBox_Mat.Checked = True Then iImport_Sequence(6) = CInt(Val(TextBox_Mat.Text))
            If CheckBox_Length.Checked = True Then iImport_Sequence(7) = CInt(Val(TextBox_Length.Text))
        End If


    End Sub

    ' Clipboard komma- <tab> oder Semikolon getrennt in Parts.List übertragen
    Private Sub Button_Import_Clipboard_Click(sender As Object, e As EventArgs) Handles Button_Import_Clipboard.Click
        Button_Focus.Focus()

        ' Testfunktion - damit kann es kein Abruzch geben
        If bExpired = True Then Exit Sub

        ' Toleranzeinstellungen auf Gültigkeit überprüfen - 2023/03/12
        If RadioButton_ImpConfig.Checked = True Then
            Check_ImpConfig_Tolerances()
        Else
            Check_Tolerances()
            ' Stores the separator, sort mode and sequence that the field mapping below reads.
            Get_Import_Settings()

        End If
        ' In standard mode Get_Import_Settings has already written the ini file by the time this
        ' test stops the import.
        If iImport_Tol_Error = 1 Then Exit Sub ' Toleranzeinstellungen fehlerhaft

        Dim sTmp As String

        ' Project unverändert? dann sofort verlassen!
        If bProjectChanged_Save = True Then

            ' MCP_Fil_NotSafe: Das geöffnete Projekt soll vor dem Import
            '                  abgespeichert werden?
            Dim iMsgAns As MsgBoxResult = MsgBox(sLX_MSG(120, 2) & vbNewLine & sLX_MSG(120, 3), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, sLX_MSG(120, 1))
            ' The whole extension is dropped: "Job1.sysalio" gives "Job1". Answering No continues
            ' the import without saving.
            If iMsgAns = MsgBoxResult.Yes Then

                ' Frage, wo gespeichert wird und sofort speichern
                sTmp = IO.Path.GetFileNameWithoutExtension(sSYSALIO_FileNameShort)

                ' Save File Dialog anzeigen
                frm_sysalio_main.SYSALIO_SaveFileDialog(sTmp)

            End If
        End If

        ' String auslesen
        Dim CV As String = Clipboard.GetText()

        ' DateiNamen hinzufügen
        sSYSALIO_ImportFileNameFull = "Clipboard.sysalio"

        ' Zeilen und Felder wie beim Textimport übertragen
        SYSALIO_Import_Fields(CV)

    End Sub

    ''' <summary>
    ''' Splits the clipboard or text-file contents into rows and fields, maps them to the seven
    ''' slots of sSYSALIO_ImportPartsList and hands them to SYSALIO_Converter_Txt.
    ''' </summary>
    Private Sub SYSALIO_Import_Fields(ByVal CV As String)


        ' Trennzeichen festlegen
        Dim CVSep As String = ""

        ' Tabulator
        If RadioButton1.Checked = True Then CVSep = vbTab

        ' Semikolon
        If RadioButton2.Checked = True Then CVSep = ";"

        ' Komma
        If RadioButton3.Checked = True Then CVSep = ","

        ' Zeilentrennzeichen
        Dim RowSep As String = vbLf

        ' Anzahl der Zeilen ermitteln
        Dim iZA As Integer = 0
        ' Rows are counted as line feeds, plus one for a last line without a line feed. So
        ' "a;b\nc;d" and "a;b\nc;d\n" both give 2 rows, and an empty clipboard gives 0.
        For i As Integer = 1 To CV.Length
            If CV.Substring(i - 1, 1) = RowSep Then iZA += 1

            ' letzte Zeile geht ohne <Zeilenumbruch> zu Ende!
            If i = CV.Length And CV.Substring(i - 1, 1) <> RowSep Then iZA += 1
        Next

        ' Abbruch Anzahl Felder = 0 oder Anzahl Zeilen = 0
        If iZA = 0 Then GoTo Ablauf_01

        ' Überschrift löschen
        If CheckBox_DeleteColumnHeader.Checked = True And iZA = 1 Then GoTo Ablauf_01

        ' Anzahl der Spalten (Felder) ermitteln
        Dim iFA As Integer = 0

        ' Spalten / Felder ermitteln
        For i As Integer = 1 To CV.Length
            ' Only the first row is scanned for separators, so its field count sets the array
            ' width for all rows. "a;b;c" gives 2 separators and, after the increment below, 3
            ' fields. A first row without any separator leaves 0, and the import is rejected.
            If CV.Substring(i - 1, 1) = CVSep Then
                iFA += 1
            ElseIf CV.Substring(i - 1, 1) = RowSep Then
                Exit For
            End If
        Next

        ' Testabbruch, wenn die Felder-Anzahl und die Zeilen-Anzahl nicht passen
        If iZA < 1 Or iFA < 1 Then GoTo Ablauf_01

        ' eine Spalte muss draufgeschlagen werden, weil ja die Spaltenzahl ab 0 gezählt wird.
        iFA += 1

        ' Voreinstellung Array festlegen
        sImport_ClipboardField = New String(iZA, iFA) {}

        ' Rows are filled from 1 and fields from 0. This matches the loops below, which read rows
        ' 1 to iZA and fields 0 to 6.
        Dim iZi As Integer = 1
        Dim iFi As Integer = 0

        ' Parts-List-Array festlegen
        sSYSALIO_ImportPartsList = New String(iZA + 1, 6) {}

        For i As Integer = 1 To CV.Length

            ' Only line feeds end a row, so with Windows line ends the carriage return is appended
            ' to the last field of each row.
            If CV.Substring(i - 1, 1) = CVSep Then

                ' Feldanzahl erhöhen
                iFi += 1

            ElseIf CV.Substring(i - 1, 1) = RowSep Then

                ' Zeilenzahl erhöhen
                If i < CV.Length Then
                    ' A line feed that is the last character does not open a new row. This keeps
                    ' the filled rows equal to the counted iZA.
                    iZi += 1

                    ' Feldanzahl zurücksetzen
                    iFi = 0
                End If

            ElseIf iFi <= iFA Then

                ' wenn das Array != ";" dann übertragen ins sImport_ClipboardField
                ' Fields beyond the array, which row 1 sizes, are dropped.
                sImport_ClipboardField(iZi, iFi) &= CV.Substring(i - 1, 1)
            End If

        Next

        ' Warnung für Übersteuerung 
        Dim iFi_Warnung(99) As String

        ' Used as a flag (0 or 1), not as a count. It only decides whether the warning is shown
        ' after the import.
        Dim iErrCnt As Integer = 0

        ' The column number of each slot (Pos, Stck, ZNr, Benennung, HZ, Mat, Length) is read from
        ' the text boxes, which Init_Import fills in the fixed, manual and configuration modes
        ' alike; 0 marks a column that is not imported.
        Dim iSeq() As Integer = {0, CInt(Val(TextBox_Pos.Text)), CInt(Val(TextBox_Stck.Text)), CInt(Val(TextBox_ZNr.Text)), CInt(Val(TextBox_Benennung.Text)), CInt(Val(TextBox_HZ.Text)), CInt(Val(TextBox_Mat.Text)), CInt(Val(TextBox_Length.Text))}

        For i As Integer = 1 To iZA
            For ii As Integer = 0 To 6

                ' Sequence numbers are 1-based column positions and the clipboard fields are
                ' 0-based, hence the minus 1: Pos with sequence 3 reads field 2. A column that is
                ' not imported has 0 and is skipped.
                If iSeq(ii + 1) < 1 Then
                    sSYSALIO_ImportPartsList(i, ii) = "-"
                Else
                    Try
                        ' wenn Feld-Nummer leer war setzte - dann min-Wert
                        If sImport_ClipboardField(i, iSeq(ii + 1) - 1) = Nothing Then
                            sImport_ClipboardField(i, iSeq(ii + 1) - 1) = "-"
                        End If

                        sSYSALIO_ImportPartsList(i, ii) = sImport_ClipboardField(i, iSeq(ii + 1) - 1)

                    Catch ex As Exception

                        ' Any index outside the clipboard array ends here. The cell becomes "-"
                        ' and the warning flag is set, while the import still goes on.
                        sSYSALIO_ImportPartsList(i, ii) = "-"
                        iErrCnt = 1

                    End Try
                End If
            Next
        Next

        ' 1) In CSV-Export updaten!
        SYSALIO_Converter_Txt(iZA)

        ' 3) Info -> Clipboard-Import ist fertig
        Me.Close()

        ' 3.1) an dieser stelle das Fenster schließen und Kontrolle retour zum Anwender schicken
        If iErrCnt = 1 Then
            ' Me.Close does not end this method, so the warning is still shown after the dialog
            ' closes. iFA here is the field count including the increment.
            MsgBox(Replace(sLX_MSG(142, 2), "#1", iFA.ToString), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, sLX_MSG(142, 1))
        End If
        Exit Sub

' Reached when the clipboard has no rows, has only one row with header deletion on, or has no
' separator in its first row.
Ablauf_01: ' keine Felder oder keine Zeilen

        ' Wenn keine Felder existieren -> Warnung!
        MsgBox(sLX_MSG(123, 2), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, sLX_MSG(123, 1))

    End Sub

    ' Textdatei in Parts-List einlesen nach Einstellung #Delimiter-Char "x"
    ' Die CSV-Schaltfläche liest genauso, nur mit dem CSV-Dateifilter.
    Private Sub Button_Import_Text_Click(sender As Object, e As EventArgs) Handles Button_Import_Text.Click, Button_Import_CSV.Click
        Button_Focus.Focus()

        ' Fehler: Testfunktion
        If bExpired = True Then Exit Sub

        ' Toleranzeinstellungen auf Gültigkeit überprüfen - 2023/03/12
        If RadioButton_ImpConfig.Checked = True Then
            Check_ImpConfig_Tolerances()
        Else
            Check_Tolerances()
            Get_Import_Settings()
        End If
        If iImport_Tol_Error = 1 Then Exit Sub ' Toleranzeinstellungen fehlerhaft

        Dim sTmp As String

        ' Project unverändert? dann sofort verlassen!
        If bProjectChanged_Save = True Then

            ' MCP_Fil_NotSafe: Das geöffnete Projekt soll vor dem Import
            '                  abgespeichert werden?
            Dim iMsgAns As MsgBoxResult = MsgBox(sLX_MSG(120, 2) & vbNewLine & sLX_MSG(120, 3), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, sLX_MSG(120, 1))
            ' Answering No continues the import without saving the open project.
            If iMsgAns = MsgBoxResult.Yes Then

                ' Frage, wo gespeichert wird und sofort speichern
                sTmp = IO.Path.GetFileNameWithoutExtension(sSYSALIO_FileNameShort)

                ' Save File Dialog anzeigen
                frm_sysalio_main.SYSALIO_SaveFileDialog(sTmp)

            End If
        End If

        ' The Using block disposes the dialog. Cancelling it imports nothing, although in standard
        ' mode the settings were already saved above.
        Using OFDlg As New OpenFileDialog

            With OFDlg
                .Filter = sLX_Import(12) ' txt-Dateien (*.txt)|*.txt"
                If sender Is Button_Import_CSV Then .Filter = sLX_Import(10) ' csv-Dateien (*.csv)|*.csv
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                .Title = sLX_General(1) & " - " & sLX_Import(28)
                If .ShowDialog = DialogResult.OK Then

                    ' ImportFile-Path in die Main_Variable schreiben
                    sSYSALIO_ImportFileNameFull = .FileName
                    sSYSALIO_ImportFileNameShort = Path.GetFileName(sSYSALIO_ImportFileNameFull)

                    ' Import aus Textdatei auslesen - automatischer Import
                    SYSALIO_Import_Txt(sSYSALIO_ImportFileNameFull)

                End If

            End With
        End Using

    End Sub

End Class

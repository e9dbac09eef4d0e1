''' <summary>
''' Lets the user edit where user data is stored and how drawing PDF files are linked: the base
''' folder, a rule for the subfolder, a rule for the file name and a link character. On load the
''' form stacks and styles its panels, fills in the language texts and copies the shared global
''' settings into the controls through Show_Data. The radio buttons and check box only switch which
''' controls are enabled and refresh a file-name example. Nothing reaches the globals until
''' Button_Apply_Click checks the input, writes the controls back, saves the ini file and rebuilds
''' the main form's parts list. A changed user data folder also makes Actualize_DB_Path create or
''' load the data files in the new folder before the rest is checked.
''' </summary>
Public Class frm_sysalio_datastructure

#Region "Form__________________________________________________________________________________________________________"
    Private Sub frm_sysalio_datastructure_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 1 of iASM_Other acts as a switch; only when it is 1 is the scale mode taken from
        ' index 0.
        If iASM_Other(1) = 1 Then
            Me.AutoScaleMode = iASM_Other(0)
        End If
        ' Button_Focus is placed outside the visible area but stays focusable, so the click
        ' handlers can move focus onto it and away from the button that was pressed.
        Button_Focus.Top = -100
        Button_Focus.Left = -200
        ' Panels are stacked top to bottom with a 1-pixel gap, and the form is sized to fit them.
        ' For example, with UserData 80 high and PDF 300 high, PDF.Top = 120, Buttonbar.Top = 421
        ' and the client height = 465.
        Panel_UserData.Top = 39
        Panel_PDF.Top = Panel_UserData.Top + Panel_UserData.Height + 1
        Panel_Buttonbar.Top = Panel_PDF.Top + Panel_PDF.Height + 1
        Me.ClientSize = New Size(Panel_UserData.Width, Panel_Buttonbar.Top + 44)
        ' Each button gets a 116-pixel slot. Cancel sits 10 px from the right edge and Apply 6 px
        ' to its left: with a width of 600, Apply.Left = 352 and Cancel.Left = 474.
        Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10
        '
        For Each ct As Control In Panel_UserData.Controls
            ' Benutzervorgaben Buttons
            If TypeOf ct Is Button Then
                ' Only direct children of the panel are styled; buttons inside nested containers
                ' are not reached by this loop.
                DirectCast(ct, Button).BackColor = Button_BG_Color
                DirectCast(ct, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ct, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ct, Button).FlatAppearance.BorderSize = 1
                DirectCast(ct, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ct, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        For Each ct As Control In Panel_BaseFolder.Controls
            ' PDF Verknüfüngen - BaseFolder
            If TypeOf ct Is Button Then
                DirectCast(ct, Button).BackColor = Button_BG_Color
                DirectCast(ct, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ct, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ct, Button).FlatAppearance.BorderSize = 1
                DirectCast(ct, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ct, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        For Each ct As Control In Panel_SubFolder.Controls
            ' PDF Verknüfüngen - SubFolder
            If TypeOf ct Is Button Then
                DirectCast(ct, Button).BackColor = Button_BG_Color
                DirectCast(ct, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ct, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ct, Button).FlatAppearance.BorderSize = 1
                DirectCast(ct, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ct, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        For Each ct As Control In Panel_Buttonbar.Controls
            ' Buttonbar Buttons
            If TypeOf ct Is Button Then
                DirectCast(ct, Button).BackColor = Button_BG_Color
                DirectCast(ct, Button).FlatStyle = FlatStyle.Flat
                ' Buttons in the button bar differ from the other panels only in their border
                ' colour.
                DirectCast(ct, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(ct, Button).FlatAppearance.BorderSize = 1
                DirectCast(ct, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ct, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        '
        Language_Set()
        '
        CheckBox_PDF_ShowButton.Checked = bDS_ShowPDF_Button
        '
        Show_Data()
        '
        If bShareware = True Then
            ' In the shareware build the user data folder cannot be changed.
            Panel_UserData.Enabled = False
        End If

        Dim sorter = New TabStopSorter(Me, Nothing)

    End Sub
#End Region


#Region "Funktionen _________________________________________________________________________________________________"

#Region "Show/Set Values_______________________________________________________________________________________"
    ' Zeigt die Daten an
    '***************************************************************************************************************************
    Private Sub Show_Data()
        '
        Label_Path_UserData.Text = sUserDataFolder
        '
        Panel_BaseFolder.Enabled = CheckBox_PDF_ShowButton.Checked
        ' These are set here directly because assigning Checked in Load raises CheckedChanged only
        ' if the value actually changes.
        Panel_SubFolder.Enabled = CheckBox_PDF_ShowButton.Checked
        Panel_FileName.Enabled = CheckBox_PDF_ShowButton.Checked
        '
        Label_Path_PDF.Text = sDS_PDF_BasePath
        ' Shows the subfolder that the project-number rule would add, with a leading backslash.
        Label_Path_PD.Text = "\" & sPDescr(1)
        '
        If iPDF_SubPathLength = 0 Then
            ' A stored length of 0, as produced by an empty text on Apply, becomes 1; this writes
            ' back to the global even if the form is later cancelled.
            iPDF_SubPathLength = 1
        End If
        '
        Select Case iPDF_Rule_SubPath
            ' Apply stores 0 for RS1, so RS1 is chosen through Case Else. Checking a radio button
            ' raises CheckedChanged, which runs RulesShow_PDF_SubFolder and sets which controls
            ' are enabled.
            Case 2
                RadioButton_RS2.Checked = True
            Case 3
                RadioButton_RS3.Checked = True
            Case Else
                RadioButton_RS1.Checked = True
        End Select
        '
        TextBox_Chars.Text = iPDF_SubPathLength.ToString
        ' This must come before the Select below, because the example text for rule 2 reads
        ' TextBox_LinkChar.Text.
        TextBox_LinkChar.Text = sDS_PDF_LinkChar
        '
        Select Case iPDF_Rule_FileName
            Case 2
                RadioButton_FN2.Checked = True
                ' With link character "_", the example reads text 19, "  12345_", text 20 and
                ' ".pdf". This is the same text RulesShow_PDF_FileName has just set when FN2 was
                ' checked.
                Label_FilenameExample.Text = sLX_DataStructure(19) & "  12345" & TextBox_LinkChar.Text & sLX_DataStructure(20) & ".pdf"
            Case Else
                RadioButton_FN1.Checked = True
                Label_FilenameExample.Text = sLX_DataStructure(19) & "  12345" & ".pdf"
        End Select
    End Sub
#End Region

#Region "Sprache___________________________________________________________________________________________________"
    Private Sub Language_Set()
        ' Text index 5 is used for both folder-choosing buttons.
        Me.Text = sLX_General(1)
        Label_Head.Text = sLX_DataStructure(1)
        '
        Label_UserData.Text = sLX_DataStructure(18)
        Button_SetPath_UserData.Text = sLX_DataStructure(5)
        '
        Label_PDF.Text = sLX_DataStructure(2)                      ' "Verknüpfung zu PDF-Zeichnungsdokumenten"
        CheckBox_PDF_ShowButton.Text = sLX_DataStructure(3)        ' "PDF-Verknüpfungsbutton anzeigen"
        Label_PDF_BaseFolder.Text = sLX_DataStructure(4)           ' "Basisordner (Ablageort für PDF-Dokumente)"
        Button_SetPath_PDF.Text = sLX_DataStructure(5)
        Label_PDF_Rules_Subfolder.Text = sLX_DataStructure(6)      ' "Regel für Unterordner"
        RadioButton_RS1.Text = sLX_DataStructure(7)                ' "Unterordner = keine Regel"
        RadioButton_RS2.Text = sLX_DataStructure(8)                ' "Unterordner = Projekt-Nr."
        Button_ProjectDescription.Text = sLX_DataStructure(9)
        RadioButton_RS3.Text = sLX_DataStructure(10)               ' "Unterordner = Anfangszeichen"
        Label_Chars.Text = sLX_DataStructure(11)                   ' "Anzahl der Anfangszeichen"
        Label_PDF_Rules_FileName.Text = sLX_DataStructure(12)      ' "Regeln für verwandte Dateinamen:"
        RadioButton_FN1.Text = sLX_DataStructure(13)               ' "Dateiname= Zeichnungs-Nr."
        RadioButton_FN2.Text = sLX_DataStructure(14)               ' "Dateiname= Zeichnungs-Nr. & Verbindungszeichen & Benennung"
        Label_LinkChar.Text = sLX_DataStructure(15)                ' "Verbindungszeichen (max. 3):"
        '
        Button_Cancel.Text = sLX_General(11)                       ' "Abbrechen"
        Button_Apply.Text = sLX_General(12)                        ' "Übernehmen"
    End Sub
#End Region

#Region "Pfad zuweisen _____________________________________________________________________________________"
    Private Sub Button_SetPath_PDF_Click(sender As Object, e As EventArgs) Handles Button_SetPath_PDF.Click
        ' Only the label changes here; sDS_PDF_BasePath is updated on Apply, so Cancel discards
        ' the choice.
        Button_Focus.Focus()
        Using FBD1 As New FolderBrowserDialog
            With FBD1
                .Description = sLX_DataStructure(16)            ' Überschrift des Browser-Dialog
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Label_Path_PDF.Text = .SelectedPath
                End If
            End With
        End Using
    End Sub
#End Region

#Region "Projektbeschreibung zuweisen _____________________________________________________________________________________"
    Private Sub Button_ProjectDescription_Click(sender As Object, e As EventArgs) Handles Button_ProjectDescription.Click
        ' Moves focus off the pressed button before the modal dialog opens.
        Button_Focus.Focus()
        frm_basic_projectdescription.ShowDialog()
        ' sPDescr(1) is read again after the dialog closes, so the label shows the current value.
        Label_Path_PD.Text = "\" & sPDescr(1)
    End Sub
#End Region

#Region "Checkboxen________________________________________________________________________________________________"
    Private Sub CheckBox_PDF_ShowButton_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_PDF_ShowButton.CheckedChanged
        Panel_BaseFolder.Enabled = CheckBox_PDF_ShowButton.Checked
        Panel_SubFolder.Enabled = CheckBox_PDF_ShowButton.Checked
        Panel_FileName.Enabled = CheckBox_PDF_ShowButton.Checked
    End Sub
#End Region

#End Region

#Region "Formular-Ereignisse ________________________________________________________________________________________"

#Region "Cancel_________________________________________________________________________________"
    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        ' Closes without copying any control values back to the globals and without saving the ini
        ' file.
        Me.Close()
    End Sub
#End Region

#Region "Apply__________________________________________________________________________________"
    Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click
        ' 0 means no error, 1 means the project-number rule has no project description, 2 means
        ' the file-name rule has no link character.
        Dim ErrMsg As Integer = 0
        '
        ' Ablage-Pfad Userdata
        '***************************************************************************************************************************
        sUserDataDolder_Old = sUserDataFolder
        ' The strings are compared exactly, so a different letter case or a trailing backslash
        ' also counts as a new folder.
        sUserDataFolder = Label_Path_UserData.Text
        If sUserDataFolder <> sUserDataDolder_Old Then
            ' This runs at once, before the PDF checks below, so it has already happened even when
            ' validation later stops the apply.
            Actualize_DB_Path()
        End If
        '
        ' Folder für PDF-Dokumente
        '***************************************************************************************************************************
        bDS_ShowPDF_Button = CheckBox_PDF_ShowButton.Checked
        ' Turning the PDF button off also turns off the parts-list PDF button; turning it on
        ' leaves that flag unchanged.
        If bDS_ShowPDF_Button = False Then bPartsList_ShowPDF_Button = False
        '
        sDS_PDF_BasePath = Label_Path_PDF.Text
        ' Val reads leading digits only, e.g. "12" gives 12. An empty box gives 0, which Show_Data
        ' raises to 1 the next time the form loads.
        iPDF_SubPathLength = CInt(Val(TextBox_Chars.Text))
        ' RS1 is stored as 0, not 1; Show_Data maps it back through Case Else.
        If RadioButton_RS1.Checked = True Then iPDF_Rule_SubPath = 0
        '
        If RadioButton_RS2.Checked = True Then
            ' Len returns 0 for Nothing as well as for an empty string, so both cases are
            ' rejected.
            If Len(sPDescr(1)) < 1 Then
                ErrMsg = 1
                ' The jump skips the remaining assignments, the save and the close; globals
                ' assigned earlier in this method keep their new values.
                GoTo Aus
            End If
            iPDF_Rule_SubPath = 2
        End If
        '
        If RadioButton_RS3.Checked = True Then
            iPDF_Rule_SubPath = 3
        End If
        '
        ' Dateinamen für PDF-Dokumente
        '***************************************************************************************************************************
        If RadioButton_FN1.Checked = True Then
            iPDF_Rule_FileName = 1
        End If
        '
        If RadioButton_FN2.Checked = True Then
            If TextBox_LinkChar.Text.Length = 0 Then
                ErrMsg = 2
                GoTo Aus
            End If
            iPDF_Rule_FileName = 2
            ' The link character is stored only under rule 2; under rule 1 the previous value is
            ' kept.
            sDS_PDF_LinkChar = TextBox_LinkChar.Text
        End If
        '
        ' Speichern
        '***************************************************************************************************************************
        sFName = sAppDataFolder & "\PreCut\sysalio.ini"
        Call Ini_Save(sFName)
        ' Rebuilds the parts list so it uses the new PDF settings.
        frm_sysalio_main.Fill_DGV_PartsList()                 ' Tabelle neu aufbauen
        '
        Me.Close()
        ' Needed so that a successful apply does not fall through into the error messages below.
        Exit Sub
        '
        '
        ' Fehlermeldungen
        '***************************************************************************************************************************
Aus:    Select Case ErrMsg
            ' After either message the form stays open so the input can be corrected.
            Case 1           ' kein Projektname angegeben
                MsgBox(sLX_MSG(85, 2), MsgBoxStyle.Critical, sLX_MSG(85, 1))
            Case 2           ' kein Verbindungszeichen angegeben
                MsgBox(sLX_MSG(88, 2), MsgBoxStyle.Critical, sLX_MSG(88, 1))
                ' Puts the cursor in the empty field that caused the error.
                TextBox_LinkChar.Focus()
                Exit Sub
        End Select
    End Sub
#End Region

#Region "Chars__________________________________________________________________________________"
    Private Sub TextBox_Chars_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Chars.KeyPress
        ' Lets through only backspace (8) and the digits 0 to 9 (48 to 57); every other typed
        ' character is discarded.
        Select Case Asc(e.KeyChar)
            Case 8, 48 To 57    ' zulässige Tasten
            Case Else           ' alle anderen Tasten werden geschluckt
                e.Handled = True
        End Select
    End Sub
    Private Sub TextBox_Chars_Leave(sender As Object, e As System.EventArgs) Handles TextBox_Chars.Leave
        With TextBox_Chars
            ' Empty or zero input becomes "1", so at least one leading character is used.
            If Val(.Text) < 1 Then
                .Text = "1"
            End If
            ' Normalises the number, e.g. "007" becomes "7".
            .Text = Val(.Text).ToString
        End With
    End Sub
#End Region

#Region "RadioButtons___________________________________________________________________________"

#Region "RadioButton SubFolder"

    Private Sub RadioButton_RS1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_RS1.CheckedChanged
        RulesShow_PDF_SubFolder()
    End Sub
    Private Sub RadioButton_RS2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_RS2.CheckedChanged
        RulesShow_PDF_SubFolder()
    End Sub
    Private Sub RadioButton_RS3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_RS3.CheckedChanged
        RulesShow_PDF_SubFolder()
    End Sub
    ''' <summary>
    ''' Both the radio button being unchecked and the one being checked raise CheckedChanged, so
    ''' this runs twice per switch. That is harmless because it reads only the current states. If no
    ''' button is checked, nothing changes.
    ''' </summary>
    Private Sub RulesShow_PDF_SubFolder()
        If RadioButton_RS1.Checked = True Then
            Button_ProjectDescription.Enabled = False
            TextBox_Chars.Enabled = False
            Label_Path_PD.Enabled = False
        End If
        If RadioButton_RS2.Checked = True Then
            Button_ProjectDescription.Enabled = True
            TextBox_Chars.Enabled = False
            Label_Path_PD.Enabled = True
        End If
        If RadioButton_RS3.Checked = True Then
            Button_ProjectDescription.Enabled = False
            TextBox_Chars.Enabled = True
            Label_Path_PD.Enabled = False
            ' Also runs during Load when rule 3 is restored, which puts the cursor in this box.
            TextBox_Chars.Focus()
        End If
    End Sub
#End Region

#Region "RadioButton Filename"

    Private Sub RadioButton_FN1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_FN1.CheckedChanged
        RulesShow_PDF_FileName()
    End Sub
    Private Sub RadioButton_FN2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_FN2.CheckedChanged
        RulesShow_PDF_FileName()
    End Sub
    Private Sub RulesShow_PDF_FileName()
        If RadioButton_FN1.Checked = True Then
            ' The link character matters only for rule 2, so its panel is disabled for rule 1.
            Panel_LinkChar.Enabled = False
            Label_FilenameExample.Text = sLX_DataStructure(19) & "  12345" & ".pdf"   ' "Beispiel für den Dateinamen"
        End If
        If RadioButton_FN2.Checked = True Then
            Panel_LinkChar.Enabled = True
            Label_FilenameExample.Text = sLX_DataStructure(19) & "  12345" & TextBox_LinkChar.Text & sLX_DataStructure(20) & ".pdf" ' "Beispiel für den Dateinamen"

        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the example on every key release, so it follows the typing without waiting for
    ''' Apply.
    ''' </summary>
    Private Sub TextBox_LinkChar_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_LinkChar.KeyUp
        Label_FilenameExample.Text = sLX_DataStructure(19) & "  12345" & TextBox_LinkChar.Text & sLX_DataStructure(20) & ".pdf" ' "Beispiel für den Dateinamen"
    End Sub
#End Region

#End Region

#Region "Benutzervorgaben"

    Private Sub Button_SetPath_UserData_Click(sender As Object, e As EventArgs) Handles Button_SetPath_UserData.Click
        Button_Focus.Focus()
        Using FBD1 As New FolderBrowserDialog
            With FBD1
                .Description = sLX_DataStructure(17)            ' Überschrift des Browser-Dialog
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Only the label changes; Apply compares it with sUserDataFolder to decide
                    ' whether the folder changed.
                    Label_Path_UserData.Text = .SelectedPath
                End If
            End With
        End Using
    End Sub
    ''' <summary>
    ''' For each of seven data files in the new sUserDataFolder, calls the matching Save routine
    ''' when the file is missing and the matching Load routine when it is there. The file names are
    ''' fixed, so every folder used holds the same set.
    ''' </summary>
    Private Sub Actualize_DB_Path()
        ' sfp-01.rdb 
        If FileExists(sUserDataFolder & "\sfp-01.rdb") = False Then
            S_Profile_Save(sUserDataFolder & "\sfp-01.rdb")
        Else
            S_Profile_Load(sUserDataFolder & "\sfp-01.rdb")
        End If
        ' sfp-04.rdb
        If FileExists(sUserDataFolder & "\sfp-04.rdb") = False Then
            C_Profile_Save(sUserDataFolder & "\sfp-04.rdb")
        Else
            C_Profile_Load(sUserDataFolder & "\sfp-04.rdb")
        End If
        ' sfp-07.rdb
        If FileExists(sUserDataFolder & "\sfp-07.rdb") = False Then
            VA_Profile_Save(sUserDataFolder & "\sfp-07.rdb")
        Else
            VA_Profile_Load(sUserDataFolder & "\sfp-07.rdb")
        End If

        ' sfp-08.rdb
        If FileExists(sUserDataFolder & "\sfp-08.rdb") = False Then
            Alu_Profile_Save(sUserDataFolder & "\sfp-08.rdb")
        Else
            Alu_Profile_Load(sUserDataFolder & "\sfp-08.rdb")
        End If
        ' sfp-09.rdb
        If FileExists(sUserDataFolder & "\sfp-09.rdb") = False Then
            Brass_Profile_Save(sUserDataFolder & "\sfp-09.rdb")
        Else
            Brass_Profile_Load(sUserDataFolder & "\sfp-09.rdb")
        End If
        ' s_material.rdb
        If FileExists(sUserDataFolder & "\s_material.rdb") = False Then
            S_Mat_Save(sUserDataFolder & "\s_material.rdb")
        Else
            S_Mat_Load(sUserDataFolder & "\s_material.rdb")
        End If

        ' c_material.rdb
        If FileExists(sUserDataFolder & "\c_material.rdb") = False Then
            C_Mat_Save(sUserDataFolder & "\c_material.rdb")
        Else
            C_Mat_Load(sUserDataFolder & "\c_material.rdb")
        End If

        ' One information message is shown after all seven files, whether they were created or
        ' loaded.
        MsgBox(sLX_MSG(172, 2), MsgBoxStyle.Information, sLX_MSG(172, 1))

    End Sub
#End Region

#End Region

End Class

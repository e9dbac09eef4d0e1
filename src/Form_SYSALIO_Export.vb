' Lets the user choose which parts-list columns, unit suffixes and extra rows go into an export,
' then writes the parts list to a tab-separated text file or a semicolon-separated CSV file. On
' load the form lays out its panels, fills in localized captions and copies the shared
' bPartsList_ExportCol and bPartsList_ExportUnitCol flags into its checkboxes. Get_Export_Settings
' copies the checkboxes back into those flags and saves them to the ini file. Each export button
' sets iSYSALIO_ExportMode and a default file name, then shows a save dialog. On OK the dialog
' calls SYSALIO_Export, which saves the settings, fills the shared sDB_Field table row by row and
' hands it to DB_Save. The CheckedChanged handlers enable each unit checkbox only while its column
' is ticked, and move the unit between the column caption and the exported values.
Imports System.IO

Public Class Form_SYSALIO_Export

    ''' <summary>
    ''' Sets up the form in a fixed order: optional autoscale mode, panel and button positions, flat
    ''' button styling, captions (Language_Set), checkbox states from the shared flags
    ''' (Init_Export), tab order and finally the focus. The client size is computed from the panel
    ''' positions, so the panel moves must come before the size and button placement lines.
    ''' </summary>
    Private Sub Form_SYSALIO_Export_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '_Font & Co
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)
        '_Positions-Korrekturen
        Panel_Export.Top = 39
        ' The button bar sits one pixel below the export panel, so a panel 400 pixels high puts
        ' the bar at 39 + 400 + 1 = 440, and the client height then becomes 440 + 44 = 484.
        Panel_Buttonbar.Top = Panel_Export.Top + Panel_Export.Height + 1

        '_Anpassen Form-Größe
        Me.ClientSize = New Drawing.Size(Panel_Export.Left + Panel_Export.Width, Panel_Buttonbar.Top + 44)

        '_Position Buttonbar
        Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
        ' Both buttons are placed from the right edge of the client area. With a client width of
        ' 600, Apply lands at 600 - 248 = 352 and Cancel at 600 - 126 = 474. The two offsets
        ' differ by 122, which leaves a 6-pixel gap if a button is 116 pixels wide.
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

        '_Setzen Button-Layout Panel_Export
        For Each button_current As Control In Panel_Export.Controls
            ' Only direct children of Panel_Export that are Buttons are restyled. Checkboxes and
            ' labels keep their designer look, and buttons inside nested containers are not
            ' reached by this loop.
            If TypeOf button_current Is Button Then
                CType(button_current, Button).BackColor = Button_BG_Color
                CType(button_current, Button).FlatStyle = FlatStyle.Flat
                CType(button_current, Button).FlatAppearance.BorderColor = Button_Border_Color
                CType(button_current, Button).FlatAppearance.BorderSize = 1
                CType(button_current, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(button_current, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        '_Setzen Button-Layout Panel_Buttonbar
        For Each button_current As Control In Panel_Buttonbar.Controls
            ' Same styling as the export panel, except that the button bar uses
            ' Button_Border_BBar_Color for its border.
            If TypeOf button_current Is Button Then
                CType(button_current, Button).BackColor = Button_BG_Color
                CType(button_current, Button).FlatStyle = FlatStyle.Flat
                CType(button_current, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                CType(button_current, Button).FlatAppearance.BorderSize = 1
                CType(button_current, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                CType(button_current, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        '_Initialisierung Formular
        Language_Set() : Init_Export()

        '_Setzen Tabstopp-Reihenfolge
        Dim r As New TabStopSorter(Me, Nothing)

        ' Leaves keyboard focus on Button_Focus rather than on the first checkbox or action
        ' button.
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' Copies localized strings from the shared sLX_General and sLX_Export tables into the form
    ''' title, buttons, labels and the three row-option checkboxes. Column checkbox captions are set
    ''' in Init_Export instead, because they depend on the unit flags.
    ''' </summary>
    Private Sub Language_Set()
        Me.Text = sLX_General(1)
        Button_Cancel.Text = sLX_General(11)
        Button_Apply.Text = sLX_General(12)

        Label_Head.Text = sLX_Export(1)
        Label_Export_Settings.Text = sLX_Export(2)
        CheckBox13.Text = sLX_Export(3)
        CheckBox14.Text = sLX_Export(4)
        CheckBox15.Text = sLX_Export(5)
        Label_Execute_Export.Text = sLX_Export(6)
        Label_Export_CSV.Text = sLX_Export(7)
        Button_Export_CSV.Text = sLX_Export(8)
        Label_Export_Text.Text = sLX_Export(9)
        Button_Export_Text.Text = sLX_Export(10)

        ' Every unit checkbox gets the same tooltip text, sLX_Export(14). The trailing comments
        ' name the unit each one controls.
        ToolTip1.SetToolTip(CheckBoxU7, sLX_Export(14)) '_[m]
        ToolTip1.SetToolTip(CheckBoxU8, sLX_Export(14)) '_[m]
        ToolTip1.SetToolTip(CheckBoxU10, sLX_Export(14)) '_[0]
        ToolTip1.SetToolTip(CheckBoxU11, sLX_Export(14)) '_[0]
        ToolTip1.SetToolTip(CheckBox_mE_HG_Unit, sLX_Export(14)) '_[kg]
        ToolTip1.SetToolTip(CheckBoxU23, sLX_Export(14)) '_€
        ToolTip1.SetToolTip(CheckBoxU24, sLX_Export(14)) '_€
        ToolTip1.SetToolTip(CheckBox_mG_HG_Unit, sLX_Export(14)) '_[kg]
        ToolTip1.SetToolTip(CheckBox_mE_Unit, sLX_Export(14)) '_[kg]
        ToolTip1.SetToolTip(CheckBox_mG_Unit, sLX_Export(14)) '_[kg]
        ToolTip1.SetToolTip(CheckBox_AoE_Unit, sLX_Export(14)) '_[m²]
        ToolTip1.SetToolTip(CheckBox_AoG_Unit, sLX_Export(14)) '_[m²]
        ToolTip1.SetToolTip(CheckBox_VE_Unit, sLX_Export(14)) '_[m³]
        ToolTip1.SetToolTip(CheckBox_VG_Unit, sLX_Export(14)) '_[m³]

        ' These three info labels are the last captions taken from sLX_Export. Indices 11 to 13
        ' are used by the save dialogs, and 18 to 21 by Init_Export and SYSALIO_Export.
        Label_ExportInfo_1.Text = sLX_Export(15)
        Label_ExportInfo_2.Text = sLX_Export(16)
        Label_ExportInfo_3.Text = sLX_Export(17)
    End Sub

    ''' <summary>
    ''' Loads each column checkbox from bPartsList_ExportCol, using the same index that
    ''' Get_Export_Settings writes back. It also sets each unit checkbox from
    ''' bPartsList_ExportUnitCol. Captions follow one rule throughout: when the unit flag is set,
    ''' the unit goes into the values and the caption is the bare column name; otherwise the caption
    ''' ends in " [unit]".
    ''' </summary>
    Private Sub Init_Export()
        '_Initialisierung Formular
        CheckBox1.Text = sLX_DGV_PartsList_Columns(1) '_Stk.-Pos.
        ' Checkboxes 1 to 4 map to columns 1 to 4 one to one. From CheckBox5 onward the checkbox
        ' number and the flag index differ, so any change here must match Get_Export_Settings.
        CheckBox1.Checked = bPartsList_ExportCol(1)
        CheckBox2.Text = sLX_DGV_PartsList_Columns(2) '_St.-Anz.
        CheckBox2.Checked = bPartsList_ExportCol(2)
        CheckBox3.Text = sLX_DGV_PartsList_Columns(3) '_Material
        CheckBox3.Checked = bPartsList_ExportCol(3)
        CheckBox4.Text = sLX_DGV_PartsList_Columns(4) '_Profil
        CheckBox4.Checked = bPartsList_ExportCol(4)
        ' CheckBox5 stands for column 7 and takes its caption from sLX_Export(18), not from the
        ' grid column names.
        CheckBox5.Text = sLX_Export(18)
        CheckBox5.Checked = bPartsList_ExportCol(7)
        CheckBox6.Text = sLX_DGV_PartsList_Columns(10) '_Status
        CheckBox6.Checked = bPartsList_ExportCol(10)

        ' Length column 11. If the unit flag is false, the caption gets " [" & sUnit_Length & "]"
        ' appended, matching the header SYSALIO_Export writes for this column.
        CheckBox7.Checked = bPartsList_ExportCol(11) '_Länge 
        If bPartsList_ExportUnitCol(11) Then
            CheckBox7.Text = sLX_DGV_PartsList_Columns(11)
        Else
            CheckBox7.Text = sLX_DGV_PartsList_Columns(11) & " [" & sUnit_Length & "]"
        End If
        CheckBoxU7.Text = sUnit_Length
        CheckBoxU7.Checked = bPartsList_ExportUnitCol(11)
        ' Enabled is set explicitly because CheckedChanged fires only when Checked actually
        ' changes. A box already in the loaded state would not run CheckBox7_CheckedChanged, so
        ' the unit box would keep its designer Enabled state.
        CheckBoxU7.Enabled = CheckBox7.Checked

        ' Tolerance column 14 follows the same length-unit pattern as column 11.
        CheckBox8.Checked = bPartsList_ExportCol(14) '_Toleranz
        If bPartsList_ExportUnitCol(14) Then
            CheckBox8.Text = sLX_DGV_PartsList_Columns(14)
        Else
            CheckBox8.Text = sLX_DGV_PartsList_Columns(14) & " [" & sUnit_Length & "]"
        End If
        CheckBoxU8.Text = sUnit_Length
        CheckBoxU8.Checked = bPartsList_ExportUnitCol(14)
        CheckBoxU8.Enabled = CheckBox8.Checked

        ' Column 16 has no unit option, so it only gets a caption and a checked state.
        CheckBox9.Text = sLX_Export(19) '_Gehrungsschnitte Index
        CheckBox9.Checked = bPartsList_ExportCol(16)

        CheckBox10.Checked = bPartsList_ExportCol(17) 'Winkel Alpha
        If bPartsList_ExportUnitCol(17) Then
            CheckBox10.Text = sLX_DGV_PartsList_Columns(17)
        Else
            CheckBox10.Text = sLX_DGV_PartsList_Columns(17) & " [°]"
        End If
        ' The angle unit is the literal degree sign, not a shared unit string. Unlike the other
        ' units, SYSALIO_Export appends it to values without a space.
        CheckBoxU10.Text = "°"
        CheckBoxU10.Checked = bPartsList_ExportUnitCol(17)
        CheckBoxU10.Enabled = CheckBox10.Checked

        CheckBox11.Checked = bPartsList_ExportCol(18) 'Winkel Beta
        If bPartsList_ExportUnitCol(18) Then
            CheckBox11.Text = sLX_DGV_PartsList_Columns(18)
        Else
            CheckBox11.Text = sLX_DGV_PartsList_Columns(18) & " [°]"
        End If
        CheckBoxU11.Text = "°"
        CheckBoxU11.Checked = bPartsList_ExportUnitCol(18)
        CheckBoxU11.Enabled = CheckBox11.Checked

        ' Column 19 uses sLX_Export(20) for its caption, and column 20 below uses sLX_Export(21).
        ' Both use the mass unit.
        CheckBox_mE_HG.Checked = bPartsList_ExportCol(19)
        If bPartsList_ExportUnitCol(19) Then
            CheckBox_mE_HG.Text = sLX_Export(20)
        Else
            CheckBox_mE_HG.Text = sLX_Export(20) & " [" & sUnit_Mass & "]"
        End If
        CheckBox_mE_HG_Unit.Text = sUnit_Mass
        CheckBox_mE_HG_Unit.Checked = bPartsList_ExportUnitCol(19)
        CheckBox_mE_HG_Unit.Enabled = CheckBox_mE_HG.Checked

        CheckBox_mG_HG.Checked = bPartsList_ExportCol(20)
        If bPartsList_ExportUnitCol(20) Then
            CheckBox_mG_HG.Text = sLX_Export(21)
        Else
            CheckBox_mG_HG.Text = sLX_Export(21) & " [" & sUnit_Mass & "]"
        End If
        CheckBox_mG_HG_Unit.Text = sUnit_Mass
        CheckBox_mG_HG_Unit.Checked = bPartsList_ExportUnitCol(20)
        CheckBox_mG_HG_Unit.Enabled = CheckBox_mG_HG.Checked

        ' Flag indices 25 to 30 take their captions from grid column names 31 to 36, an offset of
        ' six. SYSALIO_Export writes its header row with the same offset.
        CheckBox_mE.Checked = bPartsList_ExportCol(25)
        If bPartsList_ExportUnitCol(25) Then
            CheckBox_mE.Text = sLX_DGV_PartsList_Columns(31)
        Else
            CheckBox_mE.Text = sLX_DGV_PartsList_Columns(31) & " [" & sUnit_Mass & "]"
        End If
        CheckBox_mE_Unit.Text = sUnit_Mass
        CheckBox_mE_Unit.Checked = bPartsList_ExportUnitCol(25)
        CheckBox_mE_Unit.Enabled = CheckBox_mE.Checked

        CheckBox_mG.Checked = bPartsList_ExportCol(26)
        If bPartsList_ExportUnitCol(26) Then
            CheckBox_mG.Text = sLX_DGV_PartsList_Columns(32)
        Else
            CheckBox_mG.Text = sLX_DGV_PartsList_Columns(32) & " [" & sUnit_Mass & "]"
        End If
        CheckBox_mG_Unit.Text = sUnit_Mass
        CheckBox_mG_Unit.Checked = bPartsList_ExportUnitCol(26)
        CheckBox_mG_Unit.Enabled = CheckBox_mG.Checked


        ' CheckBox24 stands for column 21 and CheckBox23 for column 22. Their unit is the currency
        ' text in column 1 of row iCurrencyPointer of sCurrencyField.
        CheckBox24.Checked = bPartsList_ExportCol(21)
        If bPartsList_ExportUnitCol(21) Then
            CheckBox24.Text = sLX_DGV_PartsList_Columns(21)
        Else
            CheckBox24.Text = sLX_DGV_PartsList_Columns(21) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
        End If
        CheckBoxU24.Text = sCurrencyField(iCurrencyPointer, 1)
        CheckBoxU24.Checked = bPartsList_ExportUnitCol(21)
        CheckBoxU24.Enabled = CheckBox24.Checked

        ' Column 22 pairs with CheckBox23 and CheckBoxU23, so the checkbox numbers run opposite to
        ' the flag indices here.
        CheckBox23.Checked = bPartsList_ExportCol(22)
        If bPartsList_ExportUnitCol(22) Then
            CheckBox23.Text = sLX_DGV_PartsList_Columns(22)
        Else
            CheckBox23.Text = sLX_DGV_PartsList_Columns(22) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
        End If
        CheckBoxU23.Text = sCurrencyField(iCurrencyPointer, 1)
        CheckBoxU23.Checked = bPartsList_ExportUnitCol(22)
        CheckBoxU23.Enabled = CheckBox23.Checked

        CheckBox_AoE.Checked = bPartsList_ExportCol(27)
        If bPartsList_ExportUnitCol(27) Then
            CheckBox_AoE.Text = sLX_DGV_PartsList_Columns(33)
        Else
            ' Area and volume units use the parts-list pointers, the same ones SYSALIO_Export uses for
            ' headers and values.
            CheckBox_AoE.Text = sLX_DGV_PartsList_Columns(33) & " [" & sUnit_Area(iUnit_Area_Pointer_PartsList, 1) & "]"
        End If
        CheckBox_AoE_Unit.Text = sUnit_Area(iUnit_Area_Pointer_PartsList, 1)
        CheckBox_AoE_Unit.Checked = bPartsList_ExportUnitCol(27)
        CheckBox_AoE_Unit.Enabled = CheckBox_AoE.Checked

        CheckBox_AoG.Checked = bPartsList_ExportCol(28)
        If bPartsList_ExportUnitCol(28) Then
            CheckBox_AoG.Text = sLX_DGV_PartsList_Columns(34)
        Else
            CheckBox_AoG.Text = sLX_DGV_PartsList_Columns(34) & " [" & sUnit_Area(iUnit_Area_Pointer_PartsList, 1) & "]"
        End If
        CheckBox_AoG_Unit.Text = sUnit_Area(iUnit_Area_Pointer_PartsList, 1)
        CheckBox_AoG_Unit.Checked = bPartsList_ExportUnitCol(28)
        CheckBox_AoG_Unit.Enabled = CheckBox_AoG.Checked

        CheckBox_VE.Checked = bPartsList_ExportCol(29)
        If bPartsList_ExportUnitCol(29) Then
            CheckBox_VE.Text = sLX_DGV_PartsList_Columns(35)
        Else
            CheckBox_VE.Text = sLX_DGV_PartsList_Columns(35) & " [" & sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1) & "]"
        End If
        CheckBox_VE_Unit.Text = sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1)
        CheckBox_VE_Unit.Checked = bPartsList_ExportUnitCol(29)
        CheckBox_VE_Unit.Enabled = CheckBox_VE.Checked

        CheckBox_VG.Checked = bPartsList_ExportCol(30)
        If bPartsList_ExportUnitCol(30) Then
            CheckBox_VG.Text = sLX_DGV_PartsList_Columns(36)
        Else
            CheckBox_VG.Text = sLX_DGV_PartsList_Columns(36) & " [" & sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1) & "]"
        End If
        CheckBox_VG_Unit.Text = sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1)
        CheckBox_VG_Unit.Checked = bPartsList_ExportUnitCol(30)
        CheckBox_VG_Unit.Enabled = CheckBox_VG.Checked

        ' CheckBox22 stands for column 23, which SYSALIO_Export always writes as the last column.
        CheckBox22.Text = sLX_DGV_PartsList_Columns(23) 'Bemerkungen
        CheckBox22.Checked = bPartsList_ExportCol(23)

        ' These three flags control extra rows, not columns: the project description block, the
        ' source file name row and the header row. Their captions come from Language_Set.
        CheckBox13.Checked = bPartsList_ExportProjectDescription
        CheckBox14.Checked = bPartsList_ExportTName
        CheckBox15.Checked = bPartsList_ExportHeaders

    End Sub

    ''' <summary>
    ''' Closes without calling Get_Export_Settings, so checkbox changes are not kept. An export done
    ''' before cancelling has already saved the settings through SYSALIO_Export, though.
    ''' </summary>
    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Button_Focus.Focus()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the checkbox states to the shared flags and the ini file, then closes. No export
    ''' happens here.
    ''' </summary>
    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        Button_Focus.Focus()
        Call Get_Export_Settings()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reverses Init_Export, using the same checkbox-to-index pairs. Flag indices that no checkbox
    ''' maps to (for example 0, 5, 6, 8, 9) are not written here and keep whatever value they
    ''' already had.
    ''' </summary>
    Private Sub Get_Export_Settings()
        bPartsList_ExportCol(1) = CheckBox1.Checked
        bPartsList_ExportCol(2) = CheckBox2.Checked
        bPartsList_ExportCol(3) = CheckBox3.Checked
        bPartsList_ExportCol(4) = CheckBox4.Checked
        bPartsList_ExportCol(7) = CheckBox5.Checked
        bPartsList_ExportCol(10) = CheckBox6.Checked

        ' A unit checkbox that is disabled because its column is unticked still has its Checked
        ' value saved. The choice therefore comes back when the column is ticked again.
        bPartsList_ExportCol(11) = CheckBox7.Checked
        bPartsList_ExportUnitCol(11) = CheckBoxU7.Checked

        bPartsList_ExportCol(14) = CheckBox8.Checked
        bPartsList_ExportUnitCol(14) = CheckBoxU8.Checked

        bPartsList_ExportCol(16) = CheckBox9.Checked

        bPartsList_ExportCol(17) = CheckBox10.Checked
        bPartsList_ExportUnitCol(17) = CheckBoxU10.Checked

        bPartsList_ExportCol(18) = CheckBox11.Checked
        bPartsList_ExportUnitCol(18) = CheckBoxU11.Checked

        bPartsList_ExportCol(19) = CheckBox_mE_HG.Checked
        bPartsList_ExportUnitCol(19) = CheckBox_mE_HG_Unit.Checked

        bPartsList_ExportCol(20) = CheckBox_mG_HG.Checked
        bPartsList_ExportUnitCol(20) = CheckBox_mG_HG_Unit.Checked

        bPartsList_ExportCol(21) = CheckBox24.Checked
        bPartsList_ExportUnitCol(21) = CheckBoxU24.Checked

        bPartsList_ExportCol(22) = CheckBox23.Checked
        bPartsList_ExportUnitCol(22) = CheckBoxU23.Checked

        bPartsList_ExportCol(23) = CheckBox22.Checked

        bPartsList_ExportCol(25) = CheckBox_mE.Checked
        bPartsList_ExportUnitCol(25) = CheckBox_mE_Unit.Checked

        bPartsList_ExportCol(26) = CheckBox_mG.Checked
        bPartsList_ExportUnitCol(26) = CheckBox_mG_Unit.Checked

        bPartsList_ExportCol(27) = CheckBox_AoE.Checked
        bPartsList_ExportUnitCol(27) = CheckBox_AoE_Unit.Checked

        bPartsList_ExportCol(28) = CheckBox_AoG.Checked
        bPartsList_ExportUnitCol(28) = CheckBox_AoG_Unit.Checked

        bPartsList_ExportCol(29) = CheckBox_VE.Checked
        bPartsList_ExportUnitCol(29) = CheckBox_VE_Unit.Checked

        bPartsList_ExportCol(30) = CheckBox_VG.Checked
        bPartsList_ExportUnitCol(30) = CheckBox_VG_Unit.Checked

        ' The three row-option flags are written last, right before the ini file is saved, so the
        ' saved file reflects every checkbox on the form.
        bPartsList_ExportProjectDescription = CheckBox13.Checked
        bPartsList_ExportTName = CheckBox14.Checked
        bPartsList_ExportHeaders = CheckBox15.Checked

        ' Rewrites the settings file under sAppDataFolder\PreCut on every call. That happens both
        ' on Apply and at the start of every export.
        Call Ini_Save(sAppDataFolder & "\PreCut\sysalio.ini")
    End Sub

    ''' <summary>
    ''' Prepares a CSV export: it sets the default base name, selects mode 2 and opens the CSV save
    ''' dialog with that base name.
    ''' </summary>
    Private Sub Button_Export_CSV_Click(sender As Object, e As EventArgs) Handles Button_Export_CSV.Click
        Button_Focus.Focus()
        ' In VB, comparing a String to Nothing with = is also true for an empty string. A source
        ' name that is Nothing or "" both fall back to "partslist.sysalio".
        If sSYSALIO_FileNameShort = Nothing Then
            sSYSALIO_FileNameShort = "partslist.sysalio"
        End If
        ' Must be set before the dialog. SYSALIO_Export reads it to pick the separator and to decide
        ' whether semicolons are replaced.
        iSYSALIO_ExportMode = 2 'CSV-Dokument
        ' The whole extension is dropped: "partslist.sysalio" becomes "partslist".
        sSYSALIO_ExportFileNameXS = Path.GetFileNameWithoutExtension(sSYSALIO_FileNameShort)
        ' The dialog adds ".csv" itself, so only the extension-free base name is passed.
        Call SYSALIO_SaveCSVFileDialog(sSYSALIO_ExportFileNameXS)
    End Sub

    ''' <summary>
    ''' Shows a save dialog for a CSV file, starting in the user's Documents folder. On OK it stores
    ''' the full and short export file names in shared variables and runs the export. The Using
    ''' block disposes the dialog on every path.
    ''' </summary>
    Private Sub SYSALIO_SaveCSVFileDialog(Optional ByVal sDefault As String = "")
        ' If bExpired is set, no dialog appears and nothing is exported. The iSYSALIO_ExportMode
        ' and base name already set by the caller stay as they are.
        If bExpired Then Exit Sub
        Using DatSave = New SaveFileDialog
            With DatSave
                .Filter = sLX_Export(11)
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                ' Title example: sLX_General(1), a dash, then sLX_Export(13) and the CSV label
                ' sLX_Export(7) joined by a space.
                .Title = sLX_General(1) & " - " & sLX_Export(13) & " " & sLX_Export(7)
                ' An empty sDefault gives just ".csv" as the suggested name.
                .FileName = sDefault & ".csv"

                Dim rtn As DialogResult = .ShowDialog()
                ' Any result other than OK, such as Cancel or closing the dialog, leaves the
                ' shared export file names unchanged and writes no file.
                If rtn = System.Windows.Forms.DialogResult.OK Then
                    sSYSALIO_ExportFileNameFull = .FileName
                    sSYSALIO_ExportFileNameShort = Path.GetFileName(sSYSALIO_ExportFileNameFull)
                    ' The full path goes to SYSALIO_Export. The short name is only kept in the
                    ' shared variable.
                    Call SYSALIO_Export(sSYSALIO_ExportFileNameFull)
                End If
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Same steps as the CSV button, but selects mode 1 so SYSALIO_Export uses tabs and keeps
    ''' semicolons in text.
    ''' </summary>
    Private Sub Button_Export_Text_Click(sender As Object, e As EventArgs) Handles Button_Export_Text.Click
        Button_Focus.Focus()
        If sSYSALIO_FileNameShort = Nothing Then
            sSYSALIO_FileNameShort = "partslist.sysalio"
        End If
        ' Mode 1 is set before the dialog because SYSALIO_Export reads iSYSALIO_ExportMode to
        ' choose the separator.
        iSYSALIO_ExportMode = 1 'Text-Dokument
        sSYSALIO_ExportFileNameXS = Path.GetFileNameWithoutExtension(sSYSALIO_FileNameShort)
        Call SYSALIO_SaveTextFileDialog(sSYSALIO_ExportFileNameXS)
    End Sub

    ''' <summary>
    ''' Text counterpart of SYSALIO_SaveCSVFileDialog. It uses filter sLX_Export(12), the text label
    ''' sLX_Export(9) in the title and a ".txt" suggestion; everything else is the same.
    ''' </summary>
    Private Sub SYSALIO_SaveTextFileDialog(Optional ByVal sDefault As String = "")
        If bExpired Then Exit Sub
        Using DatSave = New SaveFileDialog
            With DatSave
                .Filter = sLX_Export(12)
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                .Title = sLX_General(1) & " - " & sLX_Export(13) & " " & sLX_Export(9)
                .FileName = sDefault & ".txt"

                Dim rtn As DialogResult = .ShowDialog()
                ' On OK the export runs with the chosen path. On cancel nothing is written.
                If rtn = System.Windows.Forms.DialogResult.OK Then
                    sSYSALIO_ExportFileNameFull = .FileName
                    sSYSALIO_ExportFileNameShort = Path.GetFileName(sSYSALIO_ExportFileNameFull)
                    Call SYSALIO_Export(sSYSALIO_ExportFileNameFull)
                End If
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Builds the whole export in the shared two-dimensional sDB_Field table, then writes it with
    ''' DB_Save. Rows go in this order: optional project description, optional source file name row,
    ''' optional header row, then one row per part. Within a header or part row, columns are filled
    ''' left to right, and only for set flags.
    ''' </summary>
    Private Sub SYSALIO_Export(sSYSALIO_FName As String)
        ' Settings are saved first, so even an export that stops at the length check below keeps
        ' the checkbox choices.
        Call Get_Export_Settings()
        ' Both counters start at -1 and hold the last used zero-based index. iRowCounter stays -1
        ' if no row is written, and iVisColAnz stays -1 if no column flag is set.
        Dim iRowCounter As Integer = -1
        Dim iVisColAnz As Integer = -1

        ' Paths shorter than seven characters end the export without writing a file. For example,
        ' "a.csv" (5 characters) stops here, while "C:\a.csv" (8 characters) continues.
        If sSYSALIO_FName.Length < 7 Then Exit Sub
        ' The table is cleared and reallocated for every export, so rows from an earlier, longer
        ' export cannot end up in this file. It holds rows 0 to 19999 and columns 0 to 99.
        Erase sDB_Field
        ReDim sDB_Field(19999, 99)

        '_Projektkopfdaten übertragen
        If bPartsList_ExportProjectDescription Then
            '_ProjektKopfdaten
            Dim f As Integer = 0
            ' Writes six label/value rows, f = 0 to 5, with labels from sLX_PDescr(f + 2). This
            ' block runs first, while iRowCounter starts at -1, so f always equals iRowCounter
            ' here and later rows continue from 5.
            While f <= 5
                iRowCounter += 1
                sDB_Field(f, 0) = sLX_PDescr(f + 2)
                sDB_Field(f, 1) = sPDescr(f)
                ' In CSV mode, semicolons in the description value become commas, so "a;b" is
                ' written as "a,b" and does not split the cell. Text mode keeps the value as is.
                If iSYSALIO_ExportMode = 2 Then
                    sDB_Field(f, 1) = Replace(sPDescr(f), ";", ",")
                End If
                f += 1
            End While
        End If

        '_*.sysalio-Dateinamen übertragen
        If bPartsList_ExportTName Then
            ' The file name row uses the next free row: row 6 after a description block, or row 0
            ' without one. Its value is the full path of the source .sysalio file, not the export
            ' file.
            iRowCounter += 1
            sDB_Field(iRowCounter, 0) = sLX_Import(14) & ":"
            sDB_Field(iRowCounter, 1) = sSYSALIO_FileNameFull
        End If

        '_Anzahl (sichtbarer) Spalten bestimmen
        For i = 0 To iPL_ColAnz
            ' Counts the set flags from index 0 to iPL_ColAnz. If only flags 1, 2 and 11 are set,
            ' iVisColAnz ends at 2, the last column index of a three-column row.
            If bPartsList_ExportCol(i) Then
                iVisColAnz += 1
            End If
        Next

        ' The header row uses the same flags and the same column order as the part rows below. If
        ' the two blocks are ever reordered differently, captions end up over the wrong values.
        If bPartsList_ExportHeaders Then
            iRowCounter += 1
            Dim iColumn As Integer = -1

            ' iColumn is local to this row and only advances for set flags, so the header has no
            ' gaps. With only flags 2 and 11 set, they land in columns 0 and 1.
            If bPartsList_ExportCol(1) Then '_Stk.-Pos.
                iColumn += 1
                sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(1)
            End If
            If bPartsList_ExportCol(2) Then '_St.-Anz.
                iColumn += 1
                sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(2)
            End If
            If bPartsList_ExportCol(3) Then '_Material
                iColumn += 1
                sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(3)
            End If
            If bPartsList_ExportCol(4) Then '_Profil
                iColumn += 1
                sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(4)
            End If
            If bPartsList_ExportCol(7) Then '_Hinweise
                iColumn += 1
                sDB_Field(iRowCounter, iColumn) = sLX_Export(18)
            End If
            If bPartsList_ExportCol(10) Then '_Status
                iColumn += 1
                sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(10)
            End If

            ' This header caption logic must match Init_Export and the unit-checkbox handlers, so
            ' the file shows the same caption the user saw on the form.
            If bPartsList_ExportCol(11) Then '_Länge 
                iColumn += 1
                If bPartsList_ExportUnitCol(11) Then
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(11)
                Else
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(11) & " [" & sUnit_Length & "]"
                End If
            End If
            If bPartsList_ExportCol(14) Then '_Toleranz
                iColumn += 1
                If bPartsList_ExportUnitCol(14) Then
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(14)
                Else
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(14) & " [" & sUnit_Length & "]"
                End If
            End If
            If bPartsList_ExportCol(16) Then '_Gehrungsschnitte Index
                iColumn += 1
                sDB_Field(iRowCounter, iColumn) = sLX_Export(19)
            End If
            If bPartsList_ExportCol(17) Then 'Winkel Alpha
                iColumn += 1
                If bPartsList_ExportUnitCol(17) Then
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(17)
                Else
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(17) & " [°]"
                End If
            End If
            If bPartsList_ExportCol(18) Then 'Winkel Beta
                iColumn += 1
                If bPartsList_ExportUnitCol(18) Then
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(18)
                Else
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(18) & " [°]"
                End If
            End If

            ' Columns 25 and 26 are written before 19 and 20, so the file order differs from the
            ' flag numbering. The part rows below use the same order.
            If bPartsList_ExportCol(25) Then '_m.E.
                iColumn += 1
                If bPartsList_ExportUnitCol(25) Then
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(31)
                Else
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(31) & " [" & sUnit_Mass & "]"
                End If
            End If
            If bPartsList_ExportCol(26) Then '_m.G.
                iColumn += 1
                If bPartsList_ExportUnitCol(26) Then
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(32)
                Else
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(32) & " [" & sUnit_Mass & "]"
                End If
            End If
            If bPartsList_ExportCol(19) Then '_m.E 
                iColumn += 1
                If bPartsList_ExportUnitCol(19) Then
                    sDB_Field(iRowCounter, iColumn) = sLX_Export(20)
                Else
                    sDB_Field(iRowCounter, iColumn) = sLX_Export(20) & " [" & sUnit_Mass & "]"
                End If
            End If
            If bPartsList_ExportCol(20) Then '_m.G.
                iColumn += 1
                If bPartsList_ExportUnitCol(20) Then
                    sDB_Field(iRowCounter, iColumn) = sLX_Export(21)
                Else
                    sDB_Field(iRowCounter, iColumn) = sLX_Export(21) & " [" & sUnit_Mass & "]"
                End If
            End If
            ' Price columns take their unit from sCurrencyField(iCurrencyPointer, 1). It goes into
            ' the caption only when the values are exported without it.
            If bPartsList_ExportCol(21) Then '_EP
                iColumn += 1
                If bPartsList_ExportUnitCol(21) Then
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(21)
                Else
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(21) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
                End If
            End If
            If bPartsList_ExportCol(22) Then '_GP
                iColumn += 1
                If bPartsList_ExportUnitCol(22) Then
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(22)
                Else
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(22) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
                End If
            End If
            If bPartsList_ExportCol(27) Then '_AoE
                iColumn += 1
                If bPartsList_ExportUnitCol(27) Then
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(33)
                Else
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(33) & " [" & sUnit_Area(iUnit_Area_Pointer_PartsList, 1) & "]"
                End If
            End If
            If bPartsList_ExportCol(28) Then '_AoG
                iColumn += 1
                If bPartsList_ExportUnitCol(28) Then
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(34)
                Else
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(34) & " [" & sUnit_Area(iUnit_Area_Pointer_PartsList, 1) & "]"
                End If
            End If
            If bPartsList_ExportCol(29) Then '_VE
                iColumn += 1
                If bPartsList_ExportUnitCol(29) Then
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(35)
                Else
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(35) & " [" & sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1) & "]"
                End If
            End If
            If bPartsList_ExportCol(30) Then '_VG
                iColumn += 1
                If bPartsList_ExportUnitCol(30) Then
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(36)
                Else
                    sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(36) & " [" & sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1) & "]"
                End If
            End If
            ' The remarks column is always last, whatever its index.
            If bPartsList_ExportCol(23) Then '_Bemerkungen
                iColumn += 1
                sDB_Field(iRowCounter, iColumn) = sLX_DGV_PartsList_Columns(23)
            End If
        End If

        '_SYSALIO_PartsList übertragen
        If iVisColAnz > -1 Then 'Ansonsten werden keine Daten der Stückliste exportiert
            ' This runs only when at least one flag is set. Parts are read from rows 1 to
            ' iPartsList_Count of sSYSALIO_PartsList.
            For i = 1 To iPartsList_Count
                ' Each part gets its own row after the heading rows. With a description, a file
                ' name row and a header, the first part lands in row 8. If iPartsList_Count is 0,
                ' no part rows are written.
                iRowCounter += 1
                Dim iColumn As Integer = -1

                If bPartsList_ExportCol(1) Then '_Stk.-Pos.
                    iColumn += 1
                    sDB_Field(iRowCounter, iColumn) = sSYSALIO_PartsList(i, 1)
                    ' In CSV mode only the position, material, profile, status and remarks
                    ' columns, and the description values, have semicolons replaced by commas.
                    If iSYSALIO_ExportMode = 2 Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 1), ";", ",")
                    End If
                End If
                If bPartsList_ExportCol(2) Then '_St.-Anz.
                    iColumn += 1
                    sDB_Field(iRowCounter, iColumn) = sSYSALIO_PartsList(i, 2)
                End If
                If bPartsList_ExportCol(3) Then '_Material
                    iColumn += 1
                    sDB_Field(iRowCounter, iColumn) = sSYSALIO_PartsList(i, 3)
                    If iSYSALIO_ExportMode = 2 Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 3), ";", ",")
                    End If
                End If
                If bPartsList_ExportCol(4) Then '_Profil
                    iColumn += 1
                    sDB_Field(iRowCounter, iColumn) = sSYSALIO_PartsList(i, 4)
                    If iSYSALIO_ExportMode = 2 Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 4), ";", ",")
                    End If
                End If
                If bPartsList_ExportCol(7) Then '_Hinweise
                    iColumn += 1
                    sDB_Field(iRowCounter, iColumn) = sSYSALIO_PartsList(i, 7)
                End If
                If bPartsList_ExportCol(10) Then '_Status
                    iColumn += 1
                    sDB_Field(iRowCounter, iColumn) = sSYSALIO_PartsList(i, 10)
                    If iSYSALIO_ExportMode = 2 Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 10), ";", ",")
                    End If
                End If

                ' Numeric columns turn every "." into ",". When the unit flag is set, a space and
                ' the unit follow, so "12.5" becomes "12,5 " followed by sUnit_Length. Without the
                ' flag it is just "12,5".
                If bPartsList_ExportCol(11) Then '_Länge 
                    iColumn += 1
                    If bPartsList_ExportUnitCol(11) Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 11), ".", ",") & " " & sUnit_Length
                    Else
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 11), ".", ",")
                    End If
                End If
                If bPartsList_ExportCol(14) Then '_Toleranz
                    iColumn += 1
                    If bPartsList_ExportUnitCol(14) Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 14), ".", ",") & " " & sUnit_Length
                    Else
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 14), ".", ",")
                    End If
                End If
                If bPartsList_ExportCol(16) Then '_Gehrungsschnitte Index
                    iColumn += 1
                    sDB_Field(iRowCounter, iColumn) = sSYSALIO_PartsList(i, 16)
                End If
                If bPartsList_ExportCol(17) Then 'Winkel Alpha
                    iColumn += 1
                    If bPartsList_ExportUnitCol(17) Then
                        ' Angles get the degree sign with no space, so "45.5" becomes "45,5°" when
                        ' the unit flag is set.
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 17), ".", ",") & "°"
                    Else
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 17), ".", ",")
                    End If
                End If
                If bPartsList_ExportCol(18) Then 'Winkel Beta
                    iColumn += 1
                    If bPartsList_ExportUnitCol(18) Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 18), ".", ",") & "°"
                    Else
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 18), ".", ",")
                    End If
                End If

                ' Mass columns 25, 26, 19 and 20 all use sUnit_Mass, with the same decimal-comma
                ' and space rule as lengths.
                If bPartsList_ExportCol(25) Then '_m.E.
                    iColumn += 1
                    If bPartsList_ExportUnitCol(25) Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 25), ".", ",") & " " & sUnit_Mass
                    Else
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 25), ".", ",")
                    End If
                End If
                If bPartsList_ExportCol(26) Then '_m.G.
                    iColumn += 1
                    If bPartsList_ExportUnitCol(26) Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 26), ".", ",") & " " & sUnit_Mass
                    Else
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 26), ".", ",")
                    End If
                End If
                If bPartsList_ExportCol(19) Then '_m.E 
                    iColumn += 1
                    If bPartsList_ExportUnitCol(19) Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 19), ".", ",") & " " & sUnit_Mass
                    Else
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 19), ".", ",")
                    End If
                End If
                If bPartsList_ExportCol(20) Then '_m.G.
                    iColumn += 1
                    If bPartsList_ExportUnitCol(20) Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 20), ".", ",") & " " & sUnit_Mass
                    Else
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 20), ".", ",")
                    End If
                End If
                If bPartsList_ExportCol(21) Then '_EP
                    iColumn += 1
                    If bPartsList_ExportUnitCol(21) Then
                        ' Prices use the same pattern, followed by the currency text of the
                        ' current iCurrencyPointer row.
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 21), ".", ",") & " " & sCurrencyField(iCurrencyPointer, 1)
                    Else
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 21), ".", ",")
                    End If
                End If
                If bPartsList_ExportCol(22) Then '_GP
                    iColumn += 1
                    If bPartsList_ExportUnitCol(22) Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 22), ".", ",") & " " & sCurrencyField(iCurrencyPointer, 1)
                    Else
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 22), ".", ",")
                    End If
                End If
                ' Area values use row iUnit_Area_Pointer_PartsList of sUnit_Area, the same text
                ' used for the header caption above.
                If bPartsList_ExportCol(27) Then '_AoE
                    iColumn += 1
                    If bPartsList_ExportUnitCol(27) Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 27), ".", ",") & " " & sUnit_Area(iUnit_Area_Pointer_PartsList, 1)
                    Else
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 27), ".", ",")
                    End If
                End If
                If bPartsList_ExportCol(28) Then '_AoG
                    iColumn += 1
                    If bPartsList_ExportUnitCol(28) Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 28), ".", ",") & " " & sUnit_Area(iUnit_Area_Pointer_PartsList, 1)
                    Else
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 28), ".", ",")
                    End If
                End If
                If bPartsList_ExportCol(29) Then '_VE
                    iColumn += 1
                    If bPartsList_ExportUnitCol(29) Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 29), ".", ",") & " " & sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1)
                    Else
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 29), ".", ",")
                    End If
                End If
                If bPartsList_ExportCol(30) Then '_VG
                    iColumn += 1
                    If bPartsList_ExportUnitCol(30) Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 30), ".", ",") & " " & sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1)
                    Else
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 30), ".", ",")
                    End If
                End If
                ' In CSV mode, the remarks text is the only free-text column left that has its
                ' semicolons replaced.
                If bPartsList_ExportCol(23) Then '_Bemerkungen
                    iColumn += 1
                    sDB_Field(iRowCounter, iColumn) = sSYSALIO_PartsList(i, 23)
                    If iSYSALIO_ExportMode = 2 Then
                        sDB_Field(iRowCounter, iColumn) = Replace(sSYSALIO_PartsList(i, 23), ";", ",")
                    End If
                End If
            Next
        End If

        '_Exportieren zu Text bzw. CSV-Dokument
        If iVisColAnz < 1 Then iVisColAnz = 1

        ' iVisColAnz has already been raised to at least 1, the highest column the description and
        ' file name rows use. Only modes 1 and 2 write a file; any other mode value ends the
        ' method after the table is filled.
        Select Case iSYSALIO_ExportMode
            Case 1
                ' Text mode passes a tab as the separator, along with the last row and last column
                ' indices.
                Call DB_Save(sSYSALIO_FName, vbTab, iRowCounter, iVisColAnz)
            Case 2
                ' CSV mode uses ";", which is why semicolons inside text fields were replaced with
                ' commas above.
                Call DB_Save(sSYSALIO_FName, ";", iRowCounter, iVisColAnz)
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the length column caption in step with its unit box while the form is open. Checked
    ''' means the unit goes into the values and the caption is the bare name; unchecked means the
    ''' caption ends in the bracketed unit.
    ''' </summary>
    Private Sub CheckBoxU7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxU7.CheckedChanged
        Select Case CheckBoxU7.Checked
            Case True
                CheckBox7.Text = sLX_DGV_PartsList_Columns(11)
            Case False
                CheckBox7.Text = sLX_DGV_PartsList_Columns(11) & " [" & sUnit_Length & "]"
        End Select
    End Sub

    Private Sub CheckBoxU8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxU8.CheckedChanged
        Select Case CheckBoxU8.Checked
            Case True
                CheckBox8.Text = sLX_DGV_PartsList_Columns(14)
            Case False
                CheckBox8.Text = sLX_DGV_PartsList_Columns(14) & " [" & sUnit_Length & "]"
        End Select
    End Sub

    ''' <summary>
    ''' The angle captions rebuild the bracketed degree sign from literals, giving the same text
    ''' that Init_Export sets.
    ''' </summary>
    Private Sub CheckBoxU10_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxU10.CheckedChanged
        Select Case CheckBoxU10.Checked
            Case True
                CheckBox10.Text = sLX_DGV_PartsList_Columns(17)
            Case False
                CheckBox10.Text = sLX_DGV_PartsList_Columns(17) & " [" & "°" & "]"
        End Select
    End Sub

    Private Sub CheckBoxU11_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxU11.CheckedChanged
        Select Case CheckBoxU11.Checked
            Case True
                CheckBox11.Text = sLX_DGV_PartsList_Columns(18)
            Case False
                CheckBox11.Text = sLX_DGV_PartsList_Columns(18) & " [" & "°" & "]"
        End Select
    End Sub

    ''' <summary>
    ''' Column 19's caption switches between sLX_Export(20) alone and the same text with the mass
    ''' unit in brackets.
    ''' </summary>
    Private Sub CheckBox_mE_HG_Unit_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_mE_HG_Unit.CheckedChanged
        Select Case CheckBox_mE_HG_Unit.Checked
            Case True
                CheckBox_mE_HG.Text = sLX_Export(20)
            Case False
                CheckBox_mE_HG.Text = sLX_Export(20) & " [" & sUnit_Mass & "]"
        End Select
    End Sub

    Private Sub CheckBox_mG_HG_Unit_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_mG_HG_Unit.CheckedChanged
        Select Case CheckBox_mG_HG_Unit.Checked
            Case True
                CheckBox_mG_HG.Text = sLX_Export(21)
            Case False
                CheckBox_mG_HG.Text = sLX_Export(21) & " [" & sUnit_Mass & "]"
        End Select
    End Sub

    ''' <summary>
    ''' The price captions use the currency text for the current iCurrencyPointer, matching the
    ''' header written on export.
    ''' </summary>
    Private Sub CheckBoxU24_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxU24.CheckedChanged
        Select Case CheckBoxU24.Checked
            Case True
                CheckBox24.Text = sLX_DGV_PartsList_Columns(21)
            Case False
                CheckBox24.Text = sLX_DGV_PartsList_Columns(21) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
        End Select
    End Sub

    Private Sub CheckBoxU23_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxU23.CheckedChanged
        Select Case CheckBoxU23.Checked
            Case True
                CheckBox23.Text = sLX_DGV_PartsList_Columns(22)
            Case False
                CheckBox23.Text = sLX_DGV_PartsList_Columns(22) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
        End Select
    End Sub

    ''' <summary>
    ''' Enables the length unit box only while its column is ticked. Disabling the box does not
    ''' change its Checked value.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged
        CheckBoxU7.Enabled = CheckBox7.Checked
    End Sub

    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged
        CheckBoxU8.Enabled = CheckBox8.Checked
    End Sub

    Private Sub CheckBox10_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox10.CheckedChanged
        CheckBoxU10.Enabled = CheckBox10.Checked
    End Sub

    Private Sub CheckBox11_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox11.CheckedChanged
        CheckBoxU11.Enabled = CheckBox11.Checked
    End Sub

    ''' <summary>
    ''' Wired by its Handles clause to CheckBox_mE_HG, so the handler name does not say which
    ''' control it serves.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_mE_HG.CheckedChanged
        CheckBox_mE_HG_Unit.Enabled = CheckBox_mE_HG.Checked
    End Sub

    ''' <summary>
    ''' Wired by its Handles clause to CheckBox_mG_HG. It enables the mass unit box for column 20.
    ''' </summary>
    Private Sub CheckBox25_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_mG_HG.CheckedChanged
        CheckBox_mG_HG_Unit.Enabled = CheckBox_mG_HG.Checked
    End Sub

    Private Sub CheckBox24_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox24.CheckedChanged
        CheckBoxU24.Enabled = CheckBox24.Checked
    End Sub

    Private Sub CheckBox23_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox23.CheckedChanged
        CheckBoxU23.Enabled = CheckBox23.Checked
    End Sub

    ''' <summary>
    ''' The same enable rule applies to mass columns 25 and 26 and to the area and volume columns
    ''' below.
    ''' </summary>
    Private Sub CheckBox_mE_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_mE.CheckedChanged
        CheckBox_mE_Unit.Enabled = CheckBox_mE.Checked
    End Sub

    Private Sub CheckBox_mG_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_mG.CheckedChanged
        CheckBox_mG_Unit.Enabled = CheckBox_mG.Checked
    End Sub

    Private Sub CheckBox_AoE_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_AoE.CheckedChanged
        CheckBox_AoE_Unit.Enabled = CheckBox_AoE.Checked
    End Sub

    Private Sub CheckBox_AoG_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_AoG.CheckedChanged
        CheckBox_AoG_Unit.Enabled = CheckBox_AoG.Checked
    End Sub

    Private Sub CheckBox_VE_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_VE.CheckedChanged
        CheckBox_VE_Unit.Enabled = CheckBox_VE.Checked
    End Sub

    Private Sub CheckBox_VG_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_VG.CheckedChanged
        CheckBox_VG_Unit.Enabled = CheckBox_VG.Checked
    End Sub

    ''' <summary>
    ''' Case Else covers the unchecked state here, with the same effect as Case False in the
    ''' handlers above.
    ''' </summary>
    Private Sub CheckBox_mE_Unit_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_mE_Unit.CheckedChanged
        Select Case CheckBox_mE_Unit.Checked
            Case True
                CheckBox_mE.Text = sLX_DGV_PartsList_Columns(31)
            Case Else
                CheckBox_mE.Text = sLX_DGV_PartsList_Columns(31) & " [" & sUnit_Mass & "]"
        End Select
    End Sub

    Private Sub CheckBox_mG_Unit_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_mG_Unit.CheckedChanged
        Select Case CheckBox_mG_Unit.Checked
            Case True
                CheckBox_mG.Text = sLX_DGV_PartsList_Columns(32)
            Case Else
                CheckBox_mG.Text = sLX_DGV_PartsList_Columns(32) & " [" & sUnit_Mass & "]"
        End Select
    End Sub

    ''' <summary>
    ''' The area caption uses the parts-list area pointer, so switching units elsewhere changes the
    ''' text only the next time this handler or Init_Export runs.
    ''' </summary>
    Private Sub CheckBox_AoE_Unit_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_AoE_Unit.CheckedChanged
        Select Case CheckBox_AoE_Unit.Checked
            Case True
                CheckBox_AoE.Text = sLX_DGV_PartsList_Columns(33)
            Case Else
                CheckBox_AoE.Text = sLX_DGV_PartsList_Columns(33) & " [" & sUnit_Area(iUnit_Area_Pointer_PartsList, 1) & "]"
        End Select
    End Sub

    Private Sub CheckBox_AoG_Unit_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_AoG_Unit.CheckedChanged
        Select Case CheckBox_AoG_Unit.Checked
            Case True
                CheckBox_AoG.Text = sLX_DGV_PartsList_Columns(34)
            Case Else
                CheckBox_AoG.Text = sLX_DGV_PartsList_Columns(34) & " [" & sUnit_Area(iUnit_Area_Pointer_PartsList, 1) & "]"
        End Select
    End Sub

    ''' <summary>
    ''' Volume captions use row iUnit_Volume_Pointer_PartsList of sUnit_Volume, the same text that
    ''' SYSALIO_Export puts into the volume header and values.
    ''' </summary>
    Private Sub CheckBox_VE_Unit_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_VE_Unit.CheckedChanged
        Select Case CheckBox_VE_Unit.Checked
            Case True
                CheckBox_VE.Text = sLX_DGV_PartsList_Columns(35)
            Case Else
                CheckBox_VE.Text = sLX_DGV_PartsList_Columns(35) & " [" & sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1) & "]"
        End Select
    End Sub

    Private Sub CheckBox_VG_Unit_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_VG_Unit.CheckedChanged
        Select Case CheckBox_VG_Unit.Checked
            Case True
                CheckBox_VG.Text = sLX_DGV_PartsList_Columns(36)
            Case Else
                CheckBox_VG.Text = sLX_DGV_PartsList_Columns(36) & " [" & sUnit_Volume(iUnit_Volume_Pointer_PartsList, 1) & "]"
        End Select
    End Sub
End Class

' Runs a settings form for importing data, which works in one of two modes. In standard mode the
' controls are filled from global import settings. In configuration mode they are filled from a
' configuration file's fields held in sImp_Config_Field. The Load handler sizes and styles the
' form, loads the configuration file when sImp_Config_FileNameFull holds a usable path, and
' selects a mode. Config_Manager then fills and enables controls for that mode. A path of seven
' characters or fewer is treated as no file everywhere: Load, Config_Manager and Init_NewConfig
' all apply this same threshold. State is shared through module-level globals rather than passed
' as arguments.
Partial Public Class Form_SYSALIO_Import
    Inherits System.Windows.Forms.Form

    Private Sub Form_SYSALIO_Import_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Element 1 acts as an on/off flag, and element 0 holds the AutoScaleMode value applied
        ' when the flag is 1.
        If iASM_Other(1) = 1 Then
            Me.AutoScaleMode = iASM_Other(0)
        End If

        ' Puts the button bar one pixel under the import panel and makes the client area end at
        ' its right edge. For example, with Top 10 and Height 300, the bar sits at 311 and the
        ' client height becomes 355.
        Panel_Buttonbar.Top = Panel_Import.Top + Panel_Import.Height + 1
        Me.ClientSize = New Size(Panel_Import.Left + Panel_Import.Width, Panel_Buttonbar.Top + 44)
        ' The offsets treat each button as 116 pixels wide, with a 6 pixel gap and a 10 pixel
        ' right margin. For a client width of 600, Apply starts at 352 and Cancel at 474, so
        ' Cancel ends at 590.
        Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

        ' Only the panel's direct child buttons are restyled; buttons nested inside child
        ' containers keep their designer look.
        For Each ctr As Control In Panel_Import.Controls
            If TypeOf ctr Is Button Then
                DirectCast(ctr, Button).BackColor = Button_BG_Color
                DirectCast(ctr, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctr, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctr, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctr, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctr, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next ctr

        For Each ctr As Control In Panel_ImportConfig.Controls
            If TypeOf ctr Is Button Then
                DirectCast(ctr, Button).BackColor = Button_BG_Color
                DirectCast(ctr, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctr, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctr, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctr, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctr, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next ctr

        For Each ctr As Control In Panel_ImportConfig2.Controls
            If TypeOf ctr Is Button Then
                DirectCast(ctr, Button).BackColor = Button_BG_Color
                DirectCast(ctr, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctr, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctr, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctr, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctr, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next ctr

        ' The button bar buttons use Button_Border_BBar_Color for their border, unlike the other
        ' panels.
        For Each ctr As Control In Panel_Buttonbar.Controls
            If TypeOf ctr Is Button Then
                DirectCast(ctr, Button).BackColor = Button_BG_Color
                DirectCast(ctr, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctr, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(ctr, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctr, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctr, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next ctr

        For Each ctr As Control In Panel_Tol_Class.Controls
            If TypeOf ctr Is Button Then
                DirectCast(ctr, Button).BackColor = Button_BG_Color
                DirectCast(ctr, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctr, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctr, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctr, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctr, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next ctr

        'Tol Panels
        For Each ctr As Control In Panel_Tol1.Controls
            ' The tolerance radio buttons also get Button_BG_Checked_Color, so the selected option
            ' is shown by colour.
            If TypeOf ctr Is RadioButton Then
                DirectCast(ctr, RadioButton).BackColor = Button_BG_Color
                DirectCast(ctr, RadioButton).FlatStyle = FlatStyle.Flat
                DirectCast(ctr, RadioButton).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctr, RadioButton).FlatAppearance.BorderSize = 1
                DirectCast(ctr, RadioButton).FlatAppearance.CheckedBackColor = Button_BG_Checked_Color
                DirectCast(ctr, RadioButton).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctr, RadioButton).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next ctr
        For Each ctr As Control In Panel_Tol2.Controls
            If TypeOf ctr Is RadioButton Then
                DirectCast(ctr, RadioButton).BackColor = Button_BG_Color
                DirectCast(ctr, RadioButton).FlatStyle = FlatStyle.Flat
                DirectCast(ctr, RadioButton).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctr, RadioButton).FlatAppearance.BorderSize = 1
                DirectCast(ctr, RadioButton).FlatAppearance.CheckedBackColor = Button_BG_Checked_Color
                DirectCast(ctr, RadioButton).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctr, RadioButton).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next ctr

        Language_Set()

        ' Starts disabled; Init_Settings_importconfig enables it only when auto-extend is checked.
        CheckBox_AutoExtend_Confirmation.Enabled = False

        ' A path of seven characters or fewer is treated as no file, so nothing is loaded.
        If sImp_Config_FileNameFull.Length > 7 Then
            SYSALIO_ImportConfig_Load(sImp_Config_FileNameFull)
        End If

        ' Setting RadioButton_ImpConfig raises its CheckedChanged event when the state changes,
        ' and that runs Config_Manager. The standard button's handler is empty, so the Else branch
        ' calls Config_Manager directly.
        Select Case iImp_Config_UseConfigurationFile
            Case 1
                RadioButton_ImpConfig.Checked = True
                Label_Imp_Config_Anz.Text = iImp_Config_Anz.ToString
            Case Else
                RadioButton_ImpStandard.Checked = True
                Config_Manager()
        End Select

        ' Save always ends disabled after loading, even though Config_Manager enables it in
        ' configuration mode.
        Button_Imp_Save.Enabled = False

        Dim tabSorter As New TabStopSorter(Me, Nothing)

        ' Initial focus goes to Button_Focus rather than the first control in tab order.
        Button_Focus.Focus()

        iSFP_Assigments_Mode = 1

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this button is checked and when it is cleared, so the
    ''' settings are refilled on either transition.
    ''' </summary>
    Private Sub RadioButton_ImpConfig_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_ImpConfig.CheckedChanged
        Config_Manager()

    End Sub

    Private Sub RadioButton_ImpStandard_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_ImpStandard.CheckedChanged


    End Sub

    ''' <summary>
    ''' Chooses the settings source from the radio buttons. Standard mode hides the configuration
    ''' panel and reads the globals. Configuration mode with a usable path fills from the file
    ''' fields and enables editing and import. Without a path it shows the warning, zeroes the count
    ''' and disables everything, so no import can start.
    ''' </summary>
    Private Sub Config_Manager()

        If RadioButton_ImpStandard.Checked = True Then
            Panel_ImportConfig2.Visible = False
            Init_Settings_ini()
        Else
            Panel_ImportConfig2.Visible = True
            If sImp_Config_FileNameFull.Length > 7 Then
                PictureBox_Warning.Visible = False
                Init_Settings_importconfig()
                Button_Imp_Save.Enabled = True
                Button_Imp_SaveAs.Enabled = True
                Panel_Config_AutoExtend.Enabled = True
                Panel_AutoExtend_Confirmation.Enabled = CheckBox_Config_AutoExtend.Checked
                ' Assignments need at least one configured entry; a count of 0 leaves the button
                ' disabled.
                Button_SFP_Assignments.Enabled = (iImp_Config_Anz > 0)
                ' The description stays read-only while field (0,1), trimmed, equals the fixed
                ' built-in description text.
                TextBox_Descr.Enabled = (Trim(sImp_Config_Field(0, 1)) <> "Advance Steel - Import")
                Init_Import()
                Button_Apply.Enabled = True
                Button_Import_Text.Enabled = True
                Button_Import_CSV.Enabled = True
                Button_Import_Clipboard.Enabled = True
            Else
                PictureBox_Warning.Visible = True
                Button_Imp_Save.Enabled = False
                Button_Imp_SaveAs.Enabled = False
                Panel_Config_AutoExtend.Enabled = False
                Panel_AutoExtend_Confirmation.Enabled = False
                Button_SFP_Assignments.Enabled = False
                ' Zeroed so the label below shows 0 for the missing file.
                iImp_Config_Anz = 0
                TextBox_Descr.Enabled = False
                Init_Import()
                Button_Apply.Enabled = False
                Button_Import_Text.Enabled = False
                Button_Import_CSV.Enabled = False
                Button_Import_Clipboard.Enabled = False
            End If
        End If
        ' Runs for every branch, so the label always reflects the count left by the branch taken.
        Label_Imp_Config_Anz.Text = iImp_Config_Anz.ToString
    End Sub

    ''' <summary>
    ''' Opens the save dialog with no name. If no file was chosen, it falls back to standard mode;
    ''' otherwise the file is loaded, which enables its controls.
    ''' </summary>
    Private Sub Init_NewConfig()
        Panel_ImportConfig2.Visible = True
        TextBox_Descr.Text = "-"
        Label_Imp_Config_Anz.Text = iImp_Config_Anz.ToString
        SYSALIO_ImportSaveFileDialog("")
        ' Length below 8 is the complement of the "> 7" test used elsewhere, so the same paths
        ' count as no file.
        If sImp_Config_FileNameFull.Length < 8 Then
            ' This button's own handler is empty, so settings are refilled only through
            ' RadioButton_ImpConfig's CheckedChanged event, if this change clears it.
            RadioButton_ImpStandard.Checked = True
        Else
            SYSALIO_ImportConfig_Load(sImp_Config_FileNameFull)
        End If
    End Sub

    ''' <summary>
    ''' Copies the global import settings into the controls. Separator value 2 or 3 picks
    ''' RadioButton2 or RadioButton3, and any other value, such as 0 or 7, picks RadioButton1.
    ''' Decimal separator 1 picks DecSep2, and anything else picks DecSep1.
    ''' </summary>
    Private Sub Init_Settings_ini()

        CheckBox_DeleteColumnHeader.Checked = bImport_DeleteColumnHeader
        CheckBox_RemoveQuotes.Checked = bImport_RemoveQuotes
        Select Case iImport_Separator
            Case 2
                RadioButton2.Checked = True
            Case 3
                RadioButton3.Checked = True
            Case Else
                RadioButton1.Checked = True
        End Select

        Select Case iImport_DecimalSeparator
            Case 1
                RadioButton_DecSep2.Checked = True
            Case Else
                RadioButton_DecSep1.Checked = True
        End Select


        ' Gives the manual tolerance panel the same Left as the class panel, so both occupy the
        ' same spot.
        Panel_Tol_manuell.Left = Panel_Tol_Class.Left
        Show_DefaultTol()

        Select Case iImport_SortMode
            Case 1
                RadioButton_SortModeFixed.Checked = True
            Case Else
                RadioButton_SortModeManual.Checked = True
        End Select

        ' Called after the sort radio is set so that it sees the final sort mode.
        SortMode_Manager()

        ' Column flags come from bPartsList_ImportCol: 1 for Pos, 2 for Stck, 3 for ZNr, 4 for
        ' Benennung, 9 for Mat, 10 for HZ and 11 for Length.
        CheckBox_Pos.Checked = bPartsList_ImportCol(1)
        CheckBox_Pos_Adjusting.Enabled = CheckBox_Pos.Checked
        CheckBox_Pos_Adjusting.Checked = bSYSALIO_Import_Pos_Adjusting
        CheckBox_Stck.Checked = bPartsList_ImportCol(2)
        CheckBox_ZNr.Checked = bPartsList_ImportCol(3)
        CheckBox_Benennung.Checked = bPartsList_ImportCol(4)
        ' Re-enabled here because configuration mode locks this box.
        CheckBox_HZ.Enabled = True
        CheckBox_HZ.Checked = bPartsList_ImportCol(10)
        CheckBox_Mat.Checked = bPartsList_ImportCol(9)
        CheckBox_Length.Checked = bPartsList_ImportCol(11)

        CheckBox_Import_ShowSaveDialog.Checked = bImport_ShowSaveDialog

    End Sub

    ''' <summary>
    ''' Acts only while configuration mode is selected. Flags are read with Val(...) = 1, and Val
    ''' yields 0 for text that does not start with a number. For example, "1" checks a box, while
    ''' "-" or an empty field clears it.
    ''' </summary>
    Private Sub Init_Settings_importconfig()

        If RadioButton_ImpConfig.Checked = True Then

            TextBox_Descr.Enabled = True
            TextBox_Descr.Text = sImp_Config_Field(0, 1)
            If Trim(sImp_Config_Field(0, 1)) = "Advance Steel - Import" Then
                TextBox_Descr.Enabled = False
            End If

            Label_IMP_FileName.Text = sImp_Config_FileNameFull

            ' Row 0, column 2 holds the entry count; a non-numeric value gives 0 and disables the
            ' assignments button.
            iImp_Config_Anz = CInt(Val(sImp_Config_Field(0, 2)))
            If iImp_Config_Anz > 0 Then
                Button_SFP_Assignments.Enabled = True
            Else
                Button_SFP_Assignments.Enabled = False
            End If
            Label_Imp_Config_Anz.Text = iImp_Config_Anz.ToString

            If Val(sImp_Config_Field(1, 1)) = 1 Then
                CheckBox_Import_ShowSaveDialog.Checked = True
            Else
                CheckBox_Import_ShowSaveDialog.Checked = False
            End If

            ' Uses the same separator encoding as the standard path: 2, 3, and anything else for
            ' RadioButton1.
            Select Case Val(sImp_Config_Field(1, 3))
                Case 2
                    RadioButton2.Checked = True
                Case 3
                    RadioButton3.Checked = True
                Case Else
                    RadioButton1.Checked = True
            End Select

            If Val(sImp_Config_Field(1, 5)) = 1 Then
                CheckBox_Pos_Adjusting.Checked = True
            Else
                CheckBox_Pos_Adjusting.Checked = False
            End If

            If Val(sImp_Config_Field(2, 1)) = 1 Then
                CheckBox_DeleteColumnHeader.Checked = True
            Else
                CheckBox_DeleteColumnHeader.Checked = False
            End If

            If Val(sImp_Config_Field(2, 3)) = 1 Then
                CheckBox_RemoveQuotes.Checked = True
            Else
                CheckBox_RemoveQuotes.Checked = False
            End If

            If Val(sImp_Config_Field(2, 5)) = 1 Then
                RadioButton_DecSep2.Checked = True
            Else
                RadioButton_DecSep1.Checked = True
            End If


            If Val(sImp_Config_Field(3, 1)) = 1 Then
                RadioButton_SortModeFixed.Checked = True
            Else
                RadioButton_SortModeManual.Checked = True
            End If
            ' Runs after the sort radio is set from field (3,1), so the panels match the loaded
            ' mode.
            SortMode_Manager()

            ' The auto-extend flags are kept in globals and then mirrored to the check boxes.
            If Val(sImp_Config_Field(3, 3)) = 1 Then
                bImp_Config_AutoExtend = True
            Else
                bImp_Config_AutoExtend = False
            End If
            CheckBox_Config_AutoExtend.Checked = bImp_Config_AutoExtend

            If Val(sImp_Config_Field(3, 5)) = 1 Then
                bImp_AutoExtend_Confirmation = True
            Else
                bImp_AutoExtend_Confirmation = False
            End If
            ' Reads the check box set from the auto-extend flag a few lines earlier, so
            ' confirmation can be edited only when auto-extend is on.
            CheckBox_AutoExtend_Confirmation.Enabled = CheckBox_Config_AutoExtend.Checked
            CheckBox_AutoExtend_Confirmation.Checked = bImp_AutoExtend_Confirmation

            ' Rows 4 to 10 describe the columns: column 1 is the include flag, and column 3 is the
            ' text shown in the matching text box.
            If Val(sImp_Config_Field(4, 1)) = 1 Then
                CheckBox_Pos.Checked = True
            Else
                CheckBox_Pos.Checked = False
            End If

            If Val(sImp_Config_Field(5, 1)) = 1 Then
                CheckBox_Stck.Checked = True
            Else
                CheckBox_Stck.Checked = False
            End If

            If Val(sImp_Config_Field(6, 1)) = 1 Then
                CheckBox_ZNr.Checked = True
            Else
                CheckBox_ZNr.Checked = False
            End If

            If Val(sImp_Config_Field(7, 1)) = 1 Then
                CheckBox_Benennung.Checked = True
            Else
                CheckBox_Benennung.Checked = False
            End If

            ' The stored HZ flag is overwritten with "1" and the box is locked, so this column is
            ' always included in configuration mode.
            sImp_Config_Field(8, 1) = "1" 'HZ
            CheckBox_HZ.Checked = True
            CheckBox_HZ.Enabled = False

            If Val(sImp_Config_Field(9, 1)) = 1 Then
                CheckBox_Mat.Checked = True
            Else
                CheckBox_Mat.Checked = False
            End If

            If Val(sImp_Config_Field(10, 1)) = 1 Then
                CheckBox_Length.Checked = True
            Else
                CheckBox_Length.Checked = False
            End If

            TextBox_Pos.Text = sImp_Config_Field(4, 3)
            TextBox_Stck.Text = sImp_Config_Field(5, 3)
            TextBox_ZNr.Text = sImp_Config_Field(6, 3)
            TextBox_Benennung.Text = sImp_Config_Field(7, 3)
            TextBox_HZ.Text = sImp_Config_Field(8, 3)
            TextBox_Mat.Text = sImp_Config_Field(9, 3)
            TextBox_Length.Text = sImp_Config_Field(10, 3)


            ' Row 11, columns 1 to 4 fill sImp_Config_Tol(1 to 4). A "-" means unset and is
            ' replaced with 3, 1, 0 and -1 in that order, so for example "-" in column 4 becomes
            ' "-1".
            sImp_Config_Tol(1) = sImp_Config_Field(11, 1)
            If sImp_Config_Tol(1) = "-" Then
                sImp_Config_Tol(1) = "3"
            End If

            sImp_Config_Tol(2) = sImp_Config_Field(11, 2)
            If sImp_Config_Tol(2) = "-" Then
                sImp_Config_Tol(2) = "1"
            End If

            sImp_Config_Tol(3) = sImp_Config_Field(11, 3)
            If sImp_Config_Tol(3) = "-" Then
                sImp_Config_Tol(3) = "0"
            End If

            sImp_Config_Tol(4) = sImp_Config_Field(11, 4)
            If sImp_Config_Tol(4) = "-" Then
                sImp_Config_Tol(4) = "-1"
            End If

            Panel_Tol_manuell.Left = Panel_Tol_Class.Left
            ' Called after all four sImp_Config_Tol values are filled.
            Show_ImpConfig_Tol()

            ' Save ends disabled here, but Config_Manager enables it again right after this call
            ' returns.
            Button_Imp_Save.Enabled = False
        End If

    End Sub

End Class

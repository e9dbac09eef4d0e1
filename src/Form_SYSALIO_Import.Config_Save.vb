' Collects the import settings shown on this form into a fixed table of strings, writes it to a
' tab-separated file through DB_Save, and keeps the Save button's enabled state in step with
' edits. SYSALIO_ImportConfig_Save fills sDB_Field row by row: a header row, option rows 1 to 3,
' seven column-sequence rows, a tolerance row built by Check_ImpConfig_Tolerances, seven filler
' rows, a caption row, then one conv_ row per assignment taken from the shared sImp_Config_Field
' array. The Save and Save As buttons move focus away first, so a tolerance box's Leave handler
' tidies its text before it is read. Both tolerance boxes use the same KeyPress filter, which
' allows only digits and one dot. They also share a Leave routine that rewrites the text as a
' plain dot-separated number.
Partial Public Class Form_SYSALIO_Import
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Does nothing unless the file name has at least 7 characters. Every row written has ten
    ''' columns: unused cells hold "-" and column 9 holds "x". Besides writing the file, it updates
    ''' the sequence cells of sImp_Config_Field and the sImp_Config_Tol array, and disables the Save
    ''' button.
    ''' </summary>
    Public Sub SYSALIO_ImportConfig_Save(ByVal sSYSALIO_FName As String)


        If sSYSALIO_FName.Length >= 7 Then

            If TextBox_Descr.Text.Length < 2 Then
                ' Falls back to the short file name minus its last four characters, so "parts.txt"
                ' gives "parts".
                TextBox_Descr.Text = sImp_Config_FileNameShort.Substring(0, sImp_Config_FileNameShort.Length - 4)
            End If

            Label_IMP_FileName.Text = sImp_Config_FileNameFull

            ' The assignments button is usable only when at least one assignment exists.
            If iImp_Config_Anz > 0 Then
                Button_SFP_Assignments.Enabled = True
            Else
                Button_SFP_Assignments.Enabled = False
            End If

            ' The description can still be empty here when the short name has exactly four
            ' characters, so "-" keeps the description cell from being blank.
            If TextBox_Descr.Text = "" Then
                TextBox_Descr.Text = "-"
            End If


            'Save:
            sDB_Field = Nothing : ReDim sDB_Field(9999, 9)

            '0001-0009:
            sDB_Field(0, 0) = "SYSALIO041-ImportConfigurationFile"
            ' The ReDim above discards earlier contents and makes 10000 rows by 10 columns, of
            ' which only rows 0 to 19 plus one per assignment get filled. Row 0 carries the
            ' description and the assignment count that the conv_ rows below depend on.
            sDB_Field(0, 1) = TextBox_Descr.Text
            sDB_Field(0, 2) = iImp_Config_Anz.ToString
            sDB_Field(0, 3) = "-"
            sDB_Field(0, 4) = "-"
            sDB_Field(0, 5) = "-"
            sDB_Field(0, 6) = "-"
            sDB_Field(0, 7) = "-"
            sDB_Field(0, 8) = "-"
            sDB_Field(0, 9) = "x"

            'NOTE: Currently SYSALIO001 - SYSALIO040 are reseved for csv import/export:
            sDB_Field(1, 0) = "savdia:"
            ' Rows 1 to 3 pair a key cell with a value cell: even columns hold keys, odd columns
            ' hold "1"/"0" or a mode number.
            If CheckBox_Import_ShowSaveDialog.Checked = True Then
                sDB_Field(1, 1) = "1"
            Else
                sDB_Field(1, 1) = "0"
            End If

            sDB_Field(1, 2) = "impsep:"
            ' Separator choice: RadioButton2 gives "2", RadioButton3 gives "3", and any other
            ' state, including no choice, falls back to "1".
            If RadioButton2.Checked = True Then
                sDB_Field(1, 3) = "2"
            ElseIf RadioButton3.Checked = True Then
                sDB_Field(1, 3) = "3"
            Else
                sDB_Field(1, 3) = "1"
            End If

            sDB_Field(1, 4) = "posadj:"
            If CheckBox_Pos_Adjusting.Checked = True Then
                sDB_Field(1, 5) = "1"
            Else
                sDB_Field(1, 5) = "0"
            End If

            sDB_Field(1, 6) = "-"
            sDB_Field(1, 7) = "-"
            sDB_Field(1, 8) = "-"
            sDB_Field(1, 9) = "x"

            sDB_Field(2, 0) = "delchd:"
            If CheckBox_DeleteColumnHeader.Checked = True Then
                sDB_Field(2, 1) = "1"
            Else
                sDB_Field(2, 1) = "0"
            End If

            sDB_Field(2, 2) = "remquo:"
            If CheckBox_RemoveQuotes.Checked = True Then
                sDB_Field(2, 3) = "1"
            Else
                sDB_Field(2, 3) = "0"
            End If

            sDB_Field(2, 4) = "decsep:"
            ' Only RadioButton_DecSep2 is tested; every other state is stored as "0".
            If RadioButton_DecSep2.Checked = True Then
                sDB_Field(2, 5) = "1"
            Else
                sDB_Field(2, 5) = "0"
            End If

            sDB_Field(2, 6) = "-"
            sDB_Field(2, 7) = "-"
            sDB_Field(2, 8) = "-"
            sDB_Field(2, 9) = "x"


            sDB_Field(3, 0) = "srtmod:"
            ' Sort mode is stored as "1" for fixed and "2" otherwise, not as 0.
            If RadioButton_SortModeFixed.Checked = True Then
                sDB_Field(3, 1) = "1"
            Else
                sDB_Field(3, 1) = "2"
            End If

            sDB_Field(3, 2) = "extend:"     'Add missing Columns
            If CheckBox_Config_AutoExtend.Checked = True Then
                sDB_Field(3, 3) = "1"
            Else
                sDB_Field(3, 3) = "0"
            End If

            sDB_Field(3, 4) = "confirm:"    'Confirmation for Adding missing Columns
            ' Stored as "1" only when auto-extend is also on, so a confirmation box that is
            ' checked but disabled saves "0".
            If CheckBox_AutoExtend_Confirmation.Checked = True And CheckBox_Config_AutoExtend.Checked = True Then
                sDB_Field(3, 5) = "1"
            Else
                sDB_Field(3, 5) = "0"
            End If

            sDB_Field(3, 6) = "-"
            sDB_Field(3, 7) = "-"
            sDB_Field(3, 8) = "-"
            sDB_Field(3, 9) = "x"

            sDB_Field(4, 0) = "chk-pos:"
            ' Rows 4 to 10 each hold an on/off flag in column 1 and the raw text of the matching
            ' sequence box in column 3, saved as typed without checks.
            If CheckBox_Pos.Checked = True Then
                sDB_Field(4, 1) = "1"
            Else
                sDB_Field(4, 1) = "0"
            End If
            sDB_Field(4, 2) = "impseq1:"
            sDB_Field(4, 3) = TextBox_Pos.Text
            sDB_Field(4, 4) = "-"
            sDB_Field(4, 5) = "-"
            sDB_Field(4, 6) = "-"
            sDB_Field(4, 7) = "-"
            sDB_Field(4, 8) = "-"
            sDB_Field(4, 9) = "x"

            sDB_Field(5, 0) = "chkstck:"
            If CheckBox_Stck.Checked = True Then
                sDB_Field(5, 1) = "1"
            Else
                sDB_Field(5, 1) = "0"
            End If
            sDB_Field(5, 2) = "impseq2:"
            sDB_Field(5, 3) = TextBox_Stck.Text
            sDB_Field(5, 4) = "-"
            sDB_Field(5, 5) = "-"
            sDB_Field(5, 6) = "-"
            sDB_Field(5, 7) = "-"
            sDB_Field(5, 8) = "-"
            sDB_Field(5, 9) = "x"

            sDB_Field(6, 0) = "chk-znr:"
            If CheckBox_ZNr.Checked = True Then
                sDB_Field(6, 1) = "1"
            Else
                sDB_Field(6, 1) = "0"
            End If
            sDB_Field(6, 2) = "impseq3:"
            sDB_Field(6, 3) = TextBox_ZNr.Text
            sDB_Field(6, 4) = "-"
            sDB_Field(6, 5) = "-"
            sDB_Field(6, 6) = "-"
            sDB_Field(6, 7) = "-"
            sDB_Field(6, 8) = "-"
            sDB_Field(6, 9) = "x"

            sDB_Field(7, 0) = "chk-ben:"
            If CheckBox_Benennung.Checked = True Then
                sDB_Field(7, 1) = "1"
            Else
                sDB_Field(7, 1) = "0"
            End If
            sDB_Field(7, 2) = "impseq4:"
            sDB_Field(7, 3) = TextBox_Benennung.Text
            sDB_Field(7, 4) = "-"
            sDB_Field(7, 5) = "-"
            sDB_Field(7, 6) = "-"
            sDB_Field(7, 7) = "-"
            sDB_Field(7, 8) = "-"
            sDB_Field(7, 9) = "x"

            sDB_Field(8, 0) = "chk--hz:"
            If CheckBox_HZ.Checked = True Then
                sDB_Field(8, 1) = "1"
            Else
                sDB_Field(8, 1) = "0"
            End If
            sDB_Field(8, 2) = "impseq5:"
            sDB_Field(8, 3) = TextBox_HZ.Text
            sDB_Field(8, 4) = "-"
            sDB_Field(8, 5) = "-"
            sDB_Field(8, 6) = "-"
            sDB_Field(8, 7) = "-"
            sDB_Field(8, 8) = "-"
            sDB_Field(8, 9) = "x"

            sDB_Field(9, 0) = "chk-mat:"
            If CheckBox_Mat.Checked = True Then
                sDB_Field(9, 1) = "1"
            Else
                sDB_Field(9, 1) = "0"
            End If
            sDB_Field(9, 2) = "impseq6:"
            sDB_Field(9, 3) = TextBox_Mat.Text
            sDB_Field(9, 4) = "-"
            sDB_Field(9, 5) = "-"
            sDB_Field(9, 6) = "-"
            sDB_Field(9, 7) = "-"
            sDB_Field(9, 8) = "-"
            sDB_Field(9, 9) = "x"

            ' Row 10 is tied to the length check box and text box.
            sDB_Field(10, 0) = "chk-pos:"
            If CheckBox_Length.Checked = True Then
                sDB_Field(10, 1) = "1"
            Else
                sDB_Field(10, 1) = "0"
            End If
            sDB_Field(10, 2) = "impseq7:"
            sDB_Field(10, 3) = TextBox_Length.Text
            sDB_Field(10, 4) = "-"
            sDB_Field(10, 5) = "-"
            sDB_Field(10, 6) = "-"
            sDB_Field(10, 7) = "-"
            sDB_Field(10, 8) = "-"
            sDB_Field(10, 9) = "x"

            ' Copies the seven sequence texts back into sImp_Config_Field rows 4 to 10, column 3,
            ' so the in-memory configuration matches what is written.
            For e = 4 To 10
                sImp_Config_Field(e, 3) = sDB_Field(e, 3)
            Next

            ' Must run before row 11 is built, because it fills sImp_Config_Tol(1) to (4). When it
            ' reports a tolerance error, Tol(3) and Tol(4) keep their earlier values and this
            ' method goes on to write them.
            Check_ImpConfig_Tolerances()

            'NOTE: currently reserved up to SYSALIO050:
            sDB_Field(11, 0) = "tol_import:"
            sDB_Field(11, 1) = sImp_Config_Tol(1)
            sDB_Field(11, 2) = sImp_Config_Tol(2)
            sDB_Field(11, 3) = sImp_Config_Tol(3)
            sDB_Field(11, 4) = sImp_Config_Tol(4)
            sDB_Field(11, 5) = "-"
            sDB_Field(11, 6) = "-"
            sDB_Field(11, 7) = "-"
            sDB_Field(11, 8) = "-"
            sDB_Field(11, 9) = "x"

            ' Rows 12 to 18 are fixed placeholders keyed "free:", which keeps the assignment rows
            ' starting at row 20.
            For e = 12 To 18
                sDB_Field(e, 0) = "free:"
                sDB_Field(e, 1) = "-"
                sDB_Field(e, 2) = "-"
                sDB_Field(e, 3) = "-"
                sDB_Field(e, 4) = "-"
                sDB_Field(e, 5) = "-"
                sDB_Field(e, 6) = "-"
                sDB_Field(e, 7) = "-"
                sDB_Field(e, 8) = "-"
                sDB_Field(e, 9) = "x"
            Next

            'Import Configuration Info: 
            sDB_Field(19, 0) = "impinfo:"
            ' Row 19 holds captions for the eight value columns that each conv_ row fills below.
            sDB_Field(19, 1) = "Import-HZ"
            sDB_Field(19, 2) = "Import-Mat"
            sDB_Field(19, 3) = "HA-ID"
            sDB_Field(19, 4) = "A-ID"
            sDB_Field(19, 5) = "GFX-ID"
            sDB_Field(19, 6) = "DIM-ID"
            sDB_Field(19, 7) = "MAT-ID"
            sDB_Field(19, 8) = "description"
            sDB_Field(19, 9) = "x"

            '------------------------------------------------------
            'Add Assignment Sequences to sDB_Field -> Save them all:
            '------------------------------------------------------
            For e = 1 To iImp_Config_Anz
                ' Assignment e goes to row 19 + e with key conv_e:, e.g. the third assignment
                ' becomes row 22 keyed "conv_3:". With zero assignments the loop does not run.
                sDB_Field(19 + e, 0) = "conv_" + e.ToString + ":"
                For f = 1 To 8
                    ' Columns 1 to 8 are copied from the same row of sImp_Config_Field, so that
                    ' array must already hold the assignments at rows 20 onward.
                    sDB_Field(19 + e, f) = sImp_Config_Field(19 + e, f)
                Next f
                sDB_Field(19 + e, 9) = "x"
            Next e
            ' iImp_Config_Anz + 19 equals the index of the last filled row and 9 the last column
            ' index; with three assignments DB_Save receives 22 and 9.
            DB_Save(sSYSALIO_FName, vbTab, iImp_Config_Anz + 19, 9)     'Save once all changes are integrated
            ' Disabling has to follow Check_ImpConfig_Tolerances, which may set TextBox_LTol2.Text
            ' and so fire its TextChanged handler that enables the button; otherwise the button
            ' would stay enabled after a save.
            Button_Imp_Save.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' Fills sImp_Config_Tol for the tolerance row: (1) the mode 1, 2 or 3 from the radio buttons,
    ''' (2) the combo box index, and (3)/(4) the two limits as signed, dot-separated strings. Only
    ''' mode 3 reads the limit boxes; otherwise (3) and (4) keep earlier values and are only
    ''' re-normalised at Label_Save.
    ''' </summary>
    Private Sub Check_ImpConfig_Tolerances()

        ' Cleared on each call, so only an error found in this run is reported.
        iImport_Tol_Error = 0

        ' If none of the three mode buttons is checked, Tol(1) keeps its previous value.
        If RadioButtonTol1.Checked Then
            sImp_Config_Tol(1) = 1
        End If

        If RadioButtonTol2.Checked Then
            sImp_Config_Tol(1) = 2
        End If

        ' Stores the raw index, which is -1 when no class is selected.
        sImp_Config_Tol(2) = ComboBox_TolClass.SelectedIndex

        'RadioButtonTol3:
        If RadioButtonTol3.Checked Then
            sImp_Config_Tol(1) = 3

            ' Both limits positive: the first must be larger than the second, so +0.1 with +0.2 is
            ' rejected. Val only reads "." as a decimal point, which is why commas are replaced
            ' before comparing.
            If RadioButtonTol1_Plus.Checked = True And RadioButtonTol2_Plus.Checked = True Then
                If Val(Replace(TextBox_LTol1.Text, ",", ".")) <= Val(Replace(TextBox_LTol2.Text, ",", ".")) Then
                    'Error:
                    iImport_Tol_Error = 1 : GoTo Label_Error
                End If
            End If

            ' Both limits negative: the first magnitude must be smaller than the second, so -0.1
            ' with -0.2 passes and -0.3 with -0.2 is rejected.
            If RadioButtonTol1_Minus.Checked = True And RadioButtonTol2_Minus.Checked = True Then
                If Val(Replace(TextBox_LTol1.Text, ",", ".")) >= Val(Replace(TextBox_LTol2.Text, ",", ".")) Then
                    'Error:
                    iImport_Tol_Error = 1 : GoTo Label_Error
                End If
            End If

            '------------------------------------------------------------------------------
            'Save values:
            Select Case iLTol1_Mode

                Case 1      'positive:

                    ' Mode 1 keeps the first limit unsigned. The second limit is stored only when
                    ' it is above zero, signed by iLTol2_Mode; zero or unreadable text gives "0"
                    ' rather than "-0".
                    sImp_Config_Tol(3) = Trim(TextBox_LTol1.Text)
                    Select Case iLTol2_Mode

                        Case 1      'positive
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0.0 Then
                                sImp_Config_Tol(4) = Trim(TextBox_LTol2.Text)
                            Else
                                sImp_Config_Tol(4) = "0"
                            End If

                        Case Else   'negative
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0.0 Then
                                sImp_Config_Tol(4) = "-" + Trim(TextBox_LTol2.Text)
                            Else
                                sImp_Config_Tol(4) = "0"
                            End If

                    End Select


                Case 2      'negative

                    ' Mode 2 prefixes a minus to the first limit without testing it for zero.
                    sImp_Config_Tol(3) = "-" + Trim(TextBox_LTol1.Text)

                    Select Case iLTol2_Mode

                        Case 1      'positive
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0.0 Then
                                sImp_Config_Tol(4) = Trim(TextBox_LTol2.Text)
                            Else
                                sImp_Config_Tol(4) = "0"
                            End If

                        Case Else   'negative
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0.0 Then
                                sImp_Config_Tol(4) = "-" + Trim(TextBox_LTol2.Text)
                            Else
                                sImp_Config_Tol(4) = "0"
                            End If

                    End Select


                Case Else   'positive/negative:

                    ' Any other iLTol1_Mode means a symmetric band: the second box is overwritten
                    ' with the first, so 0.2 yields Tol(3) "0.2" and Tol(4) "-0.2". Setting the
                    ' text fires TextBox_LTol2_TextChanged.
                    TextBox_LTol2.Text = TextBox_LTol1.Text

                    sImp_Config_Tol(3) = Trim(TextBox_LTol1.Text)
                    sImp_Config_Tol(4) = "-" + Trim(TextBox_LTol2.Text)

            End Select
            '------------------------------------------------------------------------------

        End If 'RadioButtonTol3

Label_Save:
        ' Reached by falling through from above, also when mode 3 is off; any comma in the stored
        ' limits becomes a dot, e.g. "0,5" becomes "0.5". Exit Sub keeps the error block from
        ' running after a passing check.
        sImp_Config_Tol(3) = Replace(sImp_Config_Tol(3), ",", ".")
        sImp_Config_Tol(4) = Replace(sImp_Config_Tol(4), ",", ".")
        Exit Sub


Label_Error:

        Select Case iImport_Tol_Error

            Case 1      'tolerance falure:
                ' Puts the caret in the second limit box with its text selected for retyping, then
                ' shows entry 89 of sLX_MSG as a critical message box. Tol(3) and Tol(4) are not
                ' normalised on this path.
                TextBox_LTol2.Focus() : TextBox_LTol2.SelectAll()
                MsgBox(sLX_MSG(89, 2), MsgBoxStyle.Critical, sLX_MSG(89, 1))


        End Select

    End Sub

    Private Sub Button_Imp_Save_Click(sender As Object, e As EventArgs) Handles Button_Imp_Save.Click
        ' Moving focus to Button_Focus first makes a focused tolerance box raise Leave, which
        ' rewrites its text before the save reads it.
        Button_Focus.Focus()
        SYSALIO_ImportConfig_Save(sImp_Config_FileNameFull)
    End Sub

    Private Sub Button_Imp_SaveAs_Click(sender As Object, e As EventArgs) Handles Button_Imp_SaveAs.Click
        Button_Focus.Focus()
        ' Same focus step as Save; choosing the file is left to SYSALIO_ImportSaveFileDialog,
        ' called with an empty string.
        SYSALIO_ImportSaveFileDialog("")            'SAVE AS
    End Sub

    Private Sub Button_SFP_Assignments_Click(sender As Object, e As EventArgs) Handles Button_SFP_Assignments.Click
        'USER:
        Button_Focus.Focus()

        ' ShowDialog blocks until the assignments form closes, so the count shown next is read
        ' only after that.
        Form_SYSALIO_Import_Assignments.ShowDialog()
        Label_Imp_Config_Anz.Text = iImp_Config_Anz.ToString

        ' This only disables; the button is enabled again in SYSALIO_ImportConfig_Save when the
        ' count is above zero.
        If iImp_Config_Anz = 0 Then
            Button_SFP_Assignments.Enabled = False
        End If

    End Sub

    Private Sub CheckBox_Config_AutoExtend_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Config_AutoExtend.CheckedChanged
        ' Confirmation is editable only while auto-extend is on; its checked state survives being
        ' disabled, which is why the save tests both boxes.
        CheckBox_AutoExtend_Confirmation.Enabled = CheckBox_Config_AutoExtend.Checked
        ' These option handlers enable Save while RadioButton_ImpConfig is checked and disable it
        ' otherwise.
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    Private Sub CheckBox_AutoExtend_Confirmation_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_AutoExtend_Confirmation.CheckedChanged
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    Private Sub CheckBox_DeleteColumnHeader_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_DeleteColumnHeader.CheckedChanged
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    Private Sub CheckBox_RemoveQuotes_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_RemoveQuotes.CheckedChanged
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    Private Sub RadioButton_DecSep1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_DecSep1.CheckedChanged
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    Private Sub CheckBox_Import_ShowSaveDialog_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Import_ShowSaveDialog.CheckedChanged
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    Private Sub CheckBox_Pos_Adjusting_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_Pos_Adjusting.CheckedChanged
        Button_Imp_Save.Enabled = RadioButton_ImpConfig.Checked
    End Sub

    Private Sub TextBox_Descr_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Descr.TextChanged
        ' Text edits in the description and tolerance boxes enable Save without looking at
        ' RadioButton_ImpConfig.
        Button_Imp_Save.Enabled = True
    End Sub

    Private Sub TextBox_LTol1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_LTol1.TextChanged
        Button_Imp_Save.Enabled = True
    End Sub

    Private Sub TextBox_LTol2_TextChanged(sender As Object, e As EventArgs) Handles TextBox_LTol2.TextChanged
        Button_Imp_Save.Enabled = True
    End Sub

    Private Sub TextBox_LTol1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_LTol1.KeyPress
        With TextBox_LTol1
            ' Filters each typed character by code: 44 comma, 46 dot, 48 zero, 49 to 57 the digits
            ' 1 to 9, 8 backspace. Setting e.Handled to True drops the keystroke. A minus sign is
            ' never accepted here.
            Select Case Asc(e.KeyChar)
                Case 44, 46 '. and , keys
                    Dim currentText As String = .Text
                    ' A comma is always turned into a dot, and only one dot is allowed. The dot
                    ' goes in at the caret; an empty box and "," give "0.".
                    If currentText.IndexOf(".") > -1 = True Then
                        ' The test looks at the whole text, so a dot typed over a selection that
                        ' contains the existing dot is also blocked.
                        e.Handled = True
                        Exit Sub
                        ' Prevents more than one decimal point in the string.
                    Else
                        If currentText.Length = 0 Then
                            'New String:
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            'Insert at the caret:
                            .SelectedText = "."
                            ' Replacing SelectedText overwrites selected characters, so selecting
                            ' "5" in "25" and typing "," gives "2.".
                            e.Handled = True
                        End If
                    End If
                Case 48 '0 key
                    Dim currentText As String = .Text
                    ' Stops "00" only: a zero typed before "5" is accepted and gives "05", which
                    ' the Leave handler later turns into "5".
                    If currentText.IndexOf("0") = 0 _
                        And currentText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                        ' Prevents going over a single zero
                    End If
                Case 49 To 57 '1-9 keys
                    ' Always accept these
                Case 8 'Backspace
                    ' Always accept
                Case Else 'Block all other characters
                    e.Handled = True
                    ' Do not let other characters be entered into the text box.
            End Select
        End With
    End Sub

    Private Sub TextBox_LTol1_Leave(sender As Object, e As EventArgs) Handles TextBox_LTol1.Leave
        With TextBox_LTol1

            'Check minimum Length:
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0.0 Then
                ' Empty text, or text Val reads as zero such as "0." or "0.00", becomes "0".
                .Text = "0"
            Else

                'Check first character:
                If Mid(.Text, 1, 1) = "." Then

                    'Write 0 at the beginning of structure
                    .Text = "0" + .Text

                ElseIf Len(.Text) > 1 Then

                    ' A trailing dot, as in "12.", is cut off to leave "12".
                    If Mid(.Text, Len(.Text), 1) = "." Then
                        'Cut off last position ("."):
                        .Text = Mid(.Text, 1, Len(.Text) - 1)      'Value has been checked before -> value correct!
                    End If

                End If

            End If

            ' The text is rebuilt from its number: Val returns a Double that is converted to
            ' Decimal, so "05" becomes "5" and "0.50" becomes "0.5". Val stops at the first
            ' character it cannot read.
            Dim vText As Decimal = Val(Replace(.Text, ",", "."))

            ' Decimal.ToString follows the current culture, which may use a comma, so the comma is
            ' swapped back to a dot to match the format KeyPress enforces.
            .Text = Replace(vText.ToString, ",", ".")

        End With
    End Sub

    Private Sub TextBox_LTol2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_LTol2.KeyPress
        With TextBox_LTol2
            ' Same filter as TextBox_LTol1_KeyPress, applied to the second limit box; the two are
            ' separate copies, so a change to one must be repeated in the other.
            Select Case Asc(e.KeyChar)
                Case 44, 46 '. and , keys
                    Dim currentText As String = .Text
                    If currentText.IndexOf(".") > -1 = True Then
                        e.Handled = True
                        Exit Sub
                        ' Prevents more than one decimal point in the string.
                    Else
                        If currentText.Length = 0 Then
                            'New String:
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            'Insert at the caret:
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If
                Case 48 '0 key
                    Dim currentText As String = .Text
                    If currentText.IndexOf("0") = 0 _
                        And currentText.Length = 1 Then
                        e.Handled = True
                        Exit Sub
                        ' Prevents going over a single zero
                    End If
                Case 49 To 57 '1-9 keys
                    ' Always accept these
                Case 8 'Backspace
                    ' Always accept
                Case Else 'Block all other characters
                    e.Handled = True
                    ' Do not let other characters be entered into the text box.
            End Select
        End With
    End Sub

    Private Sub TextBox_LTol2_Leave(sender As Object, e As EventArgs) Handles TextBox_LTol2.Leave
        With TextBox_LTol2

            'Check minimum Length:
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0.0 Then
                ' Same clean-up as TextBox_LTol1_Leave, e.g. "7." becomes "7" and an empty box
                ' becomes "0".
                .Text = "0"
            Else

                'Check first character:
                If Mid(.Text, 1, 1) = "." Then

                    'Write 0 at the beginning of structure
                    .Text = "0" + .Text

                ElseIf Len(.Text) > 1 Then

                    If Mid(.Text, Len(.Text), 1) = "." Then
                        'Cut off last position ("."):
                        .Text = Mid(.Text, 1, Len(.Text) - 1)      'Value has been checked before -> value correct!
                    End If

                End If

            End If

            Dim vText As Decimal = Val(Replace(.Text, ",", "."))

            ' Writes the number back with a dot whatever the current culture's decimal separator
            ' is.
            .Text = Replace(vText.ToString, ",", ".")

        End With
    End Sub


End Class

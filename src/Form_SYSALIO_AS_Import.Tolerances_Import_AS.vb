' Loads tolerance settings into the import form's controls, checks them and writes them back,
' builds tolerance strings from them, and reads an import file into part descriptions and a parts
' list. Show_DefaultTol fills the controls from sPE_Tol_Default, and the CheckedChanged handlers
' keep iLTol1_Mode and iLTol2_Mode in step with the radio buttons. Both import buttons run
' Check_Tolerances and then Check_MLA, and stop on the first error flag, before SYSALIO_Import_AS
' loads a file. Create_TolString_AS_Import reads the same modes and text boxes, so it depends on
' the handlers having run for the current selection.
Imports System.Math
Imports System.IO
Imports System.Windows.Forms

Partial Public Class Form_SYSALIO_AS_Import
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the tolerance controls from sPE_Tol_Default, where slot 1 is the option number (1 to
    ''' 3), slot 2 the class combo index, and slots 3 and 4 the signed first and second tolerance.
    ''' </summary>
    Private Sub Show_DefaultTol()

        Fill_Combo_TolClass()
        ComboBox_TolClass.SelectedIndex = Val(sPE_Tol_Default(2))
        ' The text boxes hold magnitudes only, and the sign is carried by the plus and minus radio
        ' buttons set below.
        TextBox_LTol1.Text = Math.Abs(Val(sPE_Tol_Default(3))).ToString
        TextBox_LTol2.Text = Math.Abs(Val(sPE_Tol_Default(4))).ToString

        If Val(sPE_Tol_Default(3)) >= 0 Then
            RadioButtonTol1_Plus.Checked = True
        Else
            RadioButtonTol1_Minus.Checked = True
        End If

        ' The second sign is set after the first, because checking a first-tolerance plus or minus
        ' button runs its handler, which forces RadioButtonTol2_Minus on; this step then restores
        ' the stored sign.
        If Val(sPE_Tol_Default(4)) >= 0 Then
            RadioButtonTol2_Plus.Checked = True
        Else
            RadioButtonTol2_Minus.Checked = True
        End If

        ' A sum of zero means the two values mirror each other, so the plus/minus mode wins. For
        ' example, "0.2" and "-0.2" sum to 0, and so do "0" and "0".
        If Val(sPE_Tol_Default(3)) + Val(sPE_Tol_Default(4)) = 0 Then RadioButtonTol1_PlusMinus.Checked = True

        Select Case Val(sPE_Tol_Default(1))

            Case 1
                RadioButtonTol1.Checked = True
            Case 2
                RadioButtonTol2.Checked = True
            Case 3
                RadioButtonTol3.Checked = True
        End Select

        ' Tol_Manager is called only after every control has been set, so it sees the final state.
        Tol_Manager()

    End Sub

    Private Sub RadioButtonTol1_PlusMinus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTol1_PlusMinus.CheckedChanged

        If RadioButtonTol1_PlusMinus.Checked = True Then

            ' Mode 3 is the symmetric case; Check_Tolerances and Create_TolString_AS_Import fall
            ' to their Case Else branch for it.
            iLTol1_Mode = 3
            Panel_Tol2.Visible = False

            ' Copies the first value so the hidden second value always matches it.
            TextBox_LTol2.Text = TextBox_LTol1.Text
            RadioButtonTol2_Plus.Visible = True
        End If

    End Sub

    Private Sub RadioButtonTol1_Plus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTol1_Plus.CheckedChanged

        If RadioButtonTol1_Plus.Checked = True Then

            iLTol1_Mode = 1
            Panel_Tol2.Visible = True

            ' Each change of the first sign resets the second tolerance to minus.
            RadioButtonTol2_Minus.Checked = True
            RadioButtonTol2_Plus.Visible = True
        End If
    End Sub

    Private Sub RadioButtonTol1_Minus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTol1_Minus.CheckedChanged

        If RadioButtonTol1_Minus.Checked = True Then

            iLTol1_Mode = 2
            Panel_Tol2.Visible = True
            RadioButtonTol2_Minus.Checked = True
            ' When the first tolerance is minus, the second can only be minus, so its plus option
            ' is hidden.
            RadioButtonTol2_Plus.Visible = False

        End If
    End Sub

    Private Sub RadioButtonTol2_Plus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTol2_Plus.CheckedChanged

        If RadioButtonTol2_Plus.Checked = True Then

            ' Commas become periods because Val stops reading at a comma. A second value not below
            ' the first is reset, so with a first value of 0.3 and a second of 0.5 the second
            ' becomes "0".
            If Val(Replace(TextBox_LTol2.Text, ",", ".")) >= Val(Replace(TextBox_LTol1.Text, ",", ".")) Then TextBox_LTol2.Text = "0"

            iLTol2_Mode = 1

        End If
    End Sub

    Private Sub RadioButtonTol2_Minus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTol2_Minus.CheckedChanged
        If RadioButtonTol2_Minus.Checked = True Then
            iLTol2_Mode = 2
        End If
    End Sub

    ''' <summary>
    ''' Also saves the settings to sysalio.ini, but only if no error was found. Callers must test
    ''' iAS_Tol_Error afterwards.
    ''' </summary>
    Private Sub Check_Tolerances()

        ' The flag is cleared on every call, so a failure from an earlier call never carries over.
        iAS_Tol_Error = 0

        If RadioButtonTol1.Checked = True Then sPE_Tol_Default(1) = 1

        If RadioButtonTol2.Checked = True Then sPE_Tol_Default(1) = 2

        ' The class index is saved whichever option is chosen. Slots 3 and 4 are rewritten only
        ' for option 3.
        sPE_Tol_Default(2) = ComboBox_TolClass.SelectedIndex

        If RadioButtonTol3.Checked = True Then

            sPE_Tol_Default(1) = 3

            ' Both plus requires the first value to be strictly greater: 0.3 / 0.1 passes, while
            ' 0.1 / 0.3 or 0.2 / 0.2 fails.
            If RadioButtonTol1_Plus.Checked = True And RadioButtonTol2_Plus.Checked = True Then
                If Val(Replace(TextBox_LTol1.Text, ",", ".")) <= Val(Replace(TextBox_LTol2.Text, ",", ".")) Then
                    iAS_Tol_Error = 1
                    GoTo Tol_Error
                End If
            End If

            ' Both minus requires the first magnitude to be strictly smaller: -0.1 / -0.3 passes,
            ' while -0.3 / -0.1 fails.
            If RadioButtonTol1_Minus.Checked = True And RadioButtonTol2_Minus.Checked = True Then
                If Val(Replace(TextBox_LTol1.Text, ",", ".")) >= Val(Replace(TextBox_LTol2.Text, ",", ".")) Then
                    iAS_Tol_Error = 1
                    GoTo Tol_Error
                End If
            End If

            Select Case iLTol1_Mode

                Case 1
                    sPE_Tol_Default(3) = Trim(TextBox_LTol1.Text)

                    Select Case iLTol2_Mode
                        Case 1
                            ' A second value that is zero or negative is stored as plain "0", so
                            ' it never gets a sign.
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
                                sPE_Tol_Default(4) = Trim(TextBox_LTol2.Text)
                            Else
                                sPE_Tol_Default(4) = "0"
                            End If

                        Case Else
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
                                sPE_Tol_Default(4) = "-" & Trim(TextBox_LTol2.Text)
                            Else
                                sPE_Tol_Default(4) = "0"
                            End If
                    End Select

                Case 2
                    sPE_Tol_Default(3) = "-" & Trim(TextBox_LTol1.Text)

                    Select Case iLTol2_Mode
                        Case 1
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
                                sPE_Tol_Default(4) = Trim(TextBox_LTol2.Text)
                            Else
                                sPE_Tol_Default(4) = "0"
                            End If

                        Case Else
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
                                sPE_Tol_Default(4) = "-" & Trim(TextBox_LTol2.Text)
                            Else
                                sPE_Tol_Default(4) = "0"
                            End If
                    End Select

                ' The symmetric mode stores the first value twice, once positive and once negated.
                ' For example, 0.2 gives "0.2" and "-0.2".
                Case Else
                    TextBox_LTol2.Text = TextBox_LTol1.Text
                    sPE_Tol_Default(3) = Trim(TextBox_LTol1.Text)
                    sPE_Tol_Default(4) = "-" & Trim(TextBox_LTol2.Text)
            End Select
        End If

        ' Comma decimals are normalised to periods before saving, so Val reads the stored values
        ' back fully in Show_DefaultTol.
        sPE_Tol_Default(3) = Replace(sPE_Tol_Default(3), ",", ".")
        sPE_Tol_Default(4) = Replace(sPE_Tol_Default(4), ",", ".")

        sFName = sAppDataFolder & "\PreCut\sysalio.ini"
        Ini_Save(sFName)

        Exit Sub

' Reached only through the GoTo above, which skips Ini_Save, so an invalid pair is never written.
' The focus lands on the second value, because it is the value judged against the first.
Tol_Error:
        Select Case iAS_Tol_Error
            Case 1
                TextBox_LTol2.Focus() : TextBox_LTol2.SelectAll()
                MsgBox(sLX_MSG(89, 2), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, sLX_MSG(89, 1))
                Exit Sub

        End Select
    End Sub

    ''' <summary>
    ''' Sets sAS_TolString_OT and sAS_TolString_UT, the signed upper and lower tolerances, and
    ''' sAS_TolString, the display text. Option 1 leaves the defaults "0", "0" and "-".
    ''' </summary>
    Private Sub Create_TolString_AS_Import(ByVal sImported_Length As String)

        sAS_TolString_OT = "0"
        sAS_TolString_UT = "0"
        sAS_TolString = "-"

        If RadioButtonTol1.Checked = True Then
            ' ********************** Option1  *****************************
            Exit Sub
        End If

        If RadioButtonTol2.Checked = True Then
            ' ********************** Option2  *****************************

            Dim dLength As Decimal
            ' Val stops at a comma, so "1250,5" becomes 1250. The fraction is dropped, but the
            ' band is usually unaffected.
            dLength = Val(sImported_Length)

            Dim iClass As Integer
            ' iClass runs from 1 to 4 and matches the sFStep labels.
            iClass = ComboBox_TolClass.SelectedIndex + 1

            Dim sFStep(5) As String
            sFStep(1) = "(f)"
            sFStep(2) = "(m)"
            sFStep(3) = "(c)"
            sFStep(4) = "(v)"

            Dim iLengthRange As Integer
            iLengthRange = 0

            ' iLengthRange is the length band. Each limit excludes its lower bound, so 3 gives
            ' band 1 and 2500 gives band 8. Lengths under 0.5 and over 8000 both fall to band 0.
            If dLength >= 0.5 Then iLengthRange = 1
            If dLength > 3 Then iLengthRange = 2
            If dLength > 6 Then iLengthRange = 3
            If dLength > 30 Then iLengthRange = 4
            If dLength > 120 Then iLengthRange = 5
            If dLength > 400 Then iLengthRange = 6

            If dLength > 1000 Then iLengthRange = 7
            If dLength > 2000 Then iLengthRange = 8
            If dLength > 4000 Then iLengthRange = 9
            If dLength > 8000 Then iLengthRange = 0

            ' The table is indexed by class and band. For example, a class index of 1 with length
            ' 1500 gives iClass 2, shown as "(m)", and band 7, so dLTol_LengthField(2, 7) is read.
            dPE_TolC_Length_Tol = dLTol_LengthField(iClass, iLengthRange)

            ' A table entry of zero, which covers band 0, shows "n/a" with the class label and
            ' leaves both tolerances at "0".
            If dPE_TolC_Length_Tol = 0 Then
                sAS_TolString_OT = "0" : sAS_TolString_UT = "0"
                sAS_TolString = "[± n/a  " & sFStep(iClass) & "]"
            Else
                sAS_TolString_OT = dPE_TolC_Length_Tol
                sAS_TolString_UT = "-" & dPE_TolC_Length_Tol
                sAS_TolString = "[± " & dPE_TolC_Length_Tol & "  " & sFStep(iClass) & "]"
            End If


        End If


        If RadioButtonTol3.Checked = True Then
            ' ********************** OptionI  *****************************

            Select Case iLTol1_Mode

                ' Here the text box values are used as typed, with no comma-to-period change. For
                ' example, a first value of 0.2 with a second of 0.1 in minus mode gives OT "0.2",
                ' UT "-0.1" and "+ 0.2 / - 0.1".
                Case 1
                    sAS_TolString_OT = Trim(TextBox_LTol1.Text)

                    ' A first value of zero gets no sign prefix, so it shows as "0 / ...".
                    If Val(Trim(Replace(TextBox_LTol1.Text, ",", "."))) > 0 Then
                        sAS_TolString = "+ " & Trim(TextBox_LTol1.Text) & " / "
                    Else
                        sAS_TolString = Trim(TextBox_LTol1.Text) & " / "
                    End If

                    Select Case iLTol2_Mode

                        Case 1
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
                                sAS_TolString_UT = Trim(TextBox_LTol2.Text)
                                sAS_TolString = sAS_TolString & "+ " & Trim(TextBox_LTol2.Text)
                            Else
                                sAS_TolString_UT = "0"
                                sAS_TolString = sAS_TolString & "0"
                            End If

                        Case Else
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
                                sAS_TolString_UT = "-" & Trim(TextBox_LTol2.Text)
                                sAS_TolString = sAS_TolString & "- " & Trim(TextBox_LTol2.Text)
                            Else
                                sAS_TolString_UT = "0"
                                sAS_TolString = sAS_TolString & "0"
                            End If
                    End Select

                Case 2
                    sAS_TolString_OT = "-" & Trim(TextBox_LTol1.Text)
                    If Val(Trim(Replace(TextBox_LTol1.Text, ",", "."))) > 0 Then
                        sAS_TolString = "- " & Trim(TextBox_LTol1.Text) & " / "
                    Else
                        sAS_TolString = Trim(TextBox_LTol1.Text) & " / "
                    End If

                    Select Case iLTol2_Mode
                        Case 1
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
                                sAS_TolString_UT = Trim(TextBox_LTol2.Text)
                                sAS_TolString = sAS_TolString & "+ " & Trim(TextBox_LTol2.Text)
                            Else
                                sAS_TolString_UT = "0"
                                sAS_TolString = sAS_TolString & "0"
                            End If

                        Case Else
                            If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
                                sAS_TolString_UT = "-" & Trim(TextBox_LTol2.Text)
                                sAS_TolString = sAS_TolString & "- " & Trim(TextBox_LTol2.Text)
                            Else
                                sAS_TolString_UT = "0"
                                sAS_TolString = sAS_TolString & "0"
                            End If
                    End Select

                ' The symmetric mode copies the first value into the second box and shows a single
                ' "± value", such as "± 0.2".
                Case Else
                    TextBox_LTol2.Text = TextBox_LTol1.Text
                    sAS_TolString_OT = Trim(TextBox_LTol1.Text)
                    sAS_TolString_UT = "-" & Trim(TextBox_LTol2.Text)
                    sAS_TolString = "± " & Trim(TextBox_LTol1.Text)
            End Select
        End If

    End Sub

    Private Sub Check_MLA()
        iAS_MLA_Error = 0

        ' The angle is stored even when the checkbox is off. Only the checked case with a value
        ' above 5 is rejected, so 5 itself passes.
        dAS_Gehrungsgrenzwinkel = Val(Replace(TextBox_MiterLimitAngle.Text, ",", "."))
        If CheckBox_MiterLimitAngle.Checked = True And dAS_Gehrungsgrenzwinkel > 5 Then
            iAS_MLA_Error = 1
            TextBox_MiterLimitAngle.Focus()
            TextBox_MiterLimitAngle.SelectAll()
            MsgBox(sLX_MSG(95, 2), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, sLX_MSG(95, 1))
        End If

    End Sub

    Private Sub Button_Import_AS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Import_AS.Click
        ' Moves focus off the entry fields before their values are read.
        Button_Focus.Focus()

        If bExpired = True Then Exit Sub

        ' Check_Tolerances writes sysalio.ini when it passes, so the settings are saved even if
        ' Check_MLA fails next.
        Check_Tolerances()
        If iAS_Tol_Error = 1 Then Exit Sub

        Check_MLA()
        If iAS_MLA_Error = 1 Then Exit Sub


        ' The import goes on whether the user answers Yes or No. Only Yes opens the save dialog
        ' first.
        If bProjectChanged_Save = True Then
            Dim rSaveChanges As MsgBoxResult
            rSaveChanges = MsgBox(sLX_MSG(120, 2) & vbNewLine & sLX_MSG(120, 3), MsgBoxStyle.Question + MsgBoxStyle.YesNo, sLX_MSG(120, 1))
            If rSaveChanges = vbYes Then
                Dim sFNameShortNoExt As String
                sFNameShortNoExt = IO.Path.GetFileNameWithoutExtension(sSYSALIO_FileNameShort)
                frm_sysalio_main.SYSALIO_SaveFileDialog(sFNameShortNoExt)
            End If
        End If


        Using ofd As OpenFileDialog = New OpenFileDialog()
            With ofd
                .Filter = sLX_Import(12)
                .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                .Title = sLX_Import(28)
                ' Cancelling the dialog imports nothing and leaves every stored value unchanged.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    sSYSALIO_ImportFileNameFull = .FileName
                    sSYSALIO_ImportFileNameShort = Path.GetFileName(sSYSALIO_ImportFileNameFull)

                    SYSALIO_Import_AS(sSYSALIO_ImportFileNameFull)

                End If
            End With
        End Using

    End Sub

    Private Sub Button_Import_AS_again_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Import_AS_again.Click
        Button_Focus.Focus()
        If bExpired = True Then Exit Sub

        Check_Tolerances()
        If iAS_Tol_Error = 1 Then Exit Sub

        Check_MLA()
        If iAS_MLA_Error = 1 Then Exit Sub

        ' Reuses the file from the last import that passed the row check. This button is enabled
        ' only after such an import.
        SYSALIO_Import_AS(sAS_LastImportedFileNameFull)
    End Sub

    Private Sub SYSALIO_Import_AS(ByVal sSYSALIO_FName As String)
        Dim X As Integer, Y As Integer

        bImp_Config_AutoExtend = CheckBox_Config_AutoExtend.Checked
        bImp_AutoExtend_Confirmation = CheckBox_AutoExtend_Confirmation.Checked


        iImport_Separator = 2
        ' The flag is true only for the duration of the DB_Load call.
        bASteel_Import = True
        DB_Load(sSYSALIO_FName, ";")
        bASteel_Import = False

        ' At least one row beyond the iASteel_PD_Count header rows is needed. Otherwise a warning
        ' is shown, and neither the last file name nor the repeat button is changed.
        If iDB_Field_ZeilenCount < iASteel_PD_Count + 1 Then
            MsgBox(sLX_MSG(125, 2), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, sLX_MSG(125, 1)) : Exit Sub
        End If

        sAS_LastImportedFileNameFull = sSYSALIO_FName
        Button_Import_AS_again.Enabled = True
        ToolTip1.SetToolTip(Button_Import_AS_again, sAS_LastImportedFileNameFull)

        ' Header rows map to the 1-based sASteel_Import_PD, taking column 0 only. Leading CR and
        ' LF are removed, and an empty result becomes "-".
        For X = 1 To iASteel_PD_Count
            sASteel_Import_PD(X) = "-"
            If sDB_Field(X - 1, 0) <> "" Then

                sASteel_Import_PD(X) = sDB_Field(X - 1, 0).TrimStart(ControlChars.Cr, ControlChars.Lf)

                If sASteel_Import_PD(X) = "" Then sASteel_Import_PD(X) = "-"

            End If

        Next
        sPDescr(0) = sASteel_Import_PD(1)
        sPDescr(1) = sASteel_Import_PD(2)
        sPDescr(2) = "-"
        sPDescr(3) = "-"
        Dim sExcelUser As String = System.Environment.UserName
        sPDescr(4) = sExcelUser
        sPDescr(5) = "-"

        ' Part rows are copied into rows 1 and up of sASteel_ImportPartsList, offset by the header
        ' count, with 10 columns numbered 0 to 9.
        ReDim sASteel_ImportPartsList(iDB_Field_ZeilenCount + 1 - iASteel_PD_Count, 9)

        iDB_Field_ZeilenCount = iDB_Field_ZeilenCount + 1
        For X = iASteel_PD_Count + 1 To iDB_Field_ZeilenCount

            For Y = 0 To 9

                If sDB_Field(X - 1, Y) <> "" Then
                    sASteel_ImportPartsList(X - iASteel_PD_Count, Y) = sDB_Field(X - 1, Y).TrimStart(ControlChars.Cr, ControlChars.Lf)
                End If
            Next
        Next

        ' For example, with 3 header rows and 10 rows loaded, the count becomes 11 and row 8 is
        ' the last copied. If its first column is empty, the count drops back to 10 and 7 parts go
        ' to the converter. Otherwise 8 parts go.
        If sASteel_ImportPartsList(iDB_Field_ZeilenCount - iASteel_PD_Count, 0) = "" Then iDB_Field_ZeilenCount = iDB_Field_ZeilenCount - 1

        SYSALIO_Converter_AS(iDB_Field_ZeilenCount - iASteel_PD_Count)

        bImport_ShowSaveDialog = CheckBox_Import_ShowSaveDialog.Checked
        ' Saves the import options, including the checkbox states read above, before the grid is
        ' reset and the form closes.
        SYSALIO_ASImportConfig_Save(sASImp_Config_FileNameFull)

        DGV_Reset()
        Me.Close()

    End Sub

End Class

' Reads the tolerance choice from the form's radio buttons, class combo and two limit boxes,
' checks it, stores it in sPE_Tol_Default and writes it to sysalio.ini. From the same controls it
' builds the upper, lower and display tolerance strings for one imported length. Both routines
' read iLTol1_Mode and iLTol2_Mode: 1 keeps a limit as typed, 2 prefixes a minus, any other first
' mode means a symmetric ± value. The import-configuration buttons share sImp_Config_FileNameFull:
' opening a file validates it, copies it into sImp_Config_Field and applies it, and the save
' dialog proposes a name based on that path before calling SYSALIO_ImportConfig_Save.
Partial Public Class Form_SYSALIO_Import
	Inherits System.Windows.Forms.Form

	Private Sub Check_Tolerances()

		' Error code 0 means the input passed; only code 1 is ever set, when two same-signed
		' limits are in the wrong order.
		iImport_Tol_Error = 0
		' Slot 1 holds the tolerance kind (1, 2, or 3 for the third radio button), and slot 2
		' holds the class index whatever the kind.
		If RadioButtonTol1.Checked = True Then sPE_Tol_Default(1) = 1
		If RadioButtonTol2.Checked = True Then sPE_Tol_Default(1) = 2
		sPE_Tol_Default(2) = ComboBox_TolClass.SelectedIndex

		If RadioButtonTol3.Checked = True Then

			sPE_Tol_Default(1) = 3

			' Both limits positive: the first must be strictly greater, so +0.2 / +0.5 and +0.5 /
			' +0.5 are rejected. The comma is replaced because Val only reads a dot as the decimal
			' separator.
			If (RadioButtonTol1_Plus.Checked And RadioButtonTol2_Plus.Checked) = True Then
				If Val(Replace(TextBox_LTol1.Text, ",", ".")) <= Val(Replace(TextBox_LTol2.Text, ",", ".")) Then
					iImport_Tol_Error = 1
					GoTo Fehler
				End If

			End If

			' Both limits negative: the typed numbers compare the other way, so -1 / -2 passes
			' while -2 / -1 and -1 / -1 are rejected.
			If (RadioButtonTol1_Minus.Checked And RadioButtonTol2_Minus.Checked) = True Then
				If Val(Replace(TextBox_LTol1.Text, ",", ".")) >= Val(Replace(TextBox_LTol2.Text, ",", ".")) Then
					iImport_Tol_Error = 1
					GoTo Fehler
				End If

			End If

			' The second limit takes the sign from iLTol2_Mode, and a value not above zero is
			' stored as plain "0", so "-0" never appears.
			Select Case iLTol1_Mode
				Case 1
					sPE_Tol_Default(3) = Trim(TextBox_LTol1.Text)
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

				' Symmetric case: box two is overwritten with box one, giving for example "0.3"
				' and "-0.3".
				Case Else
					TextBox_LTol2.Text = TextBox_LTol1.Text
					sPE_Tol_Default(3) = Trim(TextBox_LTol1.Text)
					sPE_Tol_Default(4) = "-" & Trim(TextBox_LTol2.Text)
			End Select

		End If

		' Stored limits always use dot decimals, so a typed "0,5" is written as "0.5". With kind 1
		' or 2, slots 3 and 4 keep their earlier values and are only normalised here.
		sPE_Tol_Default(3) = Replace(sPE_Tol_Default(3), ",", ".")
		sPE_Tol_Default(4) = Replace(sPE_Tol_Default(4), ",", ".")


		' The error path jumps past this, so a rejected entry is never written to the ini file.
		sFName = sAppDataFolder & "\PreCut\sysalio.ini"
		Ini_Save(sFName)
		Exit Sub

Fehler:

		' Focus and select the second limit so the user can correct it directly.
		Select Case iImport_Tol_Error
			Case 1
				TextBox_LTol2.Focus()
				TextBox_LTol2.SelectAll()
				MsgBox(sLX_MSG(89, 2), MsgBoxStyle.Critical, sLX_MSG(89, 1))
		End Select

	End Sub

	Private Sub Create_TolString_Import(ByVal sImported_Length As String)

		' With the first radio button checked, these defaults are the result: "0", "0" and "-".
		sImport_TolString_OT = "0"
		sImport_TolString_UT = "0"
		sImport_TolString = "-"

		If RadioButtonTol1.Checked = True Then
			GoTo Ende
		End If
		If RadioButtonTol2.Checked = True Then
			' Val reads up to the first character it cannot parse, so "1500,5" becomes 1500.
			Dim dLength As Decimal = Val(sImported_Length)

			' Combo index 0 to 3 becomes class 1 to 4, shown with the labels f, m, c and v.
			Dim iTolClass As Integer = ComboBox_TolClass.SelectedIndex + 1

			Dim group(5) As String
			group(1) = "(f)"
			group(2) = "(m)"
			group(3) = "(c)"
			group(4) = "(v)"

			' Each later test overrides the earlier ones. For example, 2500 passes "> 2000" but
			' not "> 4000", giving range 8. Lengths below 0.5 or above 8000 both land in range 0.
			Dim iLengthRange As Integer = 0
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

			dPE_TolC_Length_Tol = dLTol_LengthField(iTolClass, iLengthRange)
			' A table value of 0 means no tolerance for this class and range, so the label shows
			' "n/a".
			If dPE_TolC_Length_Tol = 0 Then
				sImport_TolString_OT = "0"
				sImport_TolString_UT = "0"
				sImport_TolString = "[± n/a  " & group(iTolClass) & "]"
			Else
				sImport_TolString_OT = CStr(dPE_TolC_Length_Tol)
				sImport_TolString_UT = "-" & CStr(dPE_TolC_Length_Tol)
				sImport_TolString = "[± " & CStr(dPE_TolC_Length_Tol) & "  " & group(iTolClass) & "]"
			End If
		End If

		If RadioButtonTol3.Checked = True Then

			' The sign rules match Check_Tolerances, but the display adds "+ " or "- " only to
			' values above zero. For example, mode 1 with "0,2" and mode 2 with "0,1" gives "+ 0,2
			' / - 0,1". The commas are kept here.
			Select Case iLTol1_Mode
				Case 1
					sImport_TolString_OT = Trim(TextBox_LTol1.Text)
					If Val(Trim(Replace(TextBox_LTol1.Text, ",", "."))) > 0 Then
						sImport_TolString = "+ " & Trim(TextBox_LTol1.Text) & " / "
					Else
						sImport_TolString = Trim(TextBox_LTol1.Text) & " / "
					End If
					Select Case iLTol2_Mode
						Case 1
							If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
								sImport_TolString_UT = Trim(TextBox_LTol2.Text)
								sImport_TolString += "+ " & Trim(TextBox_LTol2.Text)
							Else
								sImport_TolString_UT = "0"
								sImport_TolString += "0"
							End If
						Case Else
							If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
								sImport_TolString_UT = "-" & Trim(TextBox_LTol2.Text)
								sImport_TolString += "- " & Trim(TextBox_LTol2.Text)
							Else
								sImport_TolString_UT = "0"
								sImport_TolString += "0"
							End If
					End Select

				Case 2
					sImport_TolString_OT = "-" & Trim(TextBox_LTol1.Text)
					If Val(Trim(Replace(TextBox_LTol1.Text, ",", "."))) > 0 Then
						sImport_TolString = "- " & Trim(TextBox_LTol1.Text) & " / "
					Else
						sImport_TolString = Trim(TextBox_LTol1.Text) & " / "
					End If

					Select Case iLTol2_Mode
						Case 1
							If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
								sImport_TolString_UT = Trim(TextBox_LTol2.Text)
								sImport_TolString += "+ " & Trim(TextBox_LTol2.Text)
							Else
								sImport_TolString_UT = "0"
								sImport_TolString += "0"
							End If
						Case Else
							If Val(Replace(TextBox_LTol2.Text, ",", ".")) > 0 Then
								sImport_TolString_UT = "-" & Trim(TextBox_LTol2.Text)
								sImport_TolString += "- " & Trim(TextBox_LTol2.Text)
							Else
								sImport_TolString_UT = "0"
								sImport_TolString += "0"
							End If

					End Select

				Case Else
					' As in Check_Tolerances, box two is overwritten so both stay equal.
					TextBox_LTol2.Text = TextBox_LTol1.Text
					sImport_TolString_OT = Trim(TextBox_LTol1.Text)
					sImport_TolString_UT = "-" & Trim(TextBox_LTol2.Text)
					sImport_TolString = "± " & Trim(TextBox_LTol1.Text)
			End Select

		End If


Ende:

	End Sub


	Private Sub Button_Imp_New_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Imp_New.Click
		Button_Focus.Focus()
		' Once bExpired is set, the button does nothing.
		If bExpired Then Exit Sub

		iImp_Config_Anz = 0

		Init_NewConfig()

	End Sub

	Private Sub Button_Imp_Open_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Imp_Open.Click
		Button_Focus.Focus()
		If bExpired = True Then Exit Sub

		Using ofd As New OpenFileDialog()
			With ofd

				.Filter = sLX_Import(51)
				' The dialog starts in the user's Documents folder every time.
				.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
				.Title = sLX_General(1) & " - " & sLX_Import(50)

				If .ShowDialog = DialogResult.OK Then

					' The path is set before validation; if the load rejects the file, the full
					' path is reset to "-".
					sImp_Config_FileNameFull = .FileName
					sImp_Config_FileNameShort = System.IO.Path.GetFileName(sImp_Config_FileNameFull)

					SYSALIO_ImportConfig_Load(sImp_Config_FileNameFull)

				End If

			End With
		End Using

	End Sub

	Private Sub SYSALIO_ImportConfig_Load(ByVal sSYSALIO_FName As String)

		Label_IMP_FileName.Text = sLX_Import(55)
		' DB_Load fills sDB_Field and iDB_Field_ZeilenCount from the tab-separated file.
		DB_Load(sSYSALIO_FName, vbTab)

		' A file is accepted only if it has at least 20 rows, a "SYSALIO041-Import" header, and a
		' second header cell other than "Advance Steel - Import".
		If (iDB_Field_ZeilenCount >= 20) AndAlso Strings.Left(sDB_Field(0, 0), 17) = "SYSALIO041-Import" AndAlso Trim(sDB_Field(0, 1)) <> "Advance Steel - Import" Then

			' Only the first ten columns of each row are copied.
			For iRow As Integer = 0 To iDB_Field_ZeilenCount - 1
				For iCol As Integer = 0 To 9
					sImp_Config_Field(iRow, iCol) = sDB_Field(iRow, iCol)
				Next
			Next

			PictureBox_Warning.Visible = False
			Button_Imp_Save.Enabled = True
			Button_Imp_SaveAs.Enabled = True
			Panel_Config_AutoExtend.Enabled = True
			' The confirmation panel follows the current state of the auto-extend checkbox.
			Panel_AutoExtend_Confirmation.Enabled = CheckBox_Config_AutoExtend.Checked
			Button_SFP_Assignments.Enabled = True
			Label_Imp_Config_Anz.Enabled = True
			Button_Apply.Enabled = True
			Button_Import_Text.Enabled = True
			Button_Import_CSV.Enabled = True
			Button_Import_Clipboard.Enabled = True
			Init_Settings_importconfig()

			Exit Sub

		End If

		MsgBox(sLX_MSG(135, 2), MsgBoxStyle.Exclamation, sLX_MSG(135, 1))

		' "-" is shorter than 7 characters, so the save dialog then treats the configuration as
		' having no file.
		sImp_Config_FileNameFull = "-"

	End Sub


	Private Sub SYSALIO_ImportSaveFileDialog(Optional ByVal sDefault As String = "")

		If bExpired Then Exit Sub

		Dim c_file As Integer = 0
		Dim s_FileName As String = ""

		Using sfd As New SaveFileDialog()
			With sfd

				.Filter = sLX_Import(51)
				.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
				.Title = sLX_Import(59)

				' A path shorter than 7 characters, such as "" or "-", counts as no file, and
				' sDefault plus ".imp" is proposed.
				If Len(sImp_Config_FileNameFull) < 7 Then
					.FileName = sDefault & ".imp"
				Else
					If IO.File.Exists(sImp_Config_FileNameFull) = True Then
						' The last 4 characters (".imp") are dropped, then sLX_General(37) and a
						' counter 1, 2, 3 and so on are appended. The first name that does not
						' exist yet is used. Only the file name is proposed; the folder stays the
						' Documents folder.
						Do
							c_file += 1
							s_FileName = sImp_Config_FileNameFull.Substring(0, sImp_Config_FileNameFull.Length - 4) & sLX_General(37) & c_file.ToString & ".imp"
						Loop Until IO.File.Exists(s_FileName) = False
						.FileName = System.IO.Path.GetFileName(s_FileName)
					Else
						.FileName = System.IO.Path.GetFileName(sImp_Config_FileNameFull)
					End If
				End If

				If .ShowDialog = DialogResult.OK Then

					' The current path changes and the file is saved only when the user confirms
					' the dialog.
					sImp_Config_FileNameFull = .FileName
					sImp_Config_FileNameShort = System.IO.Path.GetFileName(sImp_Config_FileNameFull)

					SYSALIO_ImportConfig_Save(sImp_Config_FileNameFull)

				End If

			End With
		End Using

	End Sub

End Class

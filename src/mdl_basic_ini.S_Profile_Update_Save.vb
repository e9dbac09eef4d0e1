Partial Module mdl_basic_ini
	''' <summary>
	''' Converts a SYSALIO030 or SYSALIO042 table still held in sDB_Field. Template values from
	''' Tmp_Profile_Load are merged in, and the result is saved to sfp-01.rdb, so the next
	''' load takes the SYSALIO045 path.
	''' </summary>
	Public Sub S_Profile_Update()
		Dim iCnt_Tmp, iCnt_Mat As Integer
		Dim iCnt_Mat_Tmp As Integer

		' Holds only today's date, which is used solely to stamp merged type rows that carry no
		' change date.
		Dim theDate As Date = Now.ToLongDateString

		' The two old headers keep the profile count in different columns: column 1 for SYSALIO030
		' and column 2 for SYSALIO042.
		If Trim(sDB_Field(0, 0)) = "SYSALIO030-SProfile" Then

			MsgBox(sLX_MSG(190, 2) + vbCrLf + sLX_MSG(190, 3) + sLX_PartEdit(42), MsgBoxStyle.Information, sLX_MSG(190, 1))

			' Tmp_Profile_Load reloads sDB_Field from the template file, so the count read on the
			' next line comes from the template's header row.
			Tmp_Profile_Load(sUserDataFolder + "\s_profile.rdb")

			iSProfil_Anz = Val(sDB_Field(0, 1))
			iSProfil_UniqueIDCounter = iSProfil_Anz
			' Profile i is merged only with template profile i, so both tables must list profiles
			' in the same order.
			For iCnt_Tmp = 1 To iSProfil_Anz
				' Type rows are stored flat, TypAnz × MatAnz per profile, in the order type by
				' type and then material by material. Each row is compared with every flat row of
				' the template profile.
				For iCnt_Mat = 1 To iSProfil_TypAnz(iCnt_Tmp) * iSProfil_MatAnz(iCnt_Tmp)
					For iCnt_Mat_Tmp = 1 To iTmpProfil_TypAnz(iCnt_Tmp) * iTmpProfil_MatAnz(iCnt_Tmp)

						' The key is column 1, compared as it stands and with the template's dots
						' turned into commas, so a template "2.5" matches a table "2,5".
						If (Trim(sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 1)) = Trim(Replace(sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 1), ".", ","))) Or (Trim(sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 1)) = Trim(sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 1))) Then
							' Only the listed columns are taken from the template. Columns 0, 1,
							' 6, 11, 12, 14, 19 and 20 keep the table's own values.
							sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 2) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 2) 'Typ
							sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 3) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 3) 'Bearbeitungstyp
							sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 4) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 4) 'Gewicht
							sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 5) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 5) 'Stueckpreis
							sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 7) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 7) 'Lieferlaenge_ISP
							sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 8) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 8) 'ISP-Regeln aktiv
							sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 9) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 9) 'Ort-Tabelle
							sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 10) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 10) 'Ablageplatz
							sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 13) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 13) 'AQ-Typ ab V45 nulltes Bit im Bitcode

							sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 15) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 15)  'letzte Aenderung
							' "-" marks a row with no earlier change date, so it gets today's
							' date.
							If sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 15) = "-" Then sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 15) = theDate 'Wenn vorher kein Datum
							sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 16) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 16) 'SQOrg.length
							' The old six-character flag string becomes the 13-character form. A
							' value shorter than six characters makes Substring throw.
							sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 17) = LL_Converter_V45(sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 17)) 'SQBasisValue
							sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 18) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 18) 'SQSelect
						End If
					Next
				Next
			Next

			' The count is fixed at 40 no matter what was read, so a table read as 35 profiles is
			' saved with 40.
			iSProfil_Anz = 40
			iSProfil_UniqueIDCounter = 40

		ElseIf Trim(sDB_Field(0, 0)) = "SYSALIO042-SProfile" Then

			MsgBox(sLX_MSG(190, 2) + vbCrLf + sLX_MSG(190, 3) + sLX_PartEdit(42), MsgBoxStyle.Information, sLX_MSG(190, 1))

			Tmp_Profile_Load(sUserDataFolder + "\sfp-01.rdb")

			iSProfil_Anz = Val(sDB_Field(0, 2))
			iSProfil_UniqueIDCounter = iSProfil_Anz

			For iCnt_Tmp = 1 To iSProfil_Anz
				For iCnt_Mat = 1 To iSProfil_TypAnz(iCnt_Tmp) * iSProfil_MatAnz(iCnt_Tmp)
					For iCnt_Mat_Tmp = 1 To iTmpProfil_TypAnz(iCnt_Tmp) * iTmpProfil_MatAnz(iCnt_Tmp)
						If (Trim(sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 1)) = Trim(Replace(sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 1), ".", ","))) Or (Trim(sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 1)) = Trim(sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 1))) Then
							' The SYSALIO042 layout already holds every other column, so only the
							' flag string in column 17 is converted.
							sSProfil_Typ(iCnt_Tmp, iCnt_Mat, 17) = LL_Converter_V45(sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 17)) 'SQBasisValue
						End If
					Next

				Next
			Next

			iSProfil_Anz = 40
			iSProfil_UniqueIDCounter = 40
		Else
			' Any other header returns without saving, so no file is written.
			Exit Sub
		End If

		' Both branches save to sfp-01.rdb in the new layout. S_Profile_Save rebuilds sDB_Field,
		' so the old table is gone after this call.
		S_Profile_Save(sUserDataFolder + "\sfp-01.rdb")
	End Sub

	''' <summary>
	''' Writes all steel profiles in the SYSALIO045 layout that S_Profile_Load reads. Each profile
	''' takes 1 + 2 + 1 + MatAnz + 1 + TypAnz×MatAnz + 1 + 4 + TypAnz rows. For example, 2 materials
	''' and 3 types give 21 rows.
	''' </summary>
	Public Sub S_Profile_Save(sFName_SProfile As String)
		Dim iLine, iProfilCnt, iTypCnt, iMatCnt, iGeoCnt, iColCnt As Integer

		' DB_Save_Test at the end writes to the shared sFName set here.
		sFName = sFName_SProfile

		sDB_Field = Nothing
		' The new array gives room for 50000 rows across all profiles, header included.
		ReDim sDB_Field(49999, 99)

		' Header cells alternate label and value, and S_Profile_Load reads the values from columns
		' 2 and 4.
		sDB_Field(0, 0) = "SYSALIO045-SProfile"
		sDB_Field(0, 1) = "Count:"
		sDB_Field(0, 2) = CType(iSProfil_Anz, String)
		sDB_Field(0, 3) = "UID_Count:"

		' A zero counter falls back to the count, so 12 profiles with counter 0 save a UID count
		' of 12.
		If iSProfil_UniqueIDCounter = 0 Then
			iSProfil_UniqueIDCounter = iSProfil_Anz
		End If

		sDB_Field(0, 4) = CType(iSProfil_UniqueIDCounter, String)
		sDB_Field(0, 5) = "Version:"
		sDB_Field(0, 6) = CType(iDB_FileVersion, String)

		iLine = 0
		For iProfilCnt = 1 To iSProfil_Anz
			iLine = iLine + 1
			' S_Profile_Load finds a profile by its row position and reads only the odd value
			' columns from 3 to 15, not the ID in column 1.
			sDB_Field(iLine, 0) = "ID:"
			sDB_Field(iLine, 1) = CType(iProfilCnt, String)
			sDB_Field(iLine, 2) = "UID:"
			sDB_Field(iLine, 3) = iSProfil_UniqueID(iProfilCnt)
			sDB_Field(iLine, 4) = "MC-Set:"
			sDB_Field(iLine, 5) = CType(iSProfil_MiterCutSet(iProfilCnt), String)
			sDB_Field(iLine, 6) = "Icon:"
			sDB_Field(iLine, 7) = sSProfil_IconFile(iProfilCnt)
			sDB_Field(iLine, 8) = "GFX:"
			sDB_Field(iLine, 9) = sSProfil_GFX(iProfilCnt)
			sDB_Field(iLine, 10) = "S-AqTyp:"
			sDB_Field(iLine, 11) = CType(iSProfil_Standard_AqTyp(iProfilCnt), String)
			sDB_Field(iLine, 12) = "S-Dec:"
			sDB_Field(iLine, 13) = CType(iSProfil_Standard_Dec(iProfilCnt), String)
			sDB_Field(iLine, 14) = "S-Start:"
			sDB_Field(iLine, 15) = CType(iSProfil_Standard_Start(iProfilCnt), String)

			iLine = iLine + 1
			' The Bez and BezK rows are written together, both tagged "A", with one column per
			' language.
			sDB_Field(iLine, 0) = "A"
			sDB_Field(iLine + 1, 0) = "A"

			For iTypCnt = 1 To iLanguageCount
				sDB_Field(iLine, iTypCnt) = sSProfil_Bez(iProfilCnt, iTypCnt)
				sDB_Field(iLine + 1, iTypCnt) = sSProfil_BezK(iProfilCnt, iTypCnt)
			Next
			sDB_Field(iLine + 1, 29) = iSProfil_BezK_No(iProfilCnt)
			' Steps past the BezK row, which was filled through iLine + 1.
			iLine = iLine + 1

			'Kind = 1 --> Material-Parameter
			iLine = iLine + 1
			sDB_Field(iLine, 0) = "MAT"
			sDB_Field(iLine, 1) = CType(iSProfil_MatAnz(iProfilCnt), String)
			For iMatCnt = 1 To iSProfil_MatAnz(iProfilCnt)
				iLine = iLine + 1
				For iTypCnt = 1 To 8
					' Column 0 labels each material row "M1", "M2" and so on.
					sDB_Field(iLine, 0) = "M" + CType(iMatCnt, String)
					sDB_Field(iLine, iTypCnt) = sSProfil_Mat(iProfilCnt, iMatCnt, iTypCnt)
				Next
			Next
			'Kind = 2 Typ-Parameter
			iLine = iLine + 1
			sDB_Field(iLine, 0) = "TYP"
			sDB_Field(iLine, 1) = CType(iSProfil_TypAnz(iProfilCnt), String)
			' iTypCnt becomes the running flat index. The outer loop covers types and the inner
			' loop covers materials, the same order S_Profile_Load reads them back.
			iTypCnt = 0
			For iMatCnt = 1 To iSProfil_TypAnz(iProfilCnt)
				For iGeoCnt = 1 To iSProfil_MatAnz(iProfilCnt)
					iLine = iLine + 1
					iTypCnt = iTypCnt + 1
					For iColCnt = 0 To 20
						sDB_Field(iLine, iColCnt) = sSProfil_Typ(iProfilCnt, iTypCnt, iColCnt)
					Next
				Next
			Next
			'Kind = 3 Geo
			iLine = iLine + 1
			sDB_Field(iLine, 0) = "GEO"
			sDB_Field(iLine, 1) = CType(iSProfil_GeoAnz(iProfilCnt), String)
			' Columns 2-4 of the GEO row hold the three AutoCalc values.
			For iGeoCnt = 0 To 2
				sDB_Field(iLine, 2 + iGeoCnt) = CType(iSProfil_AutoCalc(iProfilCnt, iGeoCnt), String)
			Next
			' Column 0 of the four unit rows is set to fixed values before writing, and this also
			' changes the array held in memory.
			sSProfil_GeoTypUnit(iProfilCnt, 0, 0) = "0"
			sSProfil_GeoTypUnit(iProfilCnt, 1, 0) = "Bez"
			sSProfil_GeoTypUnit(iProfilCnt, 2, 0) = "0"
			sSProfil_GeoTypUnit(iProfilCnt, 3, 0) = "-"
			'Kind = 4 Geo Einheiten
			iLine = iLine + 1
			For iGeoCnt = 0 To 30
				sDB_Field(iLine, iGeoCnt) = sSProfil_GeoTypUnit(iProfilCnt, 0, iGeoCnt)
			Next
			iLine = iLine + 1
			For iGeoCnt = 0 To 30
				sDB_Field(iLine, iGeoCnt) = sSProfil_GeoTypUnit(iProfilCnt, 1, iGeoCnt)
			Next
			iLine = iLine + 1
			For iGeoCnt = 0 To 30
				sDB_Field(iLine, iGeoCnt) = sSProfil_GeoTypUnit(iProfilCnt, 2, iGeoCnt)
			Next
			iLine = iLine + 1
			For iGeoCnt = 0 To 30
				sDB_Field(iLine, iGeoCnt) = sSProfil_GeoTypUnit(iProfilCnt, 3, iGeoCnt)
			Next

			'Kind = 5 Geo Werte
			For iTypCnt = 1 To iSProfil_TypAnz(iProfilCnt)
				iLine = iLine + 1
				For iGeoCnt = 0 To 30
					sDB_Field(iLine, iGeoCnt) = sSProfil_GeoData(iProfilCnt, iTypCnt, iGeoCnt)
				Next
			Next
		Next

		' iLine is now the index of the last row filled, and column 30 is the widest any row uses.
		DB_Save_Test(sFName, vbTab, iLine, 30)
	End Sub
End Module

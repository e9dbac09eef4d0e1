' Reads and writes the stainless (VA) and aluminium (Alu) profile tables as tab-separated grids
' through the shared array sDB_Field, which DB_Load fills and DB_Save_Test writes out. Each load
' method checks the header tag, then walks a fixed sequence of row blocks per profile: header,
' names, materials, types, geometry flags, units and geometry values. It copies the cells into
' module-level arrays. VA_Profile_Save writes the same blocks in the same order, so a save
' followed by a load should rebuild the arrays. When the tag does not match, a load hands control
' to an update routine. For stainless files, that routine rewrites SYSALIO030 and SYSALIO042
' tables through VA_Profile_Save.
Partial Module mdl_basic_ini
	''' <summary>
	''' VA_Profile_Save writes this value into header column 6, but neither load method reads it
	''' back.
	''' </summary>
	Public iDB_FileVersion As Integer

	Public Sub VA_Profile_Load(sFName_VAProfile As String)
		' iLine is the row cursor. It is advanced before each row is read, so it always holds the
		' index of the row just consumed.
		Dim iLine, iProfilCnt, iTypCnt, iMatCnt, iGeoCnt, iColCnt As Integer

		'what's stored in the profile base ?
		DB_Load(sFName_VAProfile, vbTab)

		' The cursor starts on header row 0, so the first profile header row read is row 1.
		iLine = 0
		iProfilCnt = 0
		iTypCnt = 0
		iMatCnt = 0
		iGeoCnt = 0
		iColCnt = 0

		' Callers can test this flag to see whether the file was parsed directly or passed to
		' VA_Profile_Update.
		bVAProfil_CorrectVersion = False
		' Header row: column 0 holds the format tag, column 2 the profile count and column 4 the
		' UID counter. Only the SYSALIO045 tag is parsed here; any other tag goes to
		' VA_Profile_Update.
		If Trim(sDB_Field(0, 0)) = "SYSALIO045-VAProfile" Then
			bVAProfil_CorrectVersion = True
			' Val returns 0 for empty or non-numeric text, so a damaged count cell reads no
			' profiles at all.
			iVAProfil_Anz = Val(sDB_Field(0, 2))
			iVAProfil_UniqueIDCounter = Val(sDB_Field(0, 4))

			' Each pass must consume exactly the rows VA_Profile_Save wrote for one profile. A
			' wrong count in any block shifts every later profile onto the wrong rows.
			For iProfilCnt = 1 To iVAProfil_Anz
				iLine = iLine + 1
				' Values sit in the odd columns; the even columns hold the labels written by the
				' save, such as "UID:" and "MC-Set:".
				iVAProfil_UniqueID(iProfilCnt) = Val(sDB_Field(iLine, 3))
				iVAProfil_MiterCutSet(iProfilCnt) = Val(sDB_Field(iLine, 5))
				sVAProfil_IconFile(iProfilCnt) = sDB_Field(iLine, 7)
				sVAProfil_GFX(iProfilCnt) = sDB_Field(iLine, 9)
				iVAProfil_Standard_AqTyp(iProfilCnt) = Val(sDB_Field(iLine, 11))
				iVAProfil_Standard_Dec(iProfilCnt) = Val(sDB_Field(iLine, 13))
				iVAProfil_Standard_Start(iProfilCnt) = Val(sDB_Field(iLine, 15))
				' Both name rows are read in one pass: the long names on iLine and the short names
				' on iLine + 1, one column per language.
				iLine = iLine + 1

				' Index 0 gets the placeholder "A", matching the "A" that the save writes into
				' column 0 of both name rows.
				sVAProfil_Bez(iProfilCnt, 0) = "A"
				sVAProfil_BezK(iProfilCnt, 0) = "A"
				For iTypCnt = 1 To iLanguageCount
					sVAProfil_Bez(iProfilCnt, iTypCnt) = sDB_Field(iLine, iTypCnt)
					sVAProfil_BezK(iProfilCnt, iTypCnt) = sDB_Field(iLine + 1, iTypCnt)
				Next
				' Column 29 of the short-name row holds BezK_No, and a "-" there is read as 1.
				If sDB_Field(iLine + 1, 29) = "-" Then
					iVAProfil_BezK_No(iProfilCnt) = 1
				Else
					iVAProfil_BezK_No(iProfilCnt) = Val(sDB_Field(iLine + 1, 29))
				End If
				' This step and the next move the cursor past the short-name row and onto the MAT
				' count row.
				iLine = iLine + 1

				'Kind = 1 --> Material-Parameter
				iLine = iLine + 1
				' The count is converted from the cell implicitly rather than through Val, so the
				' cell must hold a plain number.
				iVAProfil_MatAnz(iProfilCnt) = sDB_Field(iLine, 1)
				For iMatCnt = 1 To iVAProfil_MatAnz(iProfilCnt)
					iLine = iLine + 1
					' Only columns 1 to 8 are kept, because column 0 holds the "M<n>" label
					' written by the save.
					For iTypCnt = 1 To 8
						sVAProfil_Mat(iProfilCnt, iMatCnt, iTypCnt) = sDB_Field(iLine, iTypCnt)
					Next
				Next

				'Kind = 2 Typ-Parameter
				iLine = iLine + 1
				iVAProfil_TypAnz(iProfilCnt) = Val(sDB_Field(iLine, 1))
				' Type rows are stored flat, one per type and material pair. iMatCnt is reused as
				' the type counter and iGeoCnt as the material counter. For example, 3 types and 2
				' materials fill iTypCnt 1 to 6 in type-major order.
				iTypCnt = 0
				For iMatCnt = 1 To iVAProfil_TypAnz(iProfilCnt)
					For iGeoCnt = 1 To iVAProfil_MatAnz(iProfilCnt)
						iLine = iLine + 1
						iTypCnt = iTypCnt + 1
						For iColCnt = 0 To 20
							sVAProfil_Typ(iProfilCnt, iTypCnt, iColCnt) = sDB_Field(iLine, iColCnt)
						Next
					Next
				Next

				'Kind = 3 Geo
				iLine = iLine + 1
				iVAProfil_GeoAnz(iProfilCnt) = Val(sDB_Field(iLine, 1))
				' Columns 2 to 4 of the GEO row hold three AutoCalc values. A "-" cell is
				' rewritten to "0" in sDB_Field itself before it is read.
				For iTypCnt = 0 To 2
					If sDB_Field(iLine, 2 + iTypCnt) = "-" Then
						sDB_Field(iLine, 2 + iTypCnt) = "0"
					End If
					iVAProfil_AutoCalc(iProfilCnt, iTypCnt) = Val(sDB_Field(iLine, 2 + iTypCnt))
				Next
				'Kind = 4 Geo Einheiten
				iLine = iLine + 1
				' The four unit rows go into slots 0 to 3 with 31 columns each. The save later
				' overwrites column 0 of every slot with fixed values.
				For iTypCnt = 0 To 30
					sVAProfil_GeoTypUnit(iProfilCnt, 0, iTypCnt) = sDB_Field(iLine, iTypCnt)
				Next
				iLine = iLine + 1
				For iTypCnt = 0 To 30
					sVAProfil_GeoTypUnit(iProfilCnt, 1, iTypCnt) = sDB_Field(iLine, iTypCnt)
				Next
				iLine = iLine + 1
				For iTypCnt = 0 To 30
					sVAProfil_GeoTypUnit(iProfilCnt, 2, iTypCnt) = sDB_Field(iLine, iTypCnt)
				Next
				iLine = iLine + 1
				For iTypCnt = 0 To 30
					sVAProfil_GeoTypUnit(iProfilCnt, 3, iTypCnt) = sDB_Field(iLine, iTypCnt)
				Next

				'Kind = 5 Geo Werte
				For iGeoCnt = 1 To iVAProfil_TypAnz(iProfilCnt)
					iLine = iLine + 1
					sVAProfil_GeoData(iProfilCnt, iGeoCnt, 0) = sDB_Field(iLine, 0)
					' A leading line feed (character code 10) is stripped from column 0, so "\nX"
					' becomes "X". The Len test keeps Substring from running on an empty cell.
					If Len(sVAProfil_GeoData(iProfilCnt, iGeoCnt, 0)) > 0 AndAlso Asc(sVAProfil_GeoData(iProfilCnt, iGeoCnt, 0).Substring(0, 1)) = 10 Then sVAProfil_GeoData(iProfilCnt, iGeoCnt, 0) = sVAProfil_GeoData(iProfilCnt, iGeoCnt, 0).Substring(1, sVAProfil_GeoData(iProfilCnt, iGeoCnt, 0).Length - 1)
					For iTypCnt = 1 To 30
						sVAProfil_GeoData(iProfilCnt, iGeoCnt, iTypCnt) = sDB_Field(iLine, iTypCnt)
					Next
				Next

			Next

		Else
			' Older or unknown tags are handed to the upgrade routine, which rewrites an old file in
			' the current format.
			VA_Profile_Update()
		End If
	End Sub



	''' <summary>
	''' Converts a SYSALIO030 or SYSALIO042 table still held in sDB_Field. Template values from
	''' Tmp_Profile_Load are merged in, and the result is saved to sfp-07.rdb, so the next
	''' load takes the SYSALIO045 path.
	''' </summary>
	Public Sub VA_Profile_Update()
		' iCnt_Mat walks the current flat type rows and iCnt_Mat_Tmp walks the template rows of
		' the same profile index.
		Dim iCnt_Tmp, iCnt_Mat As Integer
		Dim iCnt_Mat_Tmp As Integer

		' The long date string is converted implicitly back to a Date, which is later written into
		' a type row whose column 15 is "-".
		Dim theDate As Date = Now.ToLongDateString

		If Trim(sDB_Field(0, 0)) = "SYSALIO030-VAProfile" Then

			' The notice shown to the user is built from localized message strings before the
			' conversion starts.
			MsgBox(sLX_MSG(190, 2) + vbCrLf + sLX_MSG(190, 3) + sLX_PartEdit(43), MsgBoxStyle.Information, sLX_MSG(190, 1))

			' This fills the sTmpProfil_* arrays that the merge below reads values from.
			Tmp_Profile_Load(sUserDataFolder + "\va_profile.rdb")

			' The SYSALIO030 format keeps the count in column 1, while SYSALIO042 and the current format
			' use column 2.
			iVAProfil_Anz = Val(sDB_Field(0, 1))
			iVAProfil_UniqueIDCounter = iVAProfil_Anz
			For iCnt_Tmp = 1 To iVAProfil_Anz
				' Every current type row is compared with every template row of the same profile.
				' The loop does not stop at the first hit, so when several template rows match,
				' the last one's values are kept.
				For iCnt_Mat = 1 To iVAProfil_TypAnz(iCnt_Tmp) * iVAProfil_MatAnz(iCnt_Tmp)
					For iCnt_Mat_Tmp = 1 To iTmpProfil_TypAnz(iCnt_Tmp) * iTmpProfil_MatAnz(iCnt_Tmp)

						' A row matches when column 1 is equal either as written or after the
						' template's "." is replaced by ",". For example, template "1.5" matches
						' current "1,5".
						If (Trim(sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 1)) = Trim(Replace(sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 1), ".", ","))) Or (Trim(sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 1)) = Trim(sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 1))) Then
							sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 2) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 2) 'Typ
							sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 3) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 3) 'Bearbeitungstyp
							sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 4) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 4) 'Gewicht
							sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 5) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 5) 'Stueckpreis
							sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 7) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 7) 'Lieferlaenge_ISP
							sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 8) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 8) 'ISP-Regeln aktiv
							sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 9) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 9) 'Ort-Tabelle
							sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 10) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 10) 'Ablageplatz
							' Columns 6, 11, 12 and 14 are not copied and keep their current
							' values.
							sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 13) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 13) 'AQ-Typ ab V45 nulltes Bit im Bitcode

							sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 15) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 15)  'letzte Aenderung
							' A "-" in column 15 means the row had no date, so the date taken at
							' the start of this method is written in.
							If sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 15) = "-" Then sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 15) = theDate 'Wenn vorher kein Datum
							sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 16) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 16) 'SQOrg.length
							' Column 17 goes through LL_Converter_V45 instead of being copied as
							' it stands.
							sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 17) = LL_Converter_V45(sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 17)) 'SQBasisValue
							sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 18) = sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 18) 'SQSelect
						End If
					Next
				Next
			Next

			' After the merge, both the count and the UID counter are set to 31, whatever the
			' header held.
			iVAProfil_Anz = 31
			iVAProfil_UniqueIDCounter = 31

		ElseIf Trim(sDB_Field(0, 0)) = "SYSALIO042-VAProfile" Then

			MsgBox(sLX_MSG(190, 2) + vbCrLf + sLX_MSG(190, 3) + sLX_PartEdit(43), MsgBoxStyle.Information, sLX_MSG(190, 1))

			Tmp_Profile_Load(sUserDataFolder + "\sfp-07.rdb")

			iVAProfil_Anz = Val(sDB_Field(0, 2))
			iVAProfil_UniqueIDCounter = iVAProfil_Anz

			For iCnt_Tmp = 1 To iVAProfil_Anz
				For iCnt_Mat = 1 To iVAProfil_TypAnz(iCnt_Tmp) * iVAProfil_MatAnz(iCnt_Tmp)
					For iCnt_Mat_Tmp = 1 To iTmpProfil_TypAnz(iCnt_Tmp) * iTmpProfil_MatAnz(iCnt_Tmp)
						' Only column 17 is reconverted for SYSALIO042 files; all other columns are
						' kept.
						If (Trim(sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 1)) = Trim(Replace(sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 1), ".", ","))) Or (Trim(sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 1)) = Trim(sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 1))) Then
							sVAProfil_Typ(iCnt_Tmp, iCnt_Mat, 17) = LL_Converter_V45(sTmpProfil_Typ(iCnt_Tmp, iCnt_Mat_Tmp, 17)) 'SQBasisValue
						End If
					Next

				Next
			Next

			iVAProfil_Anz = 31
			iVAProfil_UniqueIDCounter = 31
		Else
			' Tags other than the two handled above leave the arrays and the file untouched.
			Exit Sub
		End If


		' Only the two old tags reach this save, which rewrites the current arrays under the
		' SYSALIO045 tag. A file with any other tag is left as it is.
		VA_Profile_Save(sUserDataFolder + "\sfp-07.rdb")
	End Sub

	''' <summary>
	''' Writes all stainless profiles in the SYSALIO045 layout that VA_Profile_Load reads. Each profile
	''' takes 1 + 2 + 1 + MatAnz + 1 + TypAnz×MatAnz + 1 + 4 + TypAnz rows. For example, 2 materials
	''' and 3 types give 21 rows.
	''' </summary>
	Public Sub VA_Profile_Save(sFName_VAProfile As String)
		Dim iLine, iProfilCnt, iTypCnt, iMatCnt, iGeoCnt, iColCnt As Integer

		' The target path is stored in the module-level sFName, which is then passed to
		' DB_Save_Test.
		sFName = sFName_VAProfile


		' Clearing and reallocating the grid to 50000 rows by 100 columns drops everything DB_Load
		' left behind, so stale cells are never written out.
		sDB_Field = Nothing
		ReDim sDB_Field(49999, 99)

		sDB_Field(0, 0) = "SYSALIO045-VAProfile"
		sDB_Field(0, 1) = "Count:"
		sDB_Field(0, 2) = CType(iVAProfil_Anz, String)
		sDB_Field(0, 3) = "UID_Count:"

		' A zero UID counter is replaced by the profile count, so the header never stores 0 while
		' profiles exist.
		If iVAProfil_UniqueIDCounter = 0 Then
			iVAProfil_UniqueIDCounter = iVAProfil_Anz
		End If

		sDB_Field(0, 4) = CType(iVAProfil_UniqueIDCounter, String)
		sDB_Field(0, 5) = "Version:"
		sDB_Field(0, 6) = CType(iDB_FileVersion, String)

		iLine = 0
		For iProfilCnt = 1 To iVAProfil_Anz
			iLine = iLine + 1
			sDB_Field(iLine, 0) = "ID:"
			sDB_Field(iLine, 1) = CType(iProfilCnt, String)
			sDB_Field(iLine, 2) = "UID:"
			' The UID is stored as a number and converted implicitly to text here, while the other
			' numeric cells use CType.
			sDB_Field(iLine, 3) = iVAProfil_UniqueID(iProfilCnt)
			sDB_Field(iLine, 4) = "MC-Set:"
			sDB_Field(iLine, 5) = CType(iVAProfil_MiterCutSet(iProfilCnt), String)
			sDB_Field(iLine, 6) = "Icon:"
			sDB_Field(iLine, 7) = sVAProfil_IconFile(iProfilCnt)
			sDB_Field(iLine, 8) = "GFX:"
			sDB_Field(iLine, 9) = sVAProfil_GFX(iProfilCnt)
			sDB_Field(iLine, 10) = "S-AqTyp:"
			sDB_Field(iLine, 11) = CType(iVAProfil_Standard_AqTyp(iProfilCnt), String)
			sDB_Field(iLine, 12) = "S-Dec:"
			sDB_Field(iLine, 13) = CType(iVAProfil_Standard_Dec(iProfilCnt), String)
			sDB_Field(iLine, 14) = "S-Start:"
			sDB_Field(iLine, 15) = CType(iVAProfil_Standard_Start(iProfilCnt), String)

			iLine = iLine + 1
			sDB_Field(iLine, 0) = "A"
			' Column 0 of the short-name row is written early, together with the long-name row,
			' before the cursor moves onto it.
			sDB_Field(iLine + 1, 0) = "A"

			For iTypCnt = 1 To iLanguageCount
				sDB_Field(iLine, iTypCnt) = sVAProfil_Bez(iProfilCnt, iTypCnt)
				sDB_Field(iLine + 1, iTypCnt) = sVAProfil_BezK(iProfilCnt, iTypCnt)
			Next
			' VA_Profile_Load reads this cell back as BezK_No. On load, a "-" in this cell becomes
			' 1.
			sDB_Field(iLine + 1, 29) = iVAProfil_BezK_No(iProfilCnt)
			iLine = iLine + 1

			'Kind = 1 --> Material-Parameter
			iLine = iLine + 1
			sDB_Field(iLine, 0) = "MAT"
			sDB_Field(iLine, 1) = CType(iVAProfil_MatAnz(iProfilCnt), String)
			For iMatCnt = 1 To iVAProfil_MatAnz(iProfilCnt)
				iLine = iLine + 1
				For iTypCnt = 1 To 8
					sDB_Field(iLine, 0) = "M" + CType(iMatCnt, String)
					sDB_Field(iLine, iTypCnt) = sVAProfil_Mat(iProfilCnt, iMatCnt, iTypCnt)
				Next
			Next
			'Kind = 2 Typ-Parameter
			iLine = iLine + 1
			sDB_Field(iLine, 0) = "TYP"
			sDB_Field(iLine, 1) = CType(iVAProfil_TypAnz(iProfilCnt), String)
			iTypCnt = 0
			' The flat type rows are written in the same type-major order that VA_Profile_Load
			' reads, which keeps iTypCnt aligned on both sides.
			For iMatCnt = 1 To iVAProfil_TypAnz(iProfilCnt)
				For iGeoCnt = 1 To iVAProfil_MatAnz(iProfilCnt)
					iLine = iLine + 1
					iTypCnt = iTypCnt + 1
					For iColCnt = 0 To 20
						sDB_Field(iLine, iColCnt) = sVAProfil_Typ(iProfilCnt, iTypCnt, iColCnt)
					Next
				Next
			Next
			'Kind = 3 Geo
			iLine = iLine + 1
			sDB_Field(iLine, 0) = "GEO"
			sDB_Field(iLine, 1) = CType(iVAProfil_GeoAnz(iProfilCnt), String)
			For iGeoCnt = 0 To 2
				sDB_Field(iLine, 2 + iGeoCnt) = CType(iVAProfil_AutoCalc(iProfilCnt, iGeoCnt), String)
			Next
			' These fixed values are written into column 0 of the in-memory unit arrays as well,
			' so they replace whatever the load read.
			sVAProfil_GeoTypUnit(iProfilCnt, 0, 0) = "0"
			sVAProfil_GeoTypUnit(iProfilCnt, 1, 0) = "Bez"
			sVAProfil_GeoTypUnit(iProfilCnt, 2, 0) = "0"
			sVAProfil_GeoTypUnit(iProfilCnt, 3, 0) = "-"
			'Kind = 4 Geo Einheiten
			iLine = iLine + 1
			For iGeoCnt = 0 To 30
				sDB_Field(iLine, iGeoCnt) = sVAProfil_GeoTypUnit(iProfilCnt, 0, iGeoCnt)
			Next
			iLine = iLine + 1
			For iGeoCnt = 0 To 30
				sDB_Field(iLine, iGeoCnt) = sVAProfil_GeoTypUnit(iProfilCnt, 1, iGeoCnt)
			Next
			iLine = iLine + 1
			For iGeoCnt = 0 To 30
				sDB_Field(iLine, iGeoCnt) = sVAProfil_GeoTypUnit(iProfilCnt, 2, iGeoCnt)
			Next
			iLine = iLine + 1
			For iGeoCnt = 0 To 30
				sDB_Field(iLine, iGeoCnt) = sVAProfil_GeoTypUnit(iProfilCnt, 3, iGeoCnt)
			Next

			'Kind = 5 Geo Werte
			For iTypCnt = 1 To iVAProfil_TypAnz(iProfilCnt)
				iLine = iLine + 1
				For iGeoCnt = 0 To 30
					sDB_Field(iLine, iGeoCnt) = sVAProfil_GeoData(iProfilCnt, iTypCnt, iGeoCnt)
				Next
			Next
		Next

		' iLine is the index of the last row written. With zero profiles it stays 0, so only the
		' header row is saved.
		DB_Save_Test(sFName, vbTab, iLine, 30)
	End Sub

	''' <summary>
	''' This reads the same block layout as VA_Profile_Load, but fills the Alu arrays and checks the
	''' SYSALIO045-AluProfile tag.
	''' </summary>
	Public Sub Alu_Profile_Load(sFName_AluProfile As String)
		Dim iLine, iProfilCnt, iTypCnt, iMatCnt, iGeoCnt, iColCnt As Integer

		'what's stored in the profile base ?
		DB_Load(sFName_AluProfile, vbTab)

		iLine = 0
		iProfilCnt = 0
		iTypCnt = 0
		iMatCnt = 0
		iGeoCnt = 0
		iColCnt = 0

		' The flag stays False whenever the tag does not match, and Alu_Profile_Update is then
		' called instead.
		bAluProfil_CorrectVersion = False
		' Any tag other than SYSALIO045-AluProfile is handed to Alu_Profile_Update.
		If Trim(sDB_Field(0, 0)) = "SYSALIO045-AluProfile" Then
			bAluProfil_CorrectVersion = True
			iAluProfil_Anz = Val(sDB_Field(0, 2))
			iAluProfil_UniqueIDCounter = Val(sDB_Field(0, 4))

			' As in the stainless load, any miscounted block throws every later profile onto the
			' wrong rows.
			For iProfilCnt = 1 To iAluProfil_Anz
				iLine = iLine + 1
				iAluProfil_UniqueID(iProfilCnt) = Val(sDB_Field(iLine, 3))
				iAluProfil_MiterCutSet(iProfilCnt) = Val(sDB_Field(iLine, 5))
				sAluProfil_IconFile(iProfilCnt) = sDB_Field(iLine, 7)
				sAluProfil_GFX(iProfilCnt) = sDB_Field(iLine, 9)
				iAluProfil_Standard_AqTyp(iProfilCnt) = Val(sDB_Field(iLine, 11))
				iAluProfil_Standard_Dec(iProfilCnt) = Val(sDB_Field(iLine, 13))
				iAluProfil_Standard_Start(iProfilCnt) = Val(sDB_Field(iLine, 15))
				iLine = iLine + 1

				sAluProfil_Bez(iProfilCnt, 0) = "A"
				sAluProfil_BezK(iProfilCnt, 0) = "A"
				For iTypCnt = 1 To iLanguageCount
					sAluProfil_Bez(iProfilCnt, iTypCnt) = sDB_Field(iLine, iTypCnt)
					sAluProfil_BezK(iProfilCnt, iTypCnt) = sDB_Field(iLine + 1, iTypCnt)
				Next
				If sDB_Field(iLine + 1, 29) = "-" Then
					iAluProfil_BezK_No(iProfilCnt) = 1
				Else
					iAluProfil_BezK_No(iProfilCnt) = Val(sDB_Field(iLine + 1, 29))
				End If
				iLine = iLine + 1

				'Kind = 1 --> Material-Parameter
				iLine = iLine + 1
				' This count is converted implicitly, while the type and geometry counts below go
				' through Val.
				iAluProfil_MatAnz(iProfilCnt) = sDB_Field(iLine, 1)
				For iMatCnt = 1 To iAluProfil_MatAnz(iProfilCnt)
					iLine = iLine + 1
					For iTypCnt = 1 To 8
						sAluProfil_Mat(iProfilCnt, iMatCnt, iTypCnt) = sDB_Field(iLine, iTypCnt)
					Next
				Next

				'Kind = 2 Typ-Parameter
				iLine = iLine + 1
				iAluProfil_TypAnz(iProfilCnt) = Val(sDB_Field(iLine, 1))
				iTypCnt = 0
				For iMatCnt = 1 To iAluProfil_TypAnz(iProfilCnt)
					' The counter is reset to 0 before this loop, so type rows for each profile
					' fill indexes 1 to TypAnz×MatAnz.
					For iGeoCnt = 1 To iAluProfil_MatAnz(iProfilCnt)
						iLine = iLine + 1
						iTypCnt = iTypCnt + 1
						For iColCnt = 0 To 20
							sAluProfil_Typ(iProfilCnt, iTypCnt, iColCnt) = sDB_Field(iLine, iColCnt)
						Next
					Next
				Next

				'Kind = 3 Geo
				iLine = iLine + 1
				iAluProfil_GeoAnz(iProfilCnt) = Val(sDB_Field(iLine, 1))
				For iTypCnt = 0 To 2
					If sDB_Field(iLine, 2 + iTypCnt) = "-" Then
						sDB_Field(iLine, 2 + iTypCnt) = "0"
					End If
					iAluProfil_AutoCalc(iProfilCnt, iTypCnt) = Val(sDB_Field(iLine, 2 + iTypCnt))
				Next
				'Kind = 4 Geo Einheiten
				iLine = iLine + 1
				For iTypCnt = 0 To 30
					sAluProfil_GeoTypUnit(iProfilCnt, 0, iTypCnt) = sDB_Field(iLine, iTypCnt)
				Next
				iLine = iLine + 1
				For iTypCnt = 0 To 30
					sAluProfil_GeoTypUnit(iProfilCnt, 1, iTypCnt) = sDB_Field(iLine, iTypCnt)
				Next
				iLine = iLine + 1
				For iTypCnt = 0 To 30
					sAluProfil_GeoTypUnit(iProfilCnt, 2, iTypCnt) = sDB_Field(iLine, iTypCnt)
				Next
				iLine = iLine + 1
				For iTypCnt = 0 To 30
					sAluProfil_GeoTypUnit(iProfilCnt, 3, iTypCnt) = sDB_Field(iLine, iTypCnt)
				Next

				'Kind = 5 Geo Werte
				For iGeoCnt = 1 To iAluProfil_TypAnz(iProfilCnt)
					iLine = iLine + 1
					sAluProfil_GeoData(iProfilCnt, iGeoCnt, 0) = sDB_Field(iLine, 0)
					' A leading line feed is stripped here too, and the length check guards
					' against an empty cell.
					If Len(sAluProfil_GeoData(iProfilCnt, iGeoCnt, 0)) > 0 AndAlso Asc(sAluProfil_GeoData(iProfilCnt, iGeoCnt, 0).Substring(0, 1)) = 10 Then sAluProfil_GeoData(iProfilCnt, iGeoCnt, 0) = sAluProfil_GeoData(iProfilCnt, iGeoCnt, 0).Substring(1, sAluProfil_GeoData(iProfilCnt, iGeoCnt, 0).Length - 1)
					For iTypCnt = 1 To 30
						sAluProfil_GeoData(iProfilCnt, iGeoCnt, iTypCnt) = sDB_Field(iLine, iTypCnt)
					Next
				Next

			Next

		Else
			' The update runs only on a tag mismatch, and sDB_Field still holds the file that
			' DB_Load just read.
			Alu_Profile_Update()
		End If
	End Sub


End Module

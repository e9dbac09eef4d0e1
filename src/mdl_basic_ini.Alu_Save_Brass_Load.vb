' Migrates and stores aluminium and brass profile tables, which are held in module-level arrays
' and passed through the shared two-dimensional text grid sDB_Field. Alu_Profile_Update and
' Brass_Profile_Update read the header left in sDB_Field row 0 by an earlier load. For the 030 and
' 042 headers they load a template with Tmp_Profile_Load, copy settings from matching template
' type rows into the profile type rows, and then save in the SYSALIO045 layout. Alu_Profile_Save
' flattens the aluminium arrays into sDB_Field row by row and passes the grid to DB_Save_Test.
' Brass_Profile_Load reads that same row order back into the brass arrays and falls back to
' Brass_Profile_Update for any other header. Because one grid serves as both input and output
' buffer, a save discards whatever was loaded into it.
Imports Microsoft.VisualBasic.FileIO
Imports System.Math
Imports System.IO
Imports System.Security.Cryptography
Imports All_LanguageDefine

Partial Module mdl_basic_ini

#Region "ILT ### ALU-PROFILE ###################################################"

    ''' <summary>
    ''' Needs sDB_Field and the sAluProfil_* arrays and counts to still hold the data loaded before
    ''' this call, because both migration branches match against them.
    ''' </summary>
    Public Sub Alu_Profile_Update()

        ' Now.ToLongDateString is text that is converted to a Date here, so the time part is
        ' dropped. It is turned back into text when it is stored in column 15.
        Dim dToday As Date = Now.ToLongDateString

        ' Only an exact match on the trimmed header takes a migration branch. Any other header
        ' leaves through the Else branch without saving.
        If Trim(sDB_Field(0, 0)) = "SYSALIO030-AluProfile" Then

            'if version <= 030 - alu profile user settings update
            MsgBox(sLX_MSG(190, 2) & vbNewLine _
             & sLX_MSG(190, 3) &
             sLX_PartEdit(44), MsgBoxStyle.Information, sLX_MSG(190, 1))

            'load tmp profile
            Tmp_Profile_Load(sUserDataFolder & "\alu_profile.rdb")
            'load setting and save to priofile
            iAluProfil_Anz = Val(sDB_Field(0, 1))
            ' The count above comes from column 1, while the SYSALIO042 branch reads column 2. The UID
            ' counter restarts at that count.
            iAluProfil_UniqueIDCounter = iAluProfil_Anz

            ' For each profile index, every flattened aluminium type row (1 to TypAnz*MatAnz, as
            ' Alu_Profile_Save writes them) is compared with every template row of the same index.
            ' Column 1 must match either as it is or after the template's dots become commas, so
            ' template "1.5" matches profile "1,5". If several template rows match, each one
            ' overwrites in turn, so the last match wins.
            For iAPID = 1 To iAluProfil_Anz

                'get & set setting from profile
                For iIDX_ALU = 1 To (iAluProfil_TypAnz(iAPID) * iAluProfil_MatAnz(iAPID))

                    'get & set setting from profile
                    For iIDX_TMP = 1 To (iTmpProfil_TypAnz(iAPID) * iTmpProfil_MatAnz(iAPID))
                        'scale table velocity value(17), if match than conv
                        If Trim(sAluProfil_Typ(iAPID, iIDX_ALU, 1)) =
                                Trim(Replace(sTmpProfil_Typ(iAPID, iIDX_TMP, 1), ".", ",")) Or
                                Trim(sAluProfil_Typ(iAPID, iIDX_ALU, 1)) =
                                Trim(sTmpProfil_Typ(iAPID, iIDX_TMP, 1)) Then

                            ' Columns 2–5, 7–10, 13, 15, 16 and 18 are taken from the template.
                            ' Column 1 and columns 6, 11, 12 and 14 keep the profile's own values.
                            sAluProfil_Typ(iAPID, iIDX_ALU, 2) = sTmpProfil_Typ(iAPID, iIDX_TMP, 2)
                            sAluProfil_Typ(iAPID, iIDX_ALU, 3) = sTmpProfil_Typ(iAPID, iIDX_TMP, 3)
                            sAluProfil_Typ(iAPID, iIDX_ALU, 4) = sTmpProfil_Typ(iAPID, iIDX_TMP, 4)
                            sAluProfil_Typ(iAPID, iIDX_ALU, 5) = sTmpProfil_Typ(iAPID, iIDX_TMP, 5)

                            sAluProfil_Typ(iAPID, iIDX_ALU, 7) = sTmpProfil_Typ(iAPID, iIDX_TMP, 7)
                            sAluProfil_Typ(iAPID, iIDX_ALU, 8) = sTmpProfil_Typ(iAPID, iIDX_TMP, 8)
                            sAluProfil_Typ(iAPID, iIDX_ALU, 9) = sTmpProfil_Typ(iAPID, iIDX_TMP, 9)
                            sAluProfil_Typ(iAPID, iIDX_ALU, 10) = sTmpProfil_Typ(iAPID, iIDX_TMP, 10)

                            sAluProfil_Typ(iAPID, iIDX_ALU, 13) = sTmpProfil_Typ(iAPID, iIDX_TMP, 13)

                            sAluProfil_Typ(iAPID, iIDX_ALU, 15) = sTmpProfil_Typ(iAPID, iIDX_TMP, 15)
                            ' A "-" placeholder date from the template is replaced by today's
                            ' date.
                            If sAluProfil_Typ(iAPID, iIDX_ALU, 15) = "-" Then sAluProfil_Typ(iAPID, iIDX_ALU, 15) = dToday
                            sAluProfil_Typ(iAPID, iIDX_ALU, 16) = sTmpProfil_Typ(iAPID, iIDX_TMP, 16)
                            ' Column 17 is not copied as it is. It goes through LL_Converter_V45
                            ' first.
                            sAluProfil_Typ(iAPID, iIDX_ALU, 17) = LL_Converter_V45(sTmpProfil_Typ(iAPID, iIDX_TMP, 17))
                            'scale table velocity value(17), if match than conv
                            sAluProfil_Typ(iAPID, iIDX_ALU, 18) = sTmpProfil_Typ(iAPID, iIDX_TMP, 18)

                        End If

                    Next

                Next

            Next

        ElseIf Trim(sDB_Field(0, 0)) = "SYSALIO042-AluProfile" Then

            ' The 042 branch shows the same message but uses sfp-08.rdb as its template and
            ' touches only column 17.
            MsgBox(sLX_MSG(190, 2) & vbNewLine _
             & sLX_MSG(190, 3) &
             sLX_PartEdit(44), MsgBoxStyle.Information, sLX_MSG(190, 1))

            'load tmp profile
            Tmp_Profile_Load(sUserDataFolder & "\sfp-08.rdb")
            'load setting and save to priofile
            iAluProfil_Anz = Val(sDB_Field(0, 2))
            ' Here the count comes from column 2, which matches the "Count:" label and value pair
            ' that Alu_Profile_Save writes in columns 1 and 2.
            iAluProfil_UniqueIDCounter = iAluProfil_Anz

            For iAPID = 1 To iAluProfil_Anz

                'get & set setting from profile
                For iIDX_ALU = 1 To (iAluProfil_TypAnz(iAPID) * iAluProfil_MatAnz(iAPID))

                    'get & set setting from profile
                    For iIDX_TMP = 1 To (iTmpProfil_TypAnz(iAPID) * iTmpProfil_MatAnz(iAPID))

                        'scale table velocity value(17), if match than conv
                        If Trim(sAluProfil_Typ(iAPID, iIDX_ALU, 1)) =
                                Trim(Replace(sTmpProfil_Typ(iAPID, iIDX_TMP, 1), ".", ",")) Or
                                Trim(sAluProfil_Typ(iAPID, iIDX_ALU, 1)) =
                                Trim(sTmpProfil_Typ(iAPID, iIDX_TMP, 1)) Then
                            ' Only the converted column 17 is taken over. All other columns of the
                            ' matched row are kept.
                            sAluProfil_Typ(iAPID, iIDX_ALU, 17) = LL_Converter_V45(sTmpProfil_Typ(iAPID, iIDX_TMP, 17))
                        End If

                    Next

                Next

            Next

            ' After a 042 migration the count and the UID counter are both set to 16, whatever
            ' count was read. The save below therefore writes exactly 16 profiles.
            iAluProfil_Anz = 16
            iAluProfil_UniqueIDCounter = 16

        Else
            ' Leaving here skips the save, so files with the current or an unknown header are
            ' never rewritten by this method.
            Exit Sub
        End If

        ' Reached for the two old headers only, so such a file is rewritten in the SYSALIO045
        ' layout; a file with any other header is left as it is.
        Alu_Profile_Save(sUserDataFolder & "\sfp-08.rdb")

    End Sub

    ''' <summary>
    ''' Builds the whole file in sDB_Field and also sets the shared sFName to the target path before
    ''' writing.
    ''' </summary>
    Public Sub Alu_Profile_Save(ByVal sFName_AluProfile As String)
        Dim iRowCount As Integer = 0
        Dim iIDCN As Integer = 0
        Dim iTYPCN As Integer = 0 'typ count per Mat
        Dim iTYP As Integer = 0 'typ count
        Dim iGEOCN As Integer = 0
        Dim iX As Integer = 0

        'open file and set data to array...
        sFName = sFName_AluProfile
        sDB_Field = Nothing
        ' The grid is reallocated as 50000 rows by 100 columns. Row 0 is the header, so the
        ' profiles must fit in 49999 rows or the row index goes out of range.
        ReDim sDB_Field(49999, 99)

        ' The header row holds label and value pairs: Count in columns 1 and 2, UID counter in
        ' columns 3 and 4, version in columns 5 and 6. Brass_Profile_Load reads the count from
        ' column 2 and the UID counter from column 4.
        sDB_Field(0, 0) = "SYSALIO045-AluProfile"
        sDB_Field(0, 1) = "Count:"
        sDB_Field(0, 2) = iAluProfil_Anz.ToString
        sDB_Field(0, 3) = "UID_Count:"
        ' A zero UID counter is raised to the profile count in the global variable itself, so 12
        ' profiles with counter 0 are written as UID_Count 12.
        If iAluProfil_UniqueIDCounter = 0 Then
            'Update profile
            iAluProfil_UniqueIDCounter = iAluProfil_Anz
        End If

        sDB_Field(0, 4) = iAluProfil_UniqueIDCounter.ToString
        sDB_Field(0, 5) = "Version:"
        sDB_Field(0, 6) = iDB_FileVersion.ToString

        ' Each profile takes 1 ID row, 2 name rows, 1 MAT row plus one per material, 1 TYP row
        ' plus TypAnz*MatAnz rows, 1 GEO row, 4 caption rows and TypAnz data rows. With 2
        ' materials and 3 types that is 21 rows. Alu_Profile_Load reads in this same order, so
        ' keep both in step.
        For iIDCN = 1 To iAluProfil_Anz

            'ID
            iRowCount += 1
            ' The ID row alternates labels and values, with the values at the odd columns 1 to 15.
            ' Brass_Profile_Load reads columns 3 to 15 and takes the ID from the loop position
            ' instead of column 1.
            sDB_Field(iRowCount, 0) = "ID:"
            sDB_Field(iRowCount, 1) = iIDCN.ToString
            sDB_Field(iRowCount, 2) = "UID:"
            sDB_Field(iRowCount, 3) = iAluProfil_UniqueID(iIDCN)
            sDB_Field(iRowCount, 4) = "MC-Set:"
            sDB_Field(iRowCount, 5) = iAluProfil_MiterCutSet(iIDCN).ToString
            sDB_Field(iRowCount, 6) = "Icon:"
            sDB_Field(iRowCount, 7) = sAluProfil_IconFile(iIDCN)
            sDB_Field(iRowCount, 8) = "GFX:"
            sDB_Field(iRowCount, 9) = sAluProfil_GFX(iIDCN)
            sDB_Field(iRowCount, 10) = "S-AqTyp:"
            sDB_Field(iRowCount, 11) = iAluProfil_Standard_AqTyp(iIDCN).ToString
            sDB_Field(iRowCount, 12) = "S-Dec:"
            sDB_Field(iRowCount, 13) = iAluProfil_Standard_Dec(iIDCN).ToString
            sDB_Field(iRowCount, 14) = "S-Start:"
            sDB_Field(iRowCount, 15) = iAluProfil_Standard_Start(iIDCN).ToString

            iRowCount += 1

            'Bez / BezK
            sDB_Field(iRowCount, 0) = "A"
            ' Two name rows follow, long names and then short names, each marked "A" in column 0
            ' with one column per language starting at 1. Column 29 of the short-name row is
            ' reserved, so the language count must stay below 29.
            sDB_Field(iRowCount + 1, 0) = "A"

            For iX = 1 To iLanguageCount
                sDB_Field(iRowCount, iX) = sAluProfil_Bez(iIDCN, iX)
                sDB_Field(iRowCount + 1, iX) = sAluProfil_BezK(iIDCN, iX)
            Next

            ' Brass_Profile_Load turns a "-" here into 1 and any other text into its Val.
            sDB_Field(iRowCount + 1, 29) = iAluProfil_BezK_No(iIDCN).ToString

            ' Moves past both name rows, so the MAT row lands on the next free row.
            iRowCount += 1 : iRowCount += 1

            'MAT
            sDB_Field(iRowCount, 0) = "MAT"
            ' The material count in column 1 tells the reader how many "M" rows follow.
            sDB_Field(iRowCount, 1) = iAluProfil_MatAnz(iIDCN)

            For iTYPCN = 1 To iAluProfil_MatAnz(iIDCN)

                iRowCount += 1
                For iX = 1 To 8

                    ' Rows are labelled M1, M2 and so on, with the eight material values in
                    ' columns 1 to 8.
                    sDB_Field(iRowCount, 0) = "M" & iTYPCN.ToString
                    sDB_Field(iRowCount, iX) = sAluProfil_Mat(iIDCN, iTYPCN, iX)

                Next

            Next

            'TYP
            iRowCount += 1
            sDB_Field(iRowCount, 0) = "TYP"
            sDB_Field(iRowCount, 1) = iAluProfil_TypAnz(iIDCN).ToString

            ' iTYP runs through all type-by-material combinations in type-major order, so 3 types
            ' and 2 materials give rows 1 to 6. Each row stores columns 0 to 20 of sAluProfil_Typ.
            iTYP = 0
            For iTYPCN = 1 To iAluProfil_TypAnz(iIDCN)
                For iTYPCN2 = 1 To iAluProfil_MatAnz(iIDCN)

                    iRowCount += 1 : iTYP += 1

                    For iX = 0 To 20
                        sDB_Field(iRowCount, iX) = sAluProfil_Typ(iIDCN, iTYP, iX)
                    Next

                Next
            Next

            'GEO
            iRowCount += 1
            ' The GEO row stores the geometry count in column 1 and the three AutoCalc values in
            ' columns 2 to 4.
            sDB_Field(iRowCount, 0) = "GEO"
            sDB_Field(iRowCount, 1) = iAluProfil_GeoAnz(iIDCN).ToString
            For iX = 0 To 2
                sDB_Field(iRowCount, 2 + iX) = iAluProfil_AutoCalc(iIDCN, iX).ToString
            Next

            'Caption...
            sAluProfil_GeoTypUnit(iIDCN, 0, 0) = "0"
            sAluProfil_GeoTypUnit(iIDCN, 1, 0) = "Bez"
            sAluProfil_GeoTypUnit(iIDCN, 2, 0) = "0"
            sAluProfil_GeoTypUnit(iIDCN, 3, 0) = "-"

            ' The four caption rows are written whole, columns 0 to 30 each.
            iRowCount += 1
            For iX = 0 To 30
                sDB_Field(iRowCount, iX) = sAluProfil_GeoTypUnit(iIDCN, 0, iX)
            Next

            iRowCount += 1
            For iX = 0 To 30
                sDB_Field(iRowCount, iX) = sAluProfil_GeoTypUnit(iIDCN, 1, iX)
            Next

            iRowCount += 1
            For iX = 0 To 30
                sDB_Field(iRowCount, iX) = sAluProfil_GeoTypUnit(iIDCN, 2, iX)
            Next

            iRowCount += 1
            For iX = 0 To 30
                sDB_Field(iRowCount, iX) = sAluProfil_GeoTypUnit(iIDCN, 3, iX)
            Next

            'Data...
            For iGEOCN = 1 To iAluProfil_TypAnz(iIDCN)

                iRowCount += 1
                For iX = 0 To 30
                    sDB_Field(iRowCount, iX) = sAluProfil_GeoData(iIDCN, iGEOCN, iX)
                Next

            Next

        Next

        ' Passes the tab separator, the index of the last filled row and 30, the highest column
        ' written.
        DB_Save_Test(sFName, vbTab, iRowCount, 30)

    End Sub

    ''' <summary>
    ''' Loads the brass profiles <c>*.rdb</c> file.
    ''' </summary>
    ''' <param name="sFName_BrassProfile">The file name of the brass profile.</param>
    Public Sub Brass_Profile_Load(ByVal sFName_BrassProfile As String)
        Dim iRowCount As Integer = 0
        Dim iIDCN As Integer = 0
        Dim iTYPCN As Integer = 0 'typ count per Mat
        Dim iTYP As Integer = 0 'typ count
        Dim iGEOCN As Integer = 0
        Dim iX As Integer = 0

        'open file and set data to array...
        DB_Load(sFName_BrassProfile, vbTab)

        ' Cleared first, so the flag stays False whenever the header does not match, including
        ' when the update path runs.
        bBrassProfil_CorrectVersion = False

        If Trim(sDB_Field(0, 0)) = "SYSALIO045-BrassProfile" Then
            bBrassProfil_CorrectVersion = True

            ' Val yields 0 for text that is not numeric, in which case the profile loop does not
            ' run.
            iBrassProfil_Anz = Val(sDB_Field(0, 2))
            iBrassProfil_UniqueIDCounter = Val(sDB_Field(0, 4))

            For iIDCN = 1 To iBrassProfil_Anz

                'ID
                iRowCount += 1
                ' The row pointer moves in the same order as Alu_Profile_Save writes, so a profile
                ' with a wrong stored count shifts every later read.
                iBrassProfil_UniqueID(iIDCN) = Val(sDB_Field(iRowCount, 3))
                iBrassProfil_MiterCutSet(iIDCN) = Val(sDB_Field(iRowCount, 5))
                sBrassProfil_IconFile(iIDCN) = sDB_Field(iRowCount, 7)
                sBrassProfil_GFX(iIDCN) = sDB_Field(iRowCount, 9)
                iBrassProfil_Standard_AqTyp(iIDCN) = Val(sDB_Field(iRowCount, 11))
                iBrassProfil_Standard_Dec(iIDCN) = Val(sDB_Field(iRowCount, 13))
                iBrassProfil_Standard_Start(iIDCN) = Val(sDB_Field(iRowCount, 15))

                iRowCount += 1

                ' Column 0 of the names is set to the "A" marker in memory instead of being read
                ' from the file.
                sBrassProfil_Bez(iIDCN, 0) = "A"
                sBrassProfil_BezK(iIDCN, 0) = "A"

                For iX = 1 To iLanguageCount
                    sBrassProfil_Bez(iIDCN, iX) = sDB_Field(iRowCount, iX)
                    sBrassProfil_BezK(iIDCN, iX) = sDB_Field(iRowCount + 1, iX)
                Next

                ' A "-" in column 29 means 1. Any other text goes through Val, so an empty cell
                ' gives 0.
                If sDB_Field(iRowCount + 1, 29) = "-" Then
                    iBrassProfil_BezK_No(iIDCN) = 1
                Else
                    iBrassProfil_BezK_No(iIDCN) = Val(sDB_Field(iRowCount + 1, 29))
                End If

                iRowCount += 1 : iRowCount += 1

                'MAT
                iBrassProfil_MatAnz(iIDCN) = sDB_Field(iRowCount, 1)

                ' The material count comes from column 1 of the MAT row by implicit conversion
                ' instead of Val, so non-numeric text raises an InvalidCastException rather than
                ' giving 0.
                For iTYPCN = 1 To iBrassProfil_MatAnz(iIDCN)

                    iRowCount += 1
                    For iX = 1 To 8
                        sBrassProfil_Mat(iIDCN, iTYPCN, iX) = sDB_Field(iRowCount, iX)
                    Next

                Next

                'TYP
                iRowCount += 1
                iBrassProfil_TypAnz(iIDCN) = Val(sDB_Field(iRowCount, 1))

                ' Rebuilds the same type-major flattened index that Alu_Profile_Save writes, with
                ' TypAnz*MatAnz rows.
                iTYP = 0
                For iTYPCN = 1 To iBrassProfil_TypAnz(iIDCN)
                    For iTYPCN2 = 1 To iBrassProfil_MatAnz(iIDCN)

                        iRowCount += 1 : iTYP += 1

                        For iX = 0 To 20
                            sBrassProfil_Typ(iIDCN, iTYP, iX) = sDB_Field(iRowCount, iX)
                        Next

                    Next
                Next

                'GEO
                iRowCount += 1
                'Subs for geo("-" -> 0)
                iBrassProfil_GeoAnz(iIDCN) = Val(sDB_Field(iRowCount, 1))
                ' A "-" AutoCalc cell is first rewritten to "0" inside sDB_Field and then parsed.
                For iX = 0 To 2
                    If sDB_Field(iRowCount, 2 + iX) = "-" Then sDB_Field(iRowCount, 2 + iX) = "0"
                    iBrassProfil_AutoCalc(iIDCN, iX) = Val(sDB_Field(iRowCount, 2 + iX))
                Next

                ' Unlike the save, the caption rows are copied exactly as stored, column 0
                ' included.
                iRowCount += 1
                For iX = 0 To 30
                    sBrassProfil_GeoTypUnit(iIDCN, 0, iX) = sDB_Field(iRowCount, iX)
                Next

                iRowCount += 1
                For iX = 0 To 30
                    sBrassProfil_GeoTypUnit(iIDCN, 1, iX) = sDB_Field(iRowCount, iX)
                Next

                iRowCount += 1
                For iX = 0 To 30
                    sBrassProfil_GeoTypUnit(iIDCN, 2, iX) = sDB_Field(iRowCount, iX)
                Next

                iRowCount += 1
                For iX = 0 To 30
                    sBrassProfil_GeoTypUnit(iIDCN, 3, iX) = sDB_Field(iRowCount, iX)
                Next

                'Data...
                For iGEOCN = 1 To iBrassProfil_TypAnz(iIDCN)

                    ' One data row is read per type, matching the save's TypAnz-based count.
                    iRowCount += 1
                    sBrassProfil_GeoData(iIDCN, iGEOCN, 0) = sDB_Field(iRowCount, 0)
                    ' Strips one leading line feed (character 10) from the first cell, so a line
                    ' feed followed by "AB" becomes "AB". An empty cell is kept as it is.
                    If Len(sBrassProfil_GeoData(iIDCN, iGEOCN, 0)) > 0 AndAlso Asc(sBrassProfil_GeoData(iIDCN, iGEOCN, 0).Substring(0, 1)) = 10 Then
                        sBrassProfil_GeoData(iIDCN, iGEOCN, 0) = sBrassProfil_GeoData(iIDCN, iGEOCN, 0).Substring(1, sBrassProfil_GeoData(iIDCN, iGEOCN, 0).Length - 1)
                    End If
                    ' Columns 1 to 30 are copied unchanged. Only column 0 gets the line-feed
                    ' strip.
                    For iX = 1 To 30
                        sBrassProfil_GeoData(iIDCN, iGEOCN, iX) = sDB_Field(iRowCount, iX)
                    Next

                Next

            Next

        Else
            'older file version: update
            Brass_Profile_Update()

        End If

    End Sub


    ''' <summary>
    ''' Works on the grid and brass arrays already filled by the failed SYSALIO045 check in
    ''' Brass_Profile_Load.
    ''' </summary>
    Public Sub Brass_Profile_Update()

        ' The date text is reduced to a Date without time and used to fill "-" dates in column 15.
        Dim dToday As Date = Now.ToLongDateString

        ' Expects sDB_Field to still hold the file loaded before this call. Brass_Profile_Load
        ' calls this only for a header other than SYSALIO045.
        If Trim(sDB_Field(0, 0)) = "SYSALIO030-BrassProfile" Then

            'if version <= 030 - brass profile user settings update
            MsgBox(sLX_MSG(190, 2) & vbNewLine _
             & sLX_MSG(190, 3) &
             sLX_PartEdit(45), MsgBoxStyle.Information, sLX_MSG(190, 1))

            'load tmp profile
            Tmp_Profile_Load(sUserDataFolder & "\brass_profile.rdb")
            'load setting and save to priofile
            iBrassProfil_Anz = Val(sDB_Field(0, 1))
            iBrassProfil_UniqueIDCounter = iBrassProfil_Anz

            ' Uses the same column-1 match as the aluminium migration, with dots replaced by
            ' commas, and the last matching template row wins.
            For iBPID = 1 To iBrassProfil_Anz

                'get & set setting from profile
                For iIDX_BRASS = 1 To (iBrassProfil_TypAnz(iBPID) * iBrassProfil_MatAnz(iBPID))

                    'get & set setting from profile
                    For iIDX_TMP = 1 To (iTmpProfil_TypAnz(iBPID) * iTmpProfil_MatAnz(iBPID))
                        'scale table velocity value(17), if match than conv
                        If Trim(sBrassProfil_Typ(iBPID, iIDX_BRASS, 1)) =
                                Trim(Replace(sTmpProfil_Typ(iBPID, iIDX_TMP, 1), ".", ",")) Or
                                Trim(sBrassProfil_Typ(iBPID, iIDX_BRASS, 1)) =
                                Trim(sTmpProfil_Typ(iBPID, iIDX_TMP, 1)) Then

                            ' Copies the same column set as the aluminium 030 branch: 2–5, 7–10,
                            ' 13, 15, 16 and 18.
                            sBrassProfil_Typ(iBPID, iIDX_BRASS, 2) = sTmpProfil_Typ(iBPID, iIDX_TMP, 2)
                            sBrassProfil_Typ(iBPID, iIDX_BRASS, 3) = sTmpProfil_Typ(iBPID, iIDX_TMP, 3)
                            sBrassProfil_Typ(iBPID, iIDX_BRASS, 4) = sTmpProfil_Typ(iBPID, iIDX_TMP, 4)
                            sBrassProfil_Typ(iBPID, iIDX_BRASS, 5) = sTmpProfil_Typ(iBPID, iIDX_TMP, 5)

                            sBrassProfil_Typ(iBPID, iIDX_BRASS, 7) = sTmpProfil_Typ(iBPID, iIDX_TMP, 7)
                            sBrassProfil_Typ(iBPID, iIDX_BRASS, 8) = sTmpProfil_Typ(iBPID, iIDX_TMP, 8)
                            sBrassProfil_Typ(iBPID, iIDX_BRASS, 9) = sTmpProfil_Typ(iBPID, iIDX_TMP, 9)
                            sBrassProfil_Typ(iBPID, iIDX_BRASS, 10) = sTmpProfil_Typ(iBPID, iIDX_TMP, 10)

                            sBrassProfil_Typ(iBPID, iIDX_BRASS, 13) = sTmpProfil_Typ(iBPID, iIDX_TMP, 13)

                            sBrassProfil_Typ(iBPID, iIDX_BRASS, 15) = sTmpProfil_Typ(iBPID, iIDX_TMP, 15)
                            ' A "-" placeholder date from the template becomes today's date.
                            If sBrassProfil_Typ(iBPID, iIDX_BRASS, 15) = "-" Then sBrassProfil_Typ(iBPID, iIDX_BRASS, 15) = dToday
                            sBrassProfil_Typ(iBPID, iIDX_BRASS, 16) = sTmpProfil_Typ(iBPID, iIDX_TMP, 16)
                            ' The template's column 17 is converted through LL_Converter_V45
                            ' instead of being copied.
                            sBrassProfil_Typ(iBPID, iIDX_BRASS, 17) = LL_Converter_V45(sTmpProfil_Typ(iBPID, iIDX_TMP, 17))
                            'scale table velocity value(17), if match than conv
                            sBrassProfil_Typ(iBPID, iIDX_BRASS, 18) = sTmpProfil_Typ(iBPID, iIDX_TMP, 18)

                        End If

                    Next

                Next

            Next

            ' Unlike the aluminium 030 branch, which keeps the count it read, both brass branches
            ' force the count and the UID counter to 18.
            iBrassProfil_Anz = 18
            iBrassProfil_UniqueIDCounter = 18

        ElseIf Trim(sDB_Field(0, 0)) = "SYSALIO042-BrassProfile" Then

            ' The 042 branch uses sfp-09.rdb as its template and migrates column 17 only.
            MsgBox(sLX_MSG(190, 2) & vbNewLine _
             & sLX_MSG(190, 3) &
             sLX_PartEdit(45), MsgBoxStyle.Information, sLX_MSG(190, 1))

            'load tmp profile
            Tmp_Profile_Load(sUserDataFolder & "\sfp-09.rdb")
            'load setting and save to priofile
            iBrassProfil_Anz = Val(sDB_Field(0, 2))
            ' The count comes from column 2 of the header row, the value next to the "Count:"
            ' label.
            iBrassProfil_UniqueIDCounter = iBrassProfil_Anz

            For iBPID = 1 To iBrassProfil_Anz

                'get & set setting from profile
                For iIDX_BRASS = 1 To (iBrassProfil_TypAnz(iBPID) * iBrassProfil_MatAnz(iBPID))

                    'get & set setting from profile
                    For iIDX_TMP = 1 To (iTmpProfil_TypAnz(iBPID) * iTmpProfil_MatAnz(iBPID))

                        'scale table velocity value(17), if match than conv
                        If Trim(sBrassProfil_Typ(iBPID, iIDX_BRASS, 1)) =
                                Trim(Replace(sTmpProfil_Typ(iBPID, iIDX_TMP, 1), ".", ",")) Or
                                Trim(sBrassProfil_Typ(iBPID, iIDX_BRASS, 1)) =
                                Trim(sTmpProfil_Typ(iBPID, iIDX_TMP, 1)) Then
                            ' Only the converted column 17 changes. The rest of the matched row is
                            ' kept.
                            sBrassProfil_Typ(iBPID, iIDX_BRASS, 17) = LL_Converter_V45(sTmpProfil_Typ(iBPID, iIDX_TMP, 17))
                        End If

                    Next

                Next

            Next

            ' Forces 18 profiles and a UID counter of 18 before saving.
            iBrassProfil_Anz = 18
            iBrassProfil_UniqueIDCounter = 18

        Else
            ' An unknown header leaves the brass data unsaved, and bBrassProfil_CorrectVersion
            ' stays False.
            Exit Sub
        End If

        ' Reached for the two old headers only, so such brass data is rewritten to sfp-09.rdb.
        Brass_Profile_Save(sUserDataFolder & "\sfp-09.rdb")

    End Sub

#End Region


End Module

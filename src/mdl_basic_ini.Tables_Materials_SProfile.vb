' Loads tab-separated text tables into module-level arrays: per-language unit, technical-value and
' type lists from a folder under the startup path named by sLanguage, a special-character list,
' and material and profile tables from given paths. Every loader first calls DB_Load, which fills
' the shared sDB_Field grid and its row and column counters, and then copies cells out of that
' grid. Each load therefore replaces the previous file's grid, so a loader's copy must finish
' before the next DB_Load. The material savers run the other way: they rebuild sDB_Field with a
' header row and the material rows, then pass it to DB_Save_Test. Row 0 of the material and
' profile files holds a version tag and counts; the loaders set correct-version flags from the
' tag, and S_Profile_Load hands off to S_Profile_Update when the tag differs.
Partial Module mdl_basic_ini


    Public Sub Units_Volume_Load()

        sFName = Application.StartupPath & "\" & sLanguage & "\units_volume_" & sLanguage & ".txt"
        ' DB_Load reads the path from the shared sFName. Its results arrive only through sDB_Field
        ' and iDB_Field_ZeilenCount, and the shared counters i1 and i2 are reused by every loader
        ' here.
        Call DB_Load(sFName, vbTab)

        ' Grid rows 0 to iDB_Field_ZeilenCount move to 1-based entries. For example,
        ' iDB_Field_ZeilenCount = 2 gives a count of 3, and grid rows 0, 1 and 2 land in entries
        ' 1, 2 and 3. These unit tables have no header row, and only columns 0 to 4 are kept.
        iUnit_Volume_Count = iDB_Field_ZeilenCount + 1
        For i1 = 1 To iUnit_Volume_Count
            For i2 = 0 To 4
                sUnit_Volume(i1, i2) = sDB_Field(i1 - 1, i2)
            Next
        Next

    End Sub


    Public Sub Units_Length_Load()

        sFName = Application.StartupPath & "\" & sLanguage & "\units_length_" & sLanguage & ".txt"
        Call DB_Load(sFName, vbTab)

        ' Same row shift and five-column copy as Units_Volume_Load, into sUnit_Length_Field.
        iUnit_Length_Count = iDB_Field_ZeilenCount + 1
        For i1 = 1 To iUnit_Length_Count
            For i2 = 0 To 4
                sUnit_Length_Field(i1, i2) = sDB_Field(i1 - 1, i2)
            Next
        Next

    End Sub


    Public Sub Units_Area_Load()

        sFName = Application.StartupPath & "\" & sLanguage & "\units_area_" & sLanguage & ".txt"
        Call DB_Load(sFName, vbTab)

        ' Same row shift as the other unit loaders: the first file row becomes entry 1.
        iUnit_Area_Count = iDB_Field_ZeilenCount + 1
        For i1 = 1 To iUnit_Area_Count
            For i2 = 0 To 4
                sUnit_Area(i1, i2) = sDB_Field(i1 - 1, i2)
            Next
        Next

    End Sub


    Public Sub Units_BasicPrice_Load()

        sFName = Application.StartupPath & "\" & sLanguage & "\units_basicprice_" & sLanguage & ".txt"
        Call DB_Load(sFName, vbTab)

        ' Column 4 = "SYSALIO" marks the price units this program offers.
        iUnit_BasicPrice_Count = iDB_Field_ZeilenCount + 1
        For i1 = 1 To iUnit_BasicPrice_Count
            For i2 = 0 To 4
                sUnit_BasicPrice(i1, i2) = sDB_Field(i1 - 1, i2)
            Next
        Next

    End Sub


    Public Sub Units_Mass_Load()

        sFName = Application.StartupPath & "\" & sLanguage & "\units_mass_" & sLanguage & ".txt"
        Call DB_Load(sFName, vbTab)

        ' Same layout as the other unit tables: every file row becomes an entry, columns 0 to 4.
        iUnit_Mass_Count = iDB_Field_ZeilenCount + 1
        For i1 = 1 To iUnit_Mass_Count
            For i2 = 0 To 4
                sUnit_Mass_Field(i1, i2) = sDB_Field(i1 - 1, i2)
            Next
        Next

    End Sub

    Public Sub Technical_Values_Load()

        sFName = Application.StartupPath & "\" & sLanguage & "\technical_values_" & sLanguage & ".txt"
        Call DB_Load(sFName, vbTab)

        ' Every row of the file is copied, with no header row skipped, shifted to start at index
        ' 1.
        iTechnical_Values_Count = iDB_Field_ZeilenCount + 1
        For i1 = 1 To iTechnical_Values_Count
            For i2 = 0 To 4
                sTechnical_Values(i1, i2) = sDB_Field(i1 - 1, i2)
            Next
        Next
    End Sub

    Public Sub VF_Types_Load()

        sFName = Application.StartupPath & "\" & sLanguage & "\vf_types_" & sLanguage & ".txt"
        Call DB_Load(sFName, vbTab)

        ' Same row shift and five-column copy as the unit tables.
        iVF_Types_Count = iDB_Field_ZeilenCount + 1
        For i1 = 1 To iVF_Types_Count
            For i2 = 0 To 4
                sVF_Types(i1, i2) = sDB_Field(i1 - 1, i2)
            Next
        Next

    End Sub

    Public Sub AreaCalc_Types_Load()
        Dim k2 As Integer

        'DB-File lesen
        sFName = Application.StartupPath & "\" & sLanguage & "\areacalc_" & sLanguage & ".txt"
        Call DB_Load(sFName, vbTab)

        'DB-File interpretieren 
        k2 = 0
        ' Row 0, column 1 holds the number of calculation types. Each type then occupies one
        ' skipped row, one type row and one row per input.
        iAreaCalc_TypeCount = Val(sDB_Field(0, 1))
        For i1 = 1 To iAreaCalc_TypeCount
            ' Adding 2 steps over one row before each type row. With two types, the first having 2
            ' inputs: type row 2, inputs at rows 3 and 4, row 5 skipped, and the second type row
            ' at 6.
            k2 = k2 + 2
            sAreaCalc_Type(i1, 1) = sDB_Field(k2, 1)
            sAreaCalc_Type(i1, 2) = sDB_Field(k2, 2)
            sAreaCalc_Type(i1, 3) = sDB_Field(k2, 3)
            ' Column 2 of the type row gives how many input rows follow it. Column 0 of these rows
            ' is never read.
            For i2 = 1 To CInt(Val(sAreaCalc_Type(i1, 2)))
                k2 = k2 + 1
                sAreaCalc_Input(i1, i2, 1) = sDB_Field(k2, 1)
                sAreaCalc_Input(i1, i2, 2) = sDB_Field(k2, 2)
                sAreaCalc_Input(i1, i2, 3) = sDB_Field(k2, 3)
            Next
        Next
    End Sub

    Public Sub SpecialChars_Load()
        sFName = Application.StartupPath & "\data\special_chars.txt"
        Call DB_Load(sFName, vbTab)

        iSpecialChars_Count = iDB_Field_ZeilenCount + 1
        ' Sized to the count, so index 0 stays unused. Only column 1 of each row is kept.
        ReDim sSpecialChars(iSpecialChars_Count)
        For i = 1 To iSpecialChars_Count
            sSpecialChars(i) = sDB_Field(i - 1, 1)
        Next
    End Sub


    Public Sub S_Mat_Load(ByVal sMatFile As String)
        Call DB_Load(sMatFile, vbTab)
        bSMaterial_CorrectVersion = False
        ' The tag only sets the flag; the material rows are copied whether or not it matches.
        If Trim(sDB_Field(0, 0)) = "SYSALIO045-SMaterial" Then
            bSMaterial_CorrectVersion = True
        End If
        ' Row 0 is a header, so materials sit in grid rows 1 to iMatAnz, not shifted as in the
        ' unit tables.
        iMatAnz = Val(sDB_Field(0, 1))
        ' The column count comes from DB_Load and is used as an inclusive upper bound, so columns
        ' 0 to iMatColAnz are copied.
        iMatColAnz = iDB_Field_SpaltenCount
        For i1 = 1 To iMatAnz
            For i2 = 0 To iMatColAnz
                sMat(i1, i2) = sDB_Field(i1, i2)
                ' Drops one leading line feed (character code 10) from a cell. The Len check keeps
                ' Substring from running on an empty cell.
                If (Len(sMat(i1, i2)) > 0) AndAlso (Asc(sMat(i1, i2).Substring(0, 1)) = 10) Then
                    sMat(i1, i2) = sMat(i1, i2).Substring(1, sMat(i1, i2).Length - 1)
                End If
            Next
        Next
    End Sub

    Public Sub S_Mat_Save(ByVal sMatFile As String)
        ' Erasing before resizing clears every cell, so no rows from an earlier load survive past
        ' iMatAnz. The grid holds rows 0 to 19999 and columns 0 to 99, which bounds iMatAnz and
        ' iMatColAnz.
        Erase sDB_Field
        ReDim sDB_Field(19999, 99)

        ' Writes the same tag S_Mat_Load checks, so a saved file reloads with
        ' bSMaterial_CorrectVersion set.
        sDB_Field(0, 0) = "SYSALIO045-SMaterial"
        sDB_Field(0, 1) = iMatAnz.ToString

        For i1 = 1 To iMatAnz
            For i2 = 0 To iMatColAnz
                sDB_Field(i1, i2) = sMat(i1, i2)
            Next
        Next
        ' Passes the last row and column indexes so only the filled part of the grid is written.
        Call DB_Save_Test(sMatFile, vbTab, iMatAnz, iMatColAnz)
    End Sub

    Public Sub C_Mat_Load(ByVal sMatFile As String)

        Call DB_Load(sMatFile, vbTab)
        bCMaterial_CorrectVersion = False
        If Trim(sDB_Field(0, 0)) = "SYSALIO030-CMaterial" Then
            bCMaterial_CorrectVersion = True
        End If
        iCMatAnz = Val(sDB_Field(0, 1))
        ' Column 2 of the header carries the last assigned ID. C_Mat_Save writes it back to the
        ' same cell.
        iCMat_Last_ID = Val(sDB_Field(0, 2))
        iCMatColAnz = iDB_Field_SpaltenCount

        For i1 = 1 To iCMatAnz
            For i2 = 0 To iCMatColAnz
                sCMat(i1, i2) = sDB_Field(i1, i2)
                If (Len(sCMat(i1, i2)) > 0) AndAlso (Asc(sCMat(i1, i2).Substring(0, 1)) = 10) Then
                    sCMat(i1, i2) = sCMat(i1, i2).Substring(1, sCMat(i1, i2).Length - 1)
                End If
            Next
        Next

    End Sub

    Public Sub C_Mat_Save(ByVal sMatFile As String)
        Erase sDB_Field
        ' Same clearing and fixed grid size as S_Mat_Save; iCMatAnz must stay within row 19999.
        ReDim sDB_Field(19999, 99)

        sDB_Field(0, 0) = "SYSALIO030-CMaterial"
        sDB_Field(0, 1) = iCMatAnz.ToString
        sDB_Field(0, 2) = iCMat_Last_ID.ToString

        For i1 = 1 To iCMatAnz
            For i2 = 0 To iCMatColAnz
                sDB_Field(i1, i2) = sCMat(i1, i2)
            Next
        Next
        Call DB_Save_Test(sMatFile, vbTab, iCMatAnz, iCMatColAnz)
    End Sub


    Public Sub Tmp_Profile_Load(ByVal sFName_TmpProfile As String)
        Dim iLine, k2, k3, k4, k5, k6 As Integer

        Call DB_Load(sFName_TmpProfile, vbTab)

        iLine = 0
        k2 = 0
        k3 = 0
        k4 = 0
        k5 = 0
        k6 = 0

        ' The version text is stored but not checked; loading always proceeds.
        sTmpProfil_Version = Trim(sDB_Field(0, 0))

        ' Two header forms are accepted: a "Count:" cell in column 1 followed by the count in
        ' column 2, or the count directly in column 1.
        If (sDB_Field(0, 1) = "Count:") Then
            iTmpProfil_Anz = Val(sDB_Field(0, 2))
        Else
            iTmpProfil_Anz = Val(sDB_Field(0, 1))
        End If


        For i1 = 1 To iTmpProfil_Anz
            iLine = iLine + 1

            sTmpProfil_GFX(i1) = sDB_Field(iLine, 3)

            iTmpProfil_MiterCutSet(i1) = Val(sDB_Field(iLine, 5))

            'PreCut 4.2.02
            'Immer
            sTmpProfil_GFX(i1) = sDB_Field(iLine, 9)


            iTmpProfil_Standard_AqTyp(i1) = Val(sDB_Field(iLine, 11))
            iTmpProfil_Standard_Dec(i1) = Val(sDB_Field(iLine, 13))
            iTmpProfil_Standard_Start(i1) = Val(sDB_Field(iLine, 15))

            ' Each profile's header row is followed by its name row and short-name row, both read
            ' from column 0 with a leading line feed removed.
            iLine = iLine + 1
            sTmpProfil_Bez(i1) = sDB_Field(iLine, 0)
            If (Asc(sTmpProfil_Bez(i1).Substring(0, 1)) = 10) Then
                sTmpProfil_Bez(i1) = sTmpProfil_Bez(i1).Substring(1, sTmpProfil_Bez(i1).Length - 1)
            End If
            iLine = iLine + 1
            sTmpProfil_BezK(i1) = sDB_Field(iLine, 0)
            If (Asc(sTmpProfil_BezK(i1).Substring(0, 1)) = 10) Then
                sTmpProfil_BezK(i1) = sTmpProfil_BezK(i1).Substring(1, sTmpProfil_BezK(i1).Length - 1)
            End If


            iLine = iLine + 1
            ' The material-count row is followed by one row per material, of which columns 1 to 8
            ' are kept.
            iTmpProfil_MatAnz(i1) = sDB_Field(iLine, 1)
            For k2 = 1 To iTmpProfil_MatAnz(i1)
                iLine = iLine + 1
                For k3 = 1 To 8
                    sTmpProfil_Mat(i1, k2, k3) = sDB_Field(iLine, k3)
                Next
            Next


            iLine = iLine + 1
            iTmpProfil_TypAnz(i1) = Val(sDB_Field(iLine, 1))
            k6 = 0

            'PreCut 3.93 Neuanordnung Typanz und MatAnz
            For k2 = 1 To iTmpProfil_TypAnz(i1)
                ' Type rows are stored flat with materials varying fastest. With 2 types and 3
                ' materials, k6 runs 1 to 6, and type t with material m sits at (t - 1) * MatAnz +
                ' m.
                For k3 = 1 To iTmpProfil_MatAnz(i1)
                    iLine = iLine + 1
                    k6 = k6 + 1
                    For k4 = 0 To 20
                        sTmpProfil_Typ(i1, k6, k4) = sDB_Field(iLine, k4)

                    Next
                Next
            Next


            'PRECUT 4.2.02 TypAnz,GeoTyp,Unit,TypBez,GeoDaten

            iLine = iLine + 1
            ' Four fixed rows follow, each copied with columns 0 to 29 into slots 0 to 3 of
            ' sTmpProfil_GeoTypUnit.
            iTmpProfil_GeoAnz(i1) = Val(sDB_Field(iLine, 1))

            iLine = iLine + 1
            For k4 = 0 To 29
                sTmpProfil_GeoTypUnit(i1, 0, k4) = sDB_Field(iLine, k4)
            Next

            iLine = iLine + 1
            For k4 = 0 To 29
                sTmpProfil_GeoTypUnit(i1, 1, k4) = sDB_Field(iLine, k4)
            Next

            iLine = iLine + 1
            For k4 = 0 To 29
                sTmpProfil_GeoTypUnit(i1, 2, k4) = sDB_Field(iLine, k4)
            Next

            iLine = iLine + 1
            For k4 = 0 To 29
                sTmpProfil_GeoTypUnit(i1, 3, k4) = sDB_Field(iLine, k4)
            Next

            ' One geometry data row is read per type (TypAnz, not GeoAnz). Column 0 loses a
            ' leading line feed and columns 1 to 29 are copied.
            For k2 = 1 To iTmpProfil_TypAnz(i1)
                iLine = iLine + 1
                sTmpProfil_GeoData(i1, k2, 0) = sDB_Field(iLine, 0)
                If (Len(sTmpProfil_GeoData(i1, k2, 0)) > 0) AndAlso (Asc(sTmpProfil_GeoData(i1, k2, 0).Substring(0, 1)) = 10) Then
                    sTmpProfil_GeoData(i1, k2, 0) = sTmpProfil_GeoData(i1, k2, 0).Substring(1, sTmpProfil_GeoData(i1, k2, 0).Length - 1)
                End If

                For k4 = 1 To 29
                    sTmpProfil_GeoData(i1, k2, k4) = sDB_Field(iLine, k4)
                Next
            Next


        Next

    End Sub


    Public Sub S_Profile_Load(ByVal sFName_SProfile As String)
        Dim iLine, k2, k3, k4, k5, k6 As Integer

        Call DB_Load(sFName_SProfile, vbTab)

        iLine = 0
        k2 = 0
        k3 = 0
        k4 = 0
        k5 = 0
        k6 = 0

        bSProfil_CorrectVersion = False
        ' Profiles are parsed only when the tag matches; any other tag goes to S_Profile_Update
        ' instead.
        If Trim(sDB_Field(0, 0)) = "SYSALIO045-SProfile" Then
            bSProfil_CorrectVersion = True

            ' Header values are read from odd columns: the count from column 2 here, then
            ' per-profile values from columns 3 to 15.
            iSProfil_Anz = Val(sDB_Field(0, 2))
            iSProfil_UniqueIDCounter = Val(sDB_Field(0, 4))

            ' Each profile spans 1 + 2 + 1 + MatAnz + 1 + TypAnz*MatAnz + 1 + 4 + TypAnz rows.
            ' With 2 materials and 3 types that is 21 rows, and iLine must advance exactly that
            ' far to reach the next profile.
            For i1 = 1 To iSProfil_Anz
                iLine = iLine + 1

                iSProfil_UniqueID(i1) = Val(sDB_Field(iLine, 3))
                iSProfil_MiterCutSet(i1) = Val(sDB_Field(iLine, 5))
                sSProfil_IconFile(i1) = sDB_Field(iLine, 7)
                sSProfil_GFX(i1) = sDB_Field(iLine, 9)

                iSProfil_Standard_AqTyp(i1) = Val(sDB_Field(iLine, 11))
                iSProfil_Standard_Dec(i1) = Val(sDB_Field(iLine, 13))
                iSProfil_Standard_Start(i1) = Val(sDB_Field(iLine, 15))



                ' The Bez and BezK rows are read side by side (iLine and iLine + 1). Names sit in
                ' columns 1-28, and index 0 holds the placeholder "A".
                iLine = iLine + 1
                sSProfil_Bez(i1, 0) = "A" 'Profil-Bezeichnung
                sSProfil_BezK(i1, 0) = "A"
                For k5 = 1 To iLanguageCount
                    sSProfil_Bez(i1, k5) = sDB_Field(iLine, k5)
                    sSProfil_BezK(i1, k5) = sDB_Field(iLine + 1, k5)
                Next
                ' Column 29 of the short-name row gives iSProfil_BezK_No, and "-" there means 1.
                If (sDB_Field(iLine + 1, 29) = "-") Then
                    iSProfil_BezK_No(i1) = 1

                Else
                    iSProfil_BezK_No(i1) = Val(sDB_Field(iLine + 1, 29))
                End If

                ' Steps past the BezK row, which was already read via iLine + 1.
                iLine = iLine + 1

                iLine = iLine + 1
                iSProfil_MatAnz(i1) = sDB_Field(iLine, 1)
                For k2 = 1 To iSProfil_MatAnz(i1)
                    iLine = iLine + 1
                    For k3 = 1 To 8
                        sSProfil_Mat(i1, k2, k3) = sDB_Field(iLine, k3)
                    Next
                Next

                iLine = iLine + 1
                iSProfil_TypAnz(i1) = Val(sDB_Field(iLine, 1))
                k6 = 0
                For k2 = 1 To iSProfil_TypAnz(i1)
                    For k3 = 1 To iSProfil_MatAnz(i1)
                        iLine = iLine + 1
                        k6 = k6 + 1
                        For k4 = 0 To 20
                            sSProfil_Typ(i1, k6, k4) = sDB_Field(iLine, k4)
                        Next
                    Next
                Next

                iLine = iLine + 1
                iSProfil_GeoAnz(i1) = Val(sDB_Field(iLine, 1))


                ' Columns 2 to 4 of the geometry-count row fill iSProfil_AutoCalc slots 0 to 2. A
                ' "-" is rewritten to "0" in the grid itself before conversion.
                For k2 = 0 To 2
                    If (sDB_Field(iLine, 2 + k2) = "-") Then sDB_Field(iLine, 2 + k2) = "0"
                    iSProfil_AutoCalc(i1, k2) = Val(sDB_Field(iLine, 2 + k2))
                Next


                iLine = iLine + 1
                ' These four rows carry 31 columns (0 to 30), one more than in Tmp_Profile_Load.
                For k4 = 0 To 30
                    sSProfil_GeoTypUnit(i1, 0, k4) = sDB_Field(iLine, k4)
                Next

                iLine = iLine + 1
                For k4 = 0 To 30
                    sSProfil_GeoTypUnit(i1, 1, k4) = sDB_Field(iLine, k4)
                Next

                iLine = iLine + 1
                For k4 = 0 To 30
                    sSProfil_GeoTypUnit(i1, 2, k4) = sDB_Field(iLine, k4)
                Next

                iLine = iLine + 1
                For k4 = 0 To 30
                    sSProfil_GeoTypUnit(i1, 3, k4) = sDB_Field(iLine, k4)
                Next


                ' One data row per type, as in Tmp_Profile_Load, but columns 1 to 30 are copied.
                For k2 = 1 To iSProfil_TypAnz(i1)
                    iLine = iLine + 1
                    sSProfil_GeoData(i1, k2, 0) = sDB_Field(iLine, 0)
                    If (Len(sSProfil_GeoData(i1, k2, 0)) > 0) AndAlso (Asc(sSProfil_GeoData(i1, k2, 0).Substring(0, 1)) = 10) Then
                        sSProfil_GeoData(i1, k2, 0) = sSProfil_GeoData(i1, k2, 0).Substring(1, sSProfil_GeoData(i1, k2, 0).Length - 1)

                    End If
                    For k4 = 1 To 30
                        sSProfil_GeoData(i1, k2, k4) = sDB_Field(iLine, k4)
                    Next
                Next

            Next
        Else
            Call S_Profile_Update()
        End If
    End Sub

    ''' <summary>
    ''' Spreads the first six characters of the input into a 13-character string of "0" and "1".
    ''' Input positions 0, 1, 2, 3, 4 and 5 go to output positions 0, 1, 2, 5, 8 and 11, and all
    ''' other output positions are "0". Any character other than "1" becomes "0". For example,
    ''' "110101" gives "1100010000010". Input shorter than six characters makes Substring throw.
    ''' </summary>
    Public Function LL_Converter_V45(ByVal sLL_Tmp As String)
        Dim sLL_Tmp2 As String
        sLL_Tmp2 = "0"
        If sLL_Tmp.Substring(0, 1) = "1" Then
            sLL_Tmp2 = "1"
        End If

        If sLL_Tmp.Substring(1, 1) = "1" Then
            sLL_Tmp2 = sLL_Tmp2 & "1"
        Else
            sLL_Tmp2 = sLL_Tmp2 & "0"
        End If
        If sLL_Tmp.Substring(2, 1) = "1" Then
            sLL_Tmp2 = sLL_Tmp2 & "1"
        Else
            sLL_Tmp2 = sLL_Tmp2 & "0"
        End If
        sLL_Tmp2 = sLL_Tmp2 & "0"
        sLL_Tmp2 = sLL_Tmp2 & "0"
        If sLL_Tmp.Substring(3, 1) = "1" Then
            sLL_Tmp2 = sLL_Tmp2 & "1"
        Else
            sLL_Tmp2 = sLL_Tmp2 & "0"
        End If
        sLL_Tmp2 = sLL_Tmp2 & "0"
        sLL_Tmp2 = sLL_Tmp2 & "0"
        If sLL_Tmp.Substring(4, 1) = "1" Then
            sLL_Tmp2 = sLL_Tmp2 & "1"
        Else
            sLL_Tmp2 = sLL_Tmp2 & "0"
        End If
        sLL_Tmp2 = sLL_Tmp2 & "0"
        sLL_Tmp2 = sLL_Tmp2 & "0"
        If sLL_Tmp.Substring(5, 1) = "1" Then
            sLL_Tmp2 = sLL_Tmp2 & "1"
        Else
            sLL_Tmp2 = sLL_Tmp2 & "0"
        End If
        sLL_Tmp2 = sLL_Tmp2 & "0"
        Return sLL_Tmp2
    End Function

End Module

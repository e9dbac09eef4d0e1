' Writes the brass profile tables into the shared row-and-column buffer sDB_Field and passes it to
' DB_Save_Test, and reads a C profile file through DB_Load from that same buffer back into the C
' profile tables. Both routines walk the same block for each profile: an ID row, a name row and a
' short-name row, a MAT row with its material rows, a TYP row with one row per type and material
' pair, a GEO row, four geometry header rows and one geometry row per type. The row cursor
' iDB_ReihenZahl moves in the same order on both sides, so a layout change in one routine must be
' mirrored in the other. A file whose tag is not SYSALIO045-CProfile has column 17 of every type
' row converted. SYSALIO030 files also get their picture paths and single names migrated, and the
' loaded tables are then saved to a fixed file in the user data folder.
Partial Module mdl_basic_ini
    ''' <summary>
    ''' Builds the whole file image from the brass tables for profiles 1 to iBrassProfil_Anz, then
    ''' hands the buffer, a tab and the final row index to DB_Save_Test. With a count of 0, only the
    ''' header row is filled and the cursor stays at 0. It also changes state outside the buffer: it
    ''' seeds iBrassProfil_UniqueIDCounter when that is 0, and it overwrites four cells of
    ''' sBrassProfil_GeoTypUnit for each profile.
    ''' </summary>
    Public Sub Brass_Profile_Save(ByVal sFName_BrassProfile As String)
        ' Row cursor: row 0 is the header, and each block starts on the row after the previous
        ' block. Example with 3 materials and 2 types: 1 ID, 2 name, 1 MAT, 3 material, 1 TYP, 6
        ' type, 1 GEO, 4 geometry header and 2 geometry rows make a block of 21 rows.
        Dim iDB_ReihenZahl As Integer = 0
        Dim iProfilCounter As Integer
        Dim iMatCounter As Integer
        Dim iTypCounter As Integer
        Dim iTypMatCounter As Integer
        Dim iField As Integer
        Dim iDBIndex As Integer

        ' sFName is not local, so this path stays set after the call returns.
        sFName = sFName_BrassProfile

        ' Dropping and redimensioning gives a fresh buffer of rows 0 to 50000 and columns 0 to
        ' 100, so no cell from an earlier load or save survives into this file.
        sDB_Field = Nothing
        ReDim sDB_Field(50000, 100)
        '###### Header
        sDB_Field(0, 0) = "SYSALIO045-BrassProfile"
        sDB_Field(0, 1) = "Count:"
        sDB_Field(0, 2) = iBrassProfil_Anz.ToString
        sDB_Field(0, 3) = "UID_Count:"
        ' A zero counter is seeded with the profile count; for example, 12 profiles give 12. The
        ' table variable itself keeps that new value.
        If iBrassProfil_UniqueIDCounter = 0 Then iBrassProfil_UniqueIDCounter = iBrassProfil_Anz
        sDB_Field(0, 4) = iBrassProfil_UniqueIDCounter.ToString
        sDB_Field(0, 5) = "Version:"
        sDB_Field(0, 6) = iDB_FileVersion.ToString

        '###### Profil
        For iProfilCounter = 1 To iBrassProfil_Anz
            ' First row of the block: labels sit in even columns and values in odd columns.
            ' C_Profile_Load reads only the values in columns 3 to 15, so the ID in column 1 is
            ' written but never read back.
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            sDB_Field(iDB_ReihenZahl, 0) = "ID:"
            sDB_Field(iDB_ReihenZahl, 1) = iProfilCounter.ToString
            '###### > iUID etc.
            sDB_Field(iDB_ReihenZahl, 2) = "UID:"
            sDB_Field(iDB_ReihenZahl, 3) = iBrassProfil_UniqueID(iProfilCounter)
            sDB_Field(iDB_ReihenZahl, 4) = "MC-Set:"
            sDB_Field(iDB_ReihenZahl, 5) = iBrassProfil_MiterCutSet(iProfilCounter).ToString
            sDB_Field(iDB_ReihenZahl, 6) = "Icon:"
            sDB_Field(iDB_ReihenZahl, 7) = sBrassProfil_IconFile(iProfilCounter)
            sDB_Field(iDB_ReihenZahl, 8) = "GFX:"
            sDB_Field(iDB_ReihenZahl, 9) = sBrassProfil_GFX(iProfilCounter)
            sDB_Field(iDB_ReihenZahl, 10) = "S-AqTyp:"
            sDB_Field(iDB_ReihenZahl, 11) = iBrassProfil_Standard_AqTyp(iProfilCounter).ToString
            sDB_Field(iDB_ReihenZahl, 12) = "S-Dec:"
            sDB_Field(iDB_ReihenZahl, 13) = iBrassProfil_Standard_Dec(iProfilCounter).ToString
            sDB_Field(iDB_ReihenZahl, 14) = "S-Start:"
            sDB_Field(iDB_ReihenZahl, 15) = iBrassProfil_Standard_Start(iProfilCounter).ToString

            '###### Bez etc.
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            ' Two rows marked A: the first holds the names and the second the short names, one
            ' column per language from 1 to iLanguageCount. The second row is addressed as
            ' iDB_ReihenZahl + 1 because the cursor has not moved yet.
            sDB_Field(iDB_ReihenZahl, 0) = "A"
            sDB_Field(iDB_ReihenZahl + 1, 0) = "A"
            For iField = 1 To iLanguageCount
                sDB_Field(iDB_ReihenZahl, iField) = sBrassProfil_Bez(iProfilCounter, iField)
                sDB_Field(iDB_ReihenZahl + 1, iField) = sBrassProfil_BezK(iProfilCounter, iField)
            Next
            ' Column 29 of the short-name row carries the short-name number; C_Profile_Load reads
            ' a '-' there as 1.
            sDB_Field(iDB_ReihenZahl + 1, 29) = iBrassProfil_BezK_No(iProfilCounter).ToString
            ' Two steps: one past the short-name row and one onto the row that takes the MAT
            ' marker.
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            '####### Mat...
            sDB_Field(iDB_ReihenZahl, 0) = "MAT"
            ' MAT row holds the material count in column 1. It is followed by one row per
            ' material, tagged M1, M2 and so on, with eight values in columns 1 to 8.
            sDB_Field(iDB_ReihenZahl, 1) = iBrassProfil_MatAnz(iProfilCounter)
            For iMatCounter = 1 To iBrassProfil_MatAnz(iProfilCounter)
                iDB_ReihenZahl = iDB_ReihenZahl + 1
                For iField = 1 To 8
                    sDB_Field(iDB_ReihenZahl, 0) = "M" & iMatCounter.ToString
                    sDB_Field(iDB_ReihenZahl, iField) = sBrassProfil_Mat(iProfilCounter, iMatCounter, iField)
                Next iField
            Next iMatCounter
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            '####### Typ...
            sDB_Field(iDB_ReihenZahl, 0) = "TYP"
            ' The TYP row holds the type count in column 1. The rows after it are written type by
            ' type, and within each type material by material.
            sDB_Field(iDB_ReihenZahl, 1) = iBrassProfil_TypAnz(iProfilCounter).ToString
            ' iDBIndex numbers the type rows across all types of this profile. Type t with
            ' material m lands on index (t-1)*MatAnz+m; for example, with 3 materials, type 2 and
            ' material 1 is index 4. Each row copies columns 0 to 20 unchanged.
            iDBIndex = 0
            For iTypCounter = 1 To iBrassProfil_TypAnz(iProfilCounter)
                For iTypMatCounter = 1 To iBrassProfil_MatAnz(iProfilCounter)
                    iDB_ReihenZahl = iDB_ReihenZahl + 1
                    iDBIndex = iDBIndex + 1
                    For iField = 0 To 20
                        sDB_Field(iDB_ReihenZahl, iField) = sBrassProfil_Typ(iProfilCounter, iDBIndex, iField)
                    Next iField
                Next iTypMatCounter
            Next iTypCounter

            '###### Version 2.0c
            '####### Typ-Groups...
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            ' GEO row: the geometry count goes in column 1 and the three AutoCalc values in
            ' columns 2 to 4.
            sDB_Field(iDB_ReihenZahl, 0) = "GEO"
            sDB_Field(iDB_ReihenZahl, 1) = iBrassProfil_GeoAnz(iProfilCounter).ToString
            For iField = 0 To 2
                sDB_Field(iDB_ReihenZahl, 2 + iField) = iBrassProfil_AutoCalc(iProfilCounter, iField).ToString
            Next iField
            ' Column 0 of the four GeoTypUnit rows is set to fixed values in the profile table
            ' itself before copying. These cells therefore read "0", "Bez", "0" and "-" in every
            ' saved block.
            sBrassProfil_GeoTypUnit(iProfilCounter, 0, 0) = "0"
            sBrassProfil_GeoTypUnit(iProfilCounter, 1, 0) = "Bez"
            sBrassProfil_GeoTypUnit(iProfilCounter, 2, 0) = "0"
            sBrassProfil_GeoTypUnit(iProfilCounter, 3, 0) = "-"

            ' Four rows of 31 columns, written in the order 0 to 3 that C_Profile_Load reads back.
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            For iField = 0 To 30
                sDB_Field(iDB_ReihenZahl, iField) = sBrassProfil_GeoTypUnit(iProfilCounter, 0, iField)
            Next iField
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            For iField = 0 To 30
                sDB_Field(iDB_ReihenZahl, iField) = sBrassProfil_GeoTypUnit(iProfilCounter, 1, iField)
            Next iField
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            For iField = 0 To 30
                sDB_Field(iDB_ReihenZahl, iField) = sBrassProfil_GeoTypUnit(iProfilCounter, 2, iField)
            Next iField
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            For iField = 0 To 30
                sDB_Field(iDB_ReihenZahl, iField) = sBrassProfil_GeoTypUnit(iProfilCounter, 3, iField)
            Next iField
            ' One geometry row per type, not per type and material, so this section has TypAnz
            ' rows and closes the block.
            For iTypCounter = 1 To iBrassProfil_TypAnz(iProfilCounter)
                iDB_ReihenZahl = iDB_ReihenZahl + 1
                For iField = 0 To 30
                    sDB_Field(iDB_ReihenZahl, iField) = sBrassProfil_GeoData(iProfilCounter, iTypCounter, iField)
                Next iField
            Next iTypCounter


        Next iProfilCounter

        '###### Neues Format 
        DB_Save_Test(sFName, vbTab, iDB_ReihenZahl, 30)

    End Sub
    ''' <summary>
    ''' Loads the file through DB_Load with a tab separator and reads the rows it leaves in
    ''' sDB_Field into the C profile tables, following the block order Brass_Profile_Save writes.
    ''' Only the text tag in row 0, column 0 selects the version path; the version number in column
    ''' 6 is not read.
    ''' </summary>
    Public Sub C_Profile_Load(ByVal sFName_CProfile As String)
        Dim iDB_ReihenZahl As Integer = 0
        Dim iProfilCounter As Integer
        Dim iMatCounter As Integer
        Dim iTypCounter As Integer
        Dim iTypMatCounter As Integer
        Dim iField As Integer
        Dim iDBIndex As Integer
        '##############################################################################################################################
        '############## C-Profile-Section    #########################################################################################
        '##############################################################################################################################

        DB_Load(sFName_CProfile, vbTab)
        ' Reset on each call so a flag from an earlier load cannot carry over. It stays False both
        ' for SYSALIO030 files and for any unrecognised tag.
        bCProfil_CorrectVersion = False
        'Version herausfiltern 
        If Trim(sDB_Field(0, 0)) = "SYSALIO045-CProfile" Then bCProfil_CorrectVersion = True

        '###### Header
        iCProfil_Anz = Val(sDB_Field(0, 2))
        ' The profile count and UID counter come from header columns 2 and 4 through Val, which
        ' takes the leading number of the text.
        iCProfil_UniqueIDCounter = Val(sDB_Field(0, 4))
        '###### Profil
        For iProfilCounter = 1 To iCProfil_Anz
            ' Each block begins with its ID row. Profiles are numbered by their position in the
            ' file, not by the ID stored in column 1.
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            '###### > iUID etc.
            iCProfil_UniqueID(iProfilCounter) = Val(sDB_Field(iDB_ReihenZahl, 3))
            iCProfil_MiterCutSet(iProfilCounter) = Val(sDB_Field(iDB_ReihenZahl, 5))
            sCProfil_IconFile(iProfilCounter) = sDB_Field(iDB_ReihenZahl, 7)
            sCProfil_GFX(iProfilCounter) = sDB_Field(iDB_ReihenZahl, 9)
            iCProfil_Standard_AqTyp(iProfilCounter) = Val(sDB_Field(iDB_ReihenZahl, 11))
            iCProfil_Standard_Dec(iProfilCounter) = Val(sDB_Field(iDB_ReihenZahl, 13))
            iCProfil_Standard_Start(iProfilCounter) = Val(sDB_Field(iDB_ReihenZahl, 15))
            ' Reverse lookup from UID to profile position; if two profiles share a UID, the later
            ' one wins. The UID value must lie within the bounds of iCProfil_UID_Field.
            iCProfil_UID_Field(iCProfil_UniqueID(iProfilCounter)) = iProfilCounter

            '###### Achtung: nur mit version 4.0 
            If Not bCProfil_CorrectVersion Then
                ' The picture remap and the single-name layout below apply only to SYSALIO030 files.
                ' Other non-current headers are read in the current column layout.
                If Trim(sDB_Field(0, 0)) = "SYSALIO030-CProfile" Then

                    ' Matching is by exact string against paths built from the current
                    ' Application.StartupPath. A path stored under another folder, or a picture
                    ' not listed, therefore matches no Case and is kept as it is. Several old
                    ' bitmaps map to one PNG; for example, 02_09 to 02_12 all become ipe.png.
                    Select Case sCProfil_GFX(iProfilCounter)
                        Case Application.StartupPath & "\gfx\p_gfx\02_00.bmp",   'hreis links
                             Application.StartupPath & "\gfx\p_gfx\02_03.bmp"    'hreis links
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\hpq.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_01.bmp",   'hreis rechtc
                             Application.StartupPath & "\gfx\p_gfx\02_04.bmp"    'hreis rechtc
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\hpr.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_02.bmp",   'runds
                             Application.StartupPath & "\gfx\p_gfx\02_05.bmp",   'runds
                             Application.StartupPath & "\gfx\p_gfx\02_28.bmp",   'runds
                             Application.StartupPath & "\gfx\p_gfx\02_29.bmp",   'runds
                             Application.StartupPath & "\gfx\p_gfx\02_30.bmp",   'runds
                             Application.StartupPath & "\gfx\p_gfx\r_103.bmp"    'runds
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\rohr.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_06.bmp"    'rupn
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\upn.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_07.bmp"    'rupe
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\upe.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_08.bmp"    'ripn
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\ipn.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_09.bmp",   'ripe1
                             Application.StartupPath & "\gfx\p_gfx\02_10.bmp",   'ripe2
                             Application.StartupPath & "\gfx\p_gfx\02_11.bmp",   'ripe3
                             Application.StartupPath & "\gfx\p_gfx\02_12.bmp"    'ripe4
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\ipe.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_13.bmp"    'rt
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\t.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_14.bmp"    'rznp
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\znp.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_15.bmp"    'rksch
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\kranschiene.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_16.bmp"    'rwl
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\lg.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_17.bmp"    'rwul
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\lu.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_18.bmp"    'rwls
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\lg-s.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_19.bmp"    'rwuls
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\lu-s.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_20.bmp",   'Rf1
                             Application.StartupPath & "\gfx\p_gfx\02_21.bmp",   'Rf2
                             Application.StartupPath & "\gfx\p_gfx\02_23.bmp",   'Rf3
                             Application.StartupPath & "\gfx\p_gfx\f_101.bmp"    'rf
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\flach.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_22.bmp",   'Rv1
                             Application.StartupPath & "\gfx\p_gfx\v_101.bmp"    'rv
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\vkt.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_24.bmp",   'rs1
                             Application.StartupPath & "\gfx\p_gfx\s_101.bmp"    'rs2
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\skt.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_25.bmp",    'ro1
                             Application.StartupPath & "\gfx\p_gfx\r_101.bmp"     'Ro2
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\rund.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_26.bmp",    'rhr
                             Application.StartupPath & "\gfx\p_gfx\hr_101.bmp"    'rhr-s
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\halbrund.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_27.bmp",    'rwr
                             Application.StartupPath & "\gfx\p_gfx\hr_102.bmp"    'rwr-s
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\flachrund.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_31.bmp"    'bst
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\betonstabstahl.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_32.bmp",
                             Application.StartupPath & "\gfx\p_gfx\r_104.bmp"    'hreis links
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\hpq-s.png"
                        Case Application.StartupPath & "\gfx\p_gfx\02_33.bmp",   'hreis rechtc
                             Application.StartupPath & "\gfx\p_gfx\r_105.bmp"    'hreis rechtc
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\hpr-s.png"

                        Case Application.StartupPath & "\gfx\p_gfx\02_39.bmp",    't-s
                             Application.StartupPath & "\gfx\p_gfx\t_103.bmp"    't
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\t-s.png"

                        Case Application.StartupPath & "\gfx\p_gfx\u_103.bmp"    'u-s
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\u-s.png"
                        Case Application.StartupPath & "\gfx\p_gfx\z_102.bmp"    'z-s
                            sCProfil_GFX(iProfilCounter) = Application.StartupPath & "\gfx\p_gfx\z-s.png"

                    End Select
                End If
            End If

            '###### Bez etc.
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            ' Index 0 of both name tables gets the same A marker that the file rows carry in
            ' column 0.
            sCProfil_Bez(iProfilCounter, 0) = "A"
            sCProfil_BezK(iProfilCounter, 0) = "A"

            If Not bCProfil_CorrectVersion Then
                If Trim(sDB_Field(0, 0)) = "SYSALIO030-CProfile" Then
                    ' SYSALIO030 rows keep a single name in column 0 instead of one per language.
                    ' A leading line feed (code 10) is cut off, so a cell holding a line feed
                    ' followed by ABC becomes ABC, and that text is copied to every language.
                    Dim sProfil1 As String = sDB_Field(iDB_ReihenZahl, 0)
                    If Asc(sProfil1.Substring(0, 1)) = 10 Then
                        sProfil1 = sProfil1.Substring(1, sProfil1.Length - 1)
                    End If

                    Dim sProfilK1 As String = sDB_Field(iDB_ReihenZahl + 1, 0)
                    If Asc(sProfilK1.Substring(0, 1)) = 10 Then
                        sProfilK1 = sProfilK1.Substring(1, sProfilK1.Length - 1)
                    End If

                    For iField = 1 To iLanguageCount
                        sCProfil_Bez(iProfilCounter, iField) = sProfil1
                        sCProfil_BezK(iProfilCounter, iField) = sProfilK1
                    Next
                    ' A '-' in column 29 means no short-name number was stored and is read as 1;
                    ' any other text goes through Val.
                    If sDB_Field(iDB_ReihenZahl + 1, 29) = "-" Then ' Neue Profle
                        iCProfil_BezK_No(iProfilCounter) = 1
                    Else
                        iCProfil_BezK_No(iProfilCounter) = Val(sDB_Field(iDB_ReihenZahl + 1, 29))
                    End If
                Else
                    ' Non-current headers other than SYSALIO030 are read in the current layout,
                    ' with one column per language.
                    For iField = 1 To iLanguageCount
                        sCProfil_Bez(iProfilCounter, iField) = sDB_Field(iDB_ReihenZahl, iField)
                        sCProfil_BezK(iProfilCounter, iField) = sDB_Field(iDB_ReihenZahl + 1, iField)
                    Next
                    If sDB_Field(iDB_ReihenZahl + 1, 29) = "-" Then ' Neue Profle
                        iCProfil_BezK_No(iProfilCounter) = 1
                    Else
                        iCProfil_BezK_No(iProfilCounter) = Val(sDB_Field(iDB_ReihenZahl + 1, 29))
                    End If

                End If
            Else
                For iField = 1 To iLanguageCount
                    sCProfil_Bez(iProfilCounter, iField) = sDB_Field(iDB_ReihenZahl, iField)
                    sCProfil_BezK(iProfilCounter, iField) = sDB_Field(iDB_ReihenZahl + 1, iField)
                Next
                If sDB_Field(iDB_ReihenZahl + 1, 29) = "-" Then ' Neue Profle
                    iCProfil_BezK_No(iProfilCounter) = 1
                Else
                    iCProfil_BezK_No(iProfilCounter) = Val(sDB_Field(iDB_ReihenZahl + 1, 29))
                End If

            End If
            ' Moves past the short-name row onto the MAT row, mirroring the two steps in
            ' Brass_Profile_Save.
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            '####### Mat...
            iCProfil_MatAnz(iProfilCounter) = sDB_Field(iDB_ReihenZahl, 1)
            ' Material values come from columns 1 to 8. The M tag in column 0 is not checked, so
            ' only the count in the MAT row decides how many rows are consumed.
            For iMatCounter = 1 To iCProfil_MatAnz(iProfilCounter)
                iDB_ReihenZahl = iDB_ReihenZahl + 1
                For iField = 1 To 8
                    sCProfil_Mat(iProfilCounter, iMatCounter, iField) = sDB_Field(iDB_ReihenZahl, iField)
                Next iField
            Next iMatCounter
            ' Moves onto the TYP row, whose column 1 holds the type count.
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            '####### Typ...
            iCProfil_TypAnz(iProfilCounter) = Val(sDB_Field(iDB_ReihenZahl, 1))
            ' Uses the same indexing as the save. With 2 types and 3 materials, the loop consumes
            ' six rows and fills indices 1 to 6, so a wrong count in either row shifts every later
            ' row of the block.
            iDBIndex = 0
            '######## DB-Index
            For iTypCounter = 1 To iCProfil_TypAnz(iProfilCounter)
                For iTypMatCounter = 1 To iCProfil_MatAnz(iProfilCounter)
                    iDB_ReihenZahl = iDB_ReihenZahl + 1
                    iDBIndex = iDBIndex + 1
                    For iField = 0 To 20
                        sCProfil_Typ(iProfilCounter, iDBIndex, iField) = sDB_Field(iDB_ReihenZahl, iField)
                    Next iField
                    '###### Konvertierung m2 nach lfm2 für die Leistung
                    If Not bCProfil_CorrectVersion Then
                        ' Runs for every header other than SYSALIO045-CProfile, not only SYSALIO030, once
                        ' per type-material row. Only column 17 is passed through
                        ' LL_Converter_V45.
                        sCProfil_Typ(iProfilCounter, iDBIndex, 17) = LL_Converter_V45(sCProfil_Typ(iProfilCounter, iDBIndex, 17))
                    End If
                Next iTypMatCounter
            Next iTypCounter


            '###### Version 2.0c
            '####### Typ-Groups...
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            ' GEO row: the geometry count is in column 1 and the AutoCalc values are in columns 2
            ' to 4.
            iCProfil_GeoAnz(iProfilCounter) = Val(sDB_Field(iDB_ReihenZahl, 1))
            For iField = 0 To 2
                ' A '-' in an AutoCalc cell is rewritten to "0" in the buffer itself before Val
                ' reads it. Afterward, the table holds 0 and sDB_Field holds "0".
                If sDB_Field(iDB_ReihenZahl, 2 + iField) = "-" Then
                    sDB_Field(iDB_ReihenZahl, 2 + iField) = "0"
                End If
                iCProfil_AutoCalc(iProfilCounter, iField) = Val(sDB_Field(iDB_ReihenZahl, 2 + iField))
            Next iField
            '0 = Header
            '1 = Bezeichnungen
            '2 = Wetrte
            '3 = Eigenschaft (Folgen/Keins / Auto-Berechnen: max / min)

            iDB_ReihenZahl = iDB_ReihenZahl + 1
            ' Four GeoTypUnit rows of 31 columns each, copied unchanged in the order 0 to 3.
            For iField = 0 To 30
                sCProfil_GeoTypUnit(iProfilCounter, 0, iField) = sDB_Field(iDB_ReihenZahl, iField)
            Next iField
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            For iField = 0 To 30
                sCProfil_GeoTypUnit(iProfilCounter, 1, iField) = sDB_Field(iDB_ReihenZahl, iField)
            Next iField
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            For iField = 0 To 30
                sCProfil_GeoTypUnit(iProfilCounter, 2, iField) = sDB_Field(iDB_ReihenZahl, iField)
            Next iField
            iDB_ReihenZahl = iDB_ReihenZahl + 1
            For iField = 0 To 30
                sCProfil_GeoTypUnit(iProfilCounter, 3, iField) = sDB_Field(iDB_ReihenZahl, iField)
            Next iField
            ' One geometry row per type ends the block, so the next profile's ID row follows
            ' directly.
            For iTypCounter = 1 To iCProfil_TypAnz(iProfilCounter)
                iDB_ReihenZahl = iDB_ReihenZahl + 1
                ' Column 0 is copied on its own so the line-feed strip below can act on it before
                ' columns 1 to 30 are filled.
                sCProfil_GeoData(iProfilCounter, iTypCounter, 0) = sDB_Field(iDB_ReihenZahl, 0)
                ' This strip runs for every version; an empty column 0 is kept as it is.
                If Len(sCProfil_GeoData(iProfilCounter, iTypCounter, 0)) > 0 AndAlso Asc(sCProfil_GeoData(iProfilCounter, iTypCounter, 0).Substring(0, 1)) = 10 Then
                    sCProfil_GeoData(iProfilCounter, iTypCounter, 0) = sCProfil_GeoData(iProfilCounter, iTypCounter, 0).Substring(1, sCProfil_GeoData(iProfilCounter, iTypCounter, 0).Length - 1)
                End If
                For iField = 1 To 30
                    sCProfil_GeoData(iProfilCounter, iTypCounter, iField) = sDB_Field(iDB_ReihenZahl, iField)
                Next iField
            Next iTypCounter

        Next iProfilCounter
        ' Every header other than SYSALIO045-CProfile ends here, unrecognised ones included. The
        ' result is written to sfp-04.rdb in the user data folder, not back to sFName_CProfile, so
        ' the source file keeps its old content.
        If Not bCProfil_CorrectVersion Then C_Profile_Save(sUserDataFolder & "\sfp-04.rdb")
    End Sub
End Module

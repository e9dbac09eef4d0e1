' Builds extended material lists for the steel, stainless, aluminium and brass profile tables and
' saves each table to its own file under sAppDataFolder. Each MatExtender_* sub loads the material
' table, copies eight fields per record into sME_Mat and then adds chosen records to profiles. For
' each one it sets the shared iSBiProfilID and calls an add routine with a row number in sME_Mat.
' The add routines read that shared ID and rebuild the profile's type rows so that every type gets
' an extra row for the new material. Because the ID is shared state, it must be set before each
' call, and calls are cumulative: each one raises the profile's material count, which the next
' call builds on.
Partial Module mdl_sysalio_sandbox_tools


    '============
    Public Sub SProfil_Backup()
        '============
        Dim lProfile As Int32
        Dim lMat As Int32
        Dim lGeo As Int32


        ' The bounds come from the profile count and each profile's own material count, and the
        ' inner index runs over eight slots, matching the eight material fields that the add
        ' routines copy.
        For lProfile = 1 To iSProfil_Anz
            For lMat = 1 To iSProfil_MatAnz(lProfile)
                For lGeo = 1 To 8

                Next

            Next


        Next



    End Sub


    '============
    Public Sub MatExtender_S()
        '============
        Dim lX As Int32
        Dim sBuff As String

        ' The folder goes into the shared sMatPath, which is also passed to the load call below.
        sMatPath = "C:\Users\jdoe\AppData\Roaming\ExampleVendor"

        ' The copy loop below reads sMat and iMatAnz as they stand after this load.
        S_Mat_Load(sMatPath)

        ' Each loaded record becomes one row of sME_Mat with eight fields, kept at the same row
        ' index. The row numbers passed to MatExtender_AddMaterial_SProfil below are indices into
        ' this table.
        For lX = 1 To iMatAnz
            'Name
            sME_Mat(lX, 1) = sMat(lX, 2)
            'MC
            sME_Mat(lX, 2) = sMat(lX, 3)
            'Dichte
            sBuff = Replace(sMat(lX, 9), ",", ".")
            ' Val only accepts a dot as decimal separator and stops at a comma, so "7,85" would
            ' read as 7. After the swap, the add routine's Val reads 7.85.
            sME_Mat(lX, 3) = sBuff
            'Preisfaktor
            sME_Mat(lX, 4) = "2"
            'StangenLaenge
            sME_Mat(lX, 5) = sMat(lX, 10)
            'Preissatz
            sME_Mat(lX, 6) = sMat(lX, 16)
            'Anmerkung
            sME_Mat(lX, 7) = "-"
            'Volumengewicht
            sME_Mat(lX, 8) = sMat(lX, 21)
        Next

        ' The add routine takes its target profile from this shared variable, not from a
        ' parameter, so the ID must be set before each group of calls.
        iSBiProfilID = 1
        ' Each call appends one material. The second call sees the material count already raised
        ' by the first, so it copies the first new row along with the existing ones.
        MatExtender_AddMaterial_SProfil(197)
        MatExtender_AddMaterial_SProfil(198)

        iSBiProfilID = 2
        MatExtender_AddMaterial_SProfil(197)
        MatExtender_AddMaterial_SProfil(198)

        iSBiProfilID = 3
        MatExtender_AddMaterial_SProfil(197)
        MatExtender_AddMaterial_SProfil(198)

        iSBiProfilID = 4
        MatExtender_AddMaterial_SProfil(197)
        MatExtender_AddMaterial_SProfil(198)

        iSBiProfilID = 5
        MatExtender_AddMaterial_SProfil(197)
        MatExtender_AddMaterial_SProfil(198)

        iSBiProfilID = 6
        MatExtender_AddMaterial_SProfil(197)
        MatExtender_AddMaterial_SProfil(198)

        iSBiProfilID = 7
        MatExtender_AddMaterial_SProfil(196)

        iSBiProfilID = 8
        MatExtender_AddMaterial_SProfil(196)

        iSBiProfilID = 9
        MatExtender_AddMaterial_SProfil(196)

        iSBiProfilID = 10
        MatExtender_AddMaterial_SProfil(196)

        iSBiProfilID = 11
        MatExtender_AddMaterial_SProfil(196)

        iSBiProfilID = 12
        MatExtender_AddMaterial_SProfil(196)

        iSBiProfilID = 13
        MatExtender_AddMaterial_SProfil(196)

        ' An ID with no following call adds nothing. Only the value current at a call counts, so
        ' after 15, 16 and 17 the call below goes to profile 17 alone.
        iSBiProfilID = 14

        'fehlende Profile

        iSBiProfilID = 15
        iSBiProfilID = 16
        iSBiProfilID = 17

        MatExtender_AddMaterial_SProfil(196)

        iSBiProfilID = 18
        MatExtender_AddMaterial_SProfil(196)

        iSBiProfilID = 19

        iSBiProfilID = 20

        iSBiProfilID = 21
        ' Six materials go to profile 21 in this order, and they take the next material numbers in
        ' sequence.
        MatExtender_AddMaterial_SProfil(199)
        MatExtender_AddMaterial_SProfil(200)
        MatExtender_AddMaterial_SProfil(43)
        MatExtender_AddMaterial_SProfil(46)
        MatExtender_AddMaterial_SProfil(201)
        MatExtender_AddMaterial_SProfil(204)

        iSBiProfilID = 22
        MatExtender_AddMaterial_SProfil(196)

        iSBiProfilID = 23
        MatExtender_AddMaterial_SProfil(199)
        MatExtender_AddMaterial_SProfil(200)
        MatExtender_AddMaterial_SProfil(43)
        MatExtender_AddMaterial_SProfil(46)
        MatExtender_AddMaterial_SProfil(201)
        MatExtender_AddMaterial_SProfil(204)

        iSBiProfilID = 24
        MatExtender_AddMaterial_SProfil(196)

        iSBiProfilID = 25


        iSBiProfilID = 26
        MatExtender_AddMaterial_SProfil(199)
        MatExtender_AddMaterial_SProfil(200)
        MatExtender_AddMaterial_SProfil(43)
        MatExtender_AddMaterial_SProfil(46)
        MatExtender_AddMaterial_SProfil(201)
        MatExtender_AddMaterial_SProfil(202)
        MatExtender_AddMaterial_SProfil(203)
        MatExtender_AddMaterial_SProfil(204)

        iSBiProfilID = 27


        iSBiProfilID = 28


        iSBiProfilID = 29


        iSBiProfilID = 30


        iSBiProfilID = 31
        iSBiProfilID = 32

        iSBiProfilID = 33
        MatExtender_AddMaterial_SProfil(205)
        MatExtender_AddMaterial_SProfil(44)

        iSBiProfilID = 34
        MatExtender_AddMaterial_SProfil(205)
        MatExtender_AddMaterial_SProfil(44)
        MatExtender_AddMaterial_SProfil(77)
        MatExtender_AddMaterial_SProfil(213)

        iSBiProfilID = 35
        MatExtender_AddMaterial_SProfil(44)
        MatExtender_AddMaterial_SProfil(77)
        MatExtender_AddMaterial_SProfil(213)

        iSBiProfilID = 36
        MatExtender_AddMaterial_SProfil(206)
        MatExtender_AddMaterial_SProfil(207)
        MatExtender_AddMaterial_SProfil(208)
        MatExtender_AddMaterial_SProfil(209)
        MatExtender_AddMaterial_SProfil(210)
        MatExtender_AddMaterial_SProfil(211)
        MatExtender_AddMaterial_SProfil(212)

        'fehlende Profile

        iSBiProfilID = 37
        iSBiProfilID = 38
        iSBiProfilID = 39

        ' The save runs only after every addition, so the file holds all extended profiles at
        ' once; the message box then blocks until the user closes it.
        S_Profile_Save(sAppDataFolder & "\x_s_profile.rdb")

        MsgBox("x_s_profile.rdb - done.")


    End Sub

    '================
    Public Sub MatExtender_VA()
        '================
        Dim lX As Int32
        Dim sBuff As String

        ' This matches MatExtender_S, but the rows are added to the stainless tables through
        ' MatExtender_AddMaterial_VAProfil.
        sMatPath = "C:\Users\jdoe\AppData\Roaming\ExampleVendor"

        S_Mat_Load(sMatPath)

        For lX = 1 To iMatAnz
            'Name
            sME_Mat(lX, 1) = sMat(lX, 2)
            'MC
            sME_Mat(lX, 2) = sMat(lX, 3)
            'Dichte
            sBuff = Replace(sMat(lX, 9), ",", ".")
            sME_Mat(lX, 3) = sBuff
            'Preisfaktor
            sME_Mat(lX, 4) = "2"
            'StangenLaenge
            sME_Mat(lX, 5) = sMat(lX, 10)
            'Preissatz
            sME_Mat(lX, 6) = sMat(lX, 16)
            'Anmerkung
            sME_Mat(lX, 7) = "-"
            'Volumengewicht
            sME_Mat(lX, 8) = sMat(lX, 21)
        Next

        ' The first call for profile 1 becomes the profile's next material number, and each later
        ' call numbers up by one.
        iSBiProfilID = 1
        MatExtender_AddMaterial_VAProfil(214)
        MatExtender_AddMaterial_VAProfil(162)
        MatExtender_AddMaterial_VAProfil(170)
        MatExtender_AddMaterial_VAProfil(173)

        iSBiProfilID = 2
        MatExtender_AddMaterial_VAProfil(162)
        MatExtender_AddMaterial_VAProfil(173)

        iSBiProfilID = 3
        MatExtender_AddMaterial_VAProfil(158)
        MatExtender_AddMaterial_VAProfil(162)
        MatExtender_AddMaterial_VAProfil(164)
        MatExtender_AddMaterial_VAProfil(215)
        MatExtender_AddMaterial_VAProfil(170)
        MatExtender_AddMaterial_VAProfil(173)
        MatExtender_AddMaterial_VAProfil(216)
        MatExtender_AddMaterial_VAProfil(217)
        MatExtender_AddMaterial_VAProfil(218)
        MatExtender_AddMaterial_VAProfil(219)
        MatExtender_AddMaterial_VAProfil(220)

        iSBiProfilID = 4
        MatExtender_AddMaterial_VAProfil(158)
        MatExtender_AddMaterial_VAProfil(162)
        MatExtender_AddMaterial_VAProfil(215)
        MatExtender_AddMaterial_VAProfil(170)
        MatExtender_AddMaterial_VAProfil(173)
        MatExtender_AddMaterial_VAProfil(216)
        MatExtender_AddMaterial_VAProfil(218)
        MatExtender_AddMaterial_VAProfil(219)
        MatExtender_AddMaterial_VAProfil(220)

        ' No new ID is set before these two calls, so they also extend profile 4.
        MatExtender_AddMaterial_VAProfil(221)
        MatExtender_AddMaterial_VAProfil(176)


        iSBiProfilID = 5
        MatExtender_AddMaterial_VAProfil(162)
        MatExtender_AddMaterial_VAProfil(170)
        MatExtender_AddMaterial_VAProfil(173)


        iSBiProfilID = 6
        MatExtender_AddMaterial_VAProfil(158)
        MatExtender_AddMaterial_VAProfil(162)
        MatExtender_AddMaterial_VAProfil(173)


        iSBiProfilID = 7
        MatExtender_AddMaterial_VAProfil(219)
        MatExtender_AddMaterial_VAProfil(158)
        MatExtender_AddMaterial_VAProfil(162)
        MatExtender_AddMaterial_VAProfil(173)

        iSBiProfilID = 8

        iSBiProfilID = 9
        MatExtender_AddMaterial_VAProfil(173)

        iSBiProfilID = 10
        MatExtender_AddMaterial_VAProfil(173)

        iSBiProfilID = 11
        iSBiProfilID = 12
        iSBiProfilID = 13

        ' After 11, 12 and 13 are assigned in a row, these three materials go to profile 13 only.
        MatExtender_AddMaterial_VAProfil(162)
        MatExtender_AddMaterial_VAProfil(170)
        MatExtender_AddMaterial_VAProfil(173)

        iSBiProfilID = 14
        MatExtender_AddMaterial_VAProfil(173)

        iSBiProfilID = 15
        iSBiProfilID = 16
        iSBiProfilID = 17

        ' These five calls extend profile 17; profiles 15 and 16 get nothing.
        MatExtender_AddMaterial_VAProfil(159)
        MatExtender_AddMaterial_VAProfil(162)
        MatExtender_AddMaterial_VAProfil(164)
        MatExtender_AddMaterial_VAProfil(170)
        MatExtender_AddMaterial_VAProfil(173)

        ' The stainless tables are saved to their own file, separate from the steel one.
        VA_Profile_Save(sAppDataFolder & "\x_va_profile.rdb")

        MsgBox("x_va_profile.rdb - done.")


    End Sub

    '==============
    Public Sub MatExtender_Alu()
        '==============
        Dim lX As Int32
        Dim sBuff As String

        sMatPath = "C:\Users\jdoe\AppData\Roaming\ExampleVendor"

        S_Mat_Load(sMatPath)

        ' Unlike the steel and stainless variants, the name here is built from columns 5 and 3,
        ' and the MC field comes from column 2 instead of column 3.
        For lX = 1 To iMatAnz

            'Name
            If sMat(lX, 3) = "-" Then
                ' A "-" in column 3 means only column 5 is used. Otherwise the two columns are
                ' joined with " / ".
                sME_Mat(lX, 1) = sMat(lX, 5)
            Else
                sME_Mat(lX, 1) = sMat(lX, 5) & " / " & sMat(lX, 3)
            End If
            'MC
            sME_Mat(lX, 2) = sMat(lX, 2)
            'Dichte
            sBuff = Replace(sMat(lX, 9), ",", ".")
            sME_Mat(lX, 3) = sBuff
            'Preisfaktor
            sME_Mat(lX, 4) = "2"
            'StangenLaenge
            sME_Mat(lX, 5) = sMat(lX, 10)
            'Preissatz
            sME_Mat(lX, 6) = sMat(lX, 16)
            'Anmerkung
            sME_Mat(lX, 7) = "-"
            'Volumengewicht
            sME_Mat(lX, 8) = sMat(lX, 21)
        Next

        ' This uses the same pattern of a shared ID set before each add call as the subs above.
        iSBiProfilID = 1
        MatExtender_AddMaterial_AluProfil(150)
        MatExtender_AddMaterial_AluProfil(223)
        MatExtender_AddMaterial_AluProfil(227)

        iSBiProfilID = 2
        iSBiProfilID = 3
        ' ID 2 is overwritten at once, so these calls extend profile 3.
        MatExtender_AddMaterial_AluProfil(150)
        MatExtender_AddMaterial_AluProfil(223)
        MatExtender_AddMaterial_AluProfil(225)

        iSBiProfilID = 4
        MatExtender_AddMaterial_AluProfil(150)

        iSBiProfilID = 5

        MatExtender_AddMaterial_AluProfil(226)
        MatExtender_AddMaterial_AluProfil(150)

        iSBiProfilID = 6
        MatExtender_AddMaterial_AluProfil(225)
        MatExtender_AddMaterial_AluProfil(150)


        iSBiProfilID = 7
        MatExtender_AddMaterial_AluProfil(228)
        MatExtender_AddMaterial_AluProfil(223)
        MatExtender_AddMaterial_AluProfil(225)

        ' These calls still target profile 7, which ends up with fourteen additions in this order.
        MatExtender_AddMaterial_AluProfil(229)
        MatExtender_AddMaterial_AluProfil(230)

        MatExtender_AddMaterial_AluProfil(148)
        MatExtender_AddMaterial_AluProfil(151)

        MatExtender_AddMaterial_AluProfil(226)
        MatExtender_AddMaterial_AluProfil(233)
        MatExtender_AddMaterial_AluProfil(234)
        MatExtender_AddMaterial_AluProfil(231)
        MatExtender_AddMaterial_AluProfil(150)
        MatExtender_AddMaterial_AluProfil(154)
        MatExtender_AddMaterial_AluProfil(146)

        iSBiProfilID = 8
        MatExtender_AddMaterial_AluProfil(228)
        MatExtender_AddMaterial_AluProfil(227)
        MatExtender_AddMaterial_AluProfil(225)
        MatExtender_AddMaterial_AluProfil(229)
        MatExtender_AddMaterial_AluProfil(230)
        MatExtender_AddMaterial_AluProfil(148)
        MatExtender_AddMaterial_AluProfil(151)
        MatExtender_AddMaterial_AluProfil(226)
        MatExtender_AddMaterial_AluProfil(233)
        MatExtender_AddMaterial_AluProfil(234)
        MatExtender_AddMaterial_AluProfil(222)
        MatExtender_AddMaterial_AluProfil(231)
        MatExtender_AddMaterial_AluProfil(150)
        MatExtender_AddMaterial_AluProfil(232)
        MatExtender_AddMaterial_AluProfil(154)
        MatExtender_AddMaterial_AluProfil(146)

        iSBiProfilID = 9
        iSBiProfilID = 10
        iSBiProfilID = 11
        iSBiProfilID = 12
        iSBiProfilID = 13

        iSBiProfilID = 14

        iSBiProfilID = 15
        iSBiProfilID = 16


        ' The last ID assigned before this pair is 16, so both materials go to profile 16.
        MatExtender_AddMaterial_AluProfil(150)
        MatExtender_AddMaterial_AluProfil(223)

        ' The aluminium tables are saved to their own file once all additions are done.
        Alu_Profile_Save(sAppDataFolder & "\x_alu_profile.rdb")

        MsgBox("x_alu_profile.rdb - done.")


    End Sub


    '==================
    Public Sub MatExtender_Brass()
        '==================
        Dim lX As Int32
        Dim sBuff As String

        sMatPath = "C:\Users\jdoe\AppData\Roaming\ExampleVendor"

        S_Mat_Load(sMatPath)

        For lX = 1 To iMatAnz

            'Name
            If sMat(lX, 3) = "-" Then
                sME_Mat(lX, 1) = sMat(lX, 5)
            Else
                ' This builds the name the same way as the aluminium variant: column 5 alone when
                ' column 3 is "-", otherwise both joined with " / ".
                sME_Mat(lX, 1) = sMat(lX, 5) & " / " & sMat(lX, 3)
            End If
            'MC
            sME_Mat(lX, 2) = sMat(lX, 2)
            'Dichte
            sBuff = Replace(sMat(lX, 9), ",", ".")
            sME_Mat(lX, 3) = sBuff
            'Preisfaktor
            sME_Mat(lX, 4) = "2"
            'StangenLaenge
            sME_Mat(lX, 5) = sMat(lX, 10)
            'Preissatz
            sME_Mat(lX, 6) = sMat(lX, 16)
            'Anmerkung
            sME_Mat(lX, 7) = "-"
            'Volumengewicht
            sME_Mat(lX, 8) = sMat(lX, 21)
        Next

        iSBiProfilID = 1
        MatExtender_AddMaterial_BrassProfil(236)

        iSBiProfilID = 2
        iSBiProfilID = 3
        ' Profile 2 is skipped because its ID is replaced before any call.
        MatExtender_AddMaterial_BrassProfil(236)

        iSBiProfilID = 4
        MatExtender_AddMaterial_BrassProfil(237)
        MatExtender_AddMaterial_BrassProfil(238)

        iSBiProfilID = 5
        MatExtender_AddMaterial_BrassProfil(235)

        iSBiProfilID = 6
        iSBiProfilID = 7
        iSBiProfilID = 8
        iSBiProfilID = 9
        ' IDs 6 to 8 are overwritten, so this addition lands on profile 9.
        MatExtender_AddMaterial_BrassProfil(240)
        iSBiProfilID = 10
        MatExtender_AddMaterial_BrassProfil(240)
        iSBiProfilID = 11

        ' Profile 11 is set last but has no call, so the save covers additions up to profile 10.
        Brass_Profile_Save(sAppDataFolder & "\x_brass_profile.rdb")

        MsgBox("x_brass_profile.rdb - done.")


    End Sub


    '===========================
    Public Sub MatExtender_AddMaterial_SProfil(iSBMatRecordNo As Int32)
        '===========================
        Dim dMatPreis As Decimal = 0
        ' dMatPreis is later filled from field 3 of material 1, which the extender loops fill with
        ' density. Column 6 of a new row is therefore scaled by the new density against that first
        ' material's density.
        Dim dMatDichte As Decimal = 0
        Dim dBerGeoData As Decimal = 0

        Dim lBuff As Int32
        Dim lBuff2 As Int32
        Dim lGeoWidthColIndex As Int32 = 0
        Dim lX As Int32
        Dim lX1 As Int32
        Dim lY As Int32
        Dim lSBiX As Int32
        ' The snapshot holds at most 12000 rows, so the type count times the old material count
        ' must stay within that, or indexing fails.
        Dim sproLineBuff(12000, 20) As String

        ' The new material number is the current count plus one, e.g. 4 for a profile that already
        ' has 3 materials.
        iSBiMatNr_neu = iSProfil_MatAnz(iSBiProfilID) + 1


        ' Old rows are copied out first because the rebuild below writes into the same table at
        ' shifted positions. Rows not yet read would be overwritten.
        For lX = 1 To Int((iSProfil_TypAnz(iSBiProfilID) * iSProfil_MatAnz(iSBiProfilID)))
            For lX1 = 0 To 20
                sproLineBuff(lX, lX1) = sSProfil_Typ(iSBiProfilID, lX, lX1)
            Next
        Next

        ' The count is raised only after the snapshot, since the snapshot size depends on the old
        ' count.
        iSProfil_MatAnz(iSBiProfilID) = iSBiMatNr_neu

        ' Field 0 gets a label such as "M4"; fields 1 to 8 take the sME_Mat row unchanged.
        sSProfil_Mat(iSBiProfilID, iSBiMatNr_neu, 0) = "M" & iSBiMatNr_neu.ToString()

        For lSBiX = 1 To 8
            sSProfil_Mat(iSBiProfilID, iSBiMatNr_neu, lSBiX) = sME_Mat(iSBMatRecordNo, lSBiX)
        Next

        ' Field 3 of material 1 is read as the divisor. If it is zero, the Decimal division below
        ' throws.
        dMatPreis = Val(sSProfil_Mat(iSBiProfilID, 1, 3))
        'Materialdichte
        dMatDichte = Val(sME_Mat(iSBMatRecordNo, 3))

        'Index der Geometriegröße WIDTH ermiteln
        For lSBiX = 1 To iSProfil_GeoAnz(iSBiProfilID)
            ' The unit row at index 0 is scanned for the code 11. If several columns match, the
            ' last one wins, and 0 means no match.
            If Val(Trim(sSProfil_GeoTypUnit(iSBiProfilID, 0, lSBiX))) = 11 Then
                lGeoWidthColIndex = lSBiX
            End If
        Next

        ' Rows are grouped per type, with each type's materials in order. For 3 types and 2 old
        ' materials, old rows 1-6 become 1-2 plus new row 3, then 4-5 plus new row 6, then 7-8
        ' plus new row 9, so type lX's new row is row lX × 3.
        lBuff = 0
        For lX = 1 To iSProfil_TypAnz(iSBiProfilID)
            For lY = 1 To (iSBiMatNr_neu - 1)
                lBuff = lBuff + 1
                For lX1 = 0 To 20
                    ' (lX−1) × old count + lY points into the old layout; for type 2 with 2 old
                    ' materials this reads rows 3 and 4.
                    sSProfil_Typ(iSBiProfilID, lBuff, lX1) = sproLineBuff(Int((lX - 1) * (iSBiMatNr_neu - 1)) + lY, lX1)
                Next
            Next
            lBuff = lBuff + 1
            ' The new row is flagged "A". Its label joins field 0 of the type's geometry row with
            ' the new material's field 1 (the name).
            sSProfil_Typ(iSBiProfilID, lBuff, 0) = "A"
            sSProfil_Typ(iSBiProfilID, lBuff, 1) = sSProfil_GeoData(iSBiProfilID, lX, 0) + " - " + sSProfil_Mat(iSBiProfilID, iSBiMatNr_neu, 1)

            For lY = 2 To 20
                ' Only column 6 is computed. Columns 2–5 and 7–20 copy the row just above, which
                ' is the type's last old material row, or for the second call the row the first
                ' call added.
                If lY = 6 Then
                    If lGeoWidthColIndex = 0 Then
                        'dietametrohipreis unterbringen
                        dBerGeoData = Val(sproLineBuff(Int((lX - 1) * (iSBiMatNr_neu - 1)) + 1, 6)) * dMatDichte / dMatPreis
                        ' Without a width column, the value comes from the type's first material
                        ' row: e.g. 12.5 × 8.0 / 7.85 = 12.7388… rounds to 12.739.
                        dBerGeoData = Math.Round(dBerGeoData, 3)
                    Else
                        'hipreis je mm-mass
                        dBerGeoData = Val(Replace(Trim(sSProfil_GeoData(iSBiProfilID, lX, lGeoWidthColIndex)), ",", ".")) / 10 * dMatDichte
                        ' With a width column, the width in tenths times the density gives the
                        ' value: width 20 and density 7.85 give 15.7. Width 1 gives 0.785, which
                        ' is kept to four places because it is below 1.
                        If dBerGeoData < 1 Then
                            dBerGeoData = Math.Round(dBerGeoData, 4)
                        Else
                            dBerGeoData = Math.Round(dBerGeoData, 3)
                        End If
                    End If
                    ' Decimal.ToString follows the current culture and may write a comma, so it is
                    ' turned back into a dot for later Val reads.
                    sSProfil_Typ(iSBiProfilID, lBuff, lY) = Replace(dBerGeoData.ToString(), ",", ".")
                Else
                    ' This copy depends on the row above having been written first within this
                    ' same type, which the loop order guarantees.
                    sSProfil_Typ(iSBiProfilID, lBuff, lY) = sSProfil_Typ(iSBiProfilID, lBuff - 1, lY)
                End If
            Next

        Next


    End Sub


    '===========================
    Public Sub MatExtender_AddMaterial_VAProfil(iSBMatRecordNo As Int32)
        '===========================
        Dim dMatPreis As Decimal = 0
        Dim dMatDichte As Decimal = 0
        Dim dBerGeoData As Decimal = 0

        Dim lBuff As Int32
        Dim lBuff2 As Int32
        Dim lGeoWidthColIndex As Int32 = 0
        Dim lX As Int32
        Dim lX1 As Int32
        Dim lY As Int32
        Dim lSBiX As Int32
        ' This buffer has the same 12000-row limit as the steel routine; the stainless type count
        ' times material count must fit.
        Dim vaproLineBuff(12000, 20) As String

        ' The routine works like MatExtender_AddMaterial_SProfil, but on the stainless tables,
        ' whose counts and rows are kept separately.
        iSBiMatNr_neu = iVAProfil_MatAnz(iSBiProfilID) + 1

        For lX = 1 To Int((iVAProfil_TypAnz(iSBiProfilID) * iVAProfil_MatAnz(iSBiProfilID)))
            For lX1 = 0 To 20
                vaproLineBuff(lX, lX1) = sVAProfil_Typ(iSBiProfilID, lX, lX1)
            Next
        Next

        iVAProfil_MatAnz(iSBiProfilID) = iSBiMatNr_neu

        sVAProfil_Mat(iSBiProfilID, iSBiMatNr_neu, 0) = "M" & iSBiMatNr_neu.ToString()

        For lSBiX = 1 To 8
            sVAProfil_Mat(iSBiProfilID, iSBiMatNr_neu, lSBiX) = sME_Mat(iSBMatRecordNo, lSBiX)
        Next

        ' The divisor again comes from field 3 of the profile's first material, so a zero there
        ' makes the division below throw.
        dMatPreis = Val(sVAProfil_Mat(iSBiProfilID, 1, 3))
        'Materialdichte
        dMatDichte = Val(sME_Mat(iSBMatRecordNo, 3))

        'Index der Geometriegröße WIDTH ermiteln
        For lSBiX = 1 To iVAProfil_GeoAnz(iSBiProfilID)
            ' The width column is located by unit code 11 in row 0, and the last matching column
            ' wins.
            If Val(Trim(sVAProfil_GeoTypUnit(iSBiProfilID, 0, lSBiX))) = 11 Then
                lGeoWidthColIndex = lSBiX
            End If
        Next

        lBuff = 0
        For lX = 1 To iVAProfil_TypAnz(iSBiProfilID)
            For lY = 1 To (iSBiMatNr_neu - 1)
                lBuff = lBuff + 1
                For lX1 = 0 To 20
                    ' The index formula matches the steel routine: old rows of type lX start at
                    ' (lX−1) × old count + 1.
                    sVAProfil_Typ(iSBiProfilID, lBuff, lX1) = vaproLineBuff(Int((lX - 1) * (iSBiMatNr_neu - 1)) + lY, lX1)
                Next
            Next
            lBuff = lBuff + 1
            sVAProfil_Typ(iSBiProfilID, lBuff, 0) = "A"
            ' Unlike the steel routine, the label uses field 2 (the MC value) instead of the name.
            sVAProfil_Typ(iSBiProfilID, lBuff, 1) = sVAProfil_GeoData(iSBiProfilID, lX, 0) + " - " + sVAProfil_Mat(iSBiProfilID, iSBiMatNr_neu, 2)

            For lY = 2 To 20
                If lY = 6 Then
                    If lGeoWidthColIndex = 0 Then
                        'dietametrohipreis unterbringen
                        dBerGeoData = Val(vaproLineBuff(Int((lX - 1) * (iSBiMatNr_neu - 1)) + 1, 6)) * dMatDichte / dMatPreis
                        ' This is the same density ratio as the steel case: the first material
                        ' row's column 6 times the new density over material 1's density, rounded
                        ' to three places.
                        dBerGeoData = Math.Round(dBerGeoData, 3)
                    Else
                        'hipreis je mm-mass
                        dBerGeoData = Val(Replace(Trim(sVAProfil_GeoData(iSBiProfilID, lX, lGeoWidthColIndex)), ",", ".")) / 10 * dMatDichte
                        If dBerGeoData < 1 Then
                            ' Values below 1 keep four decimals, so small per-width figures such
                            ' as 0.0785 are not cut to 0.079.
                            dBerGeoData = Math.Round(dBerGeoData, 4)
                        Else
                            dBerGeoData = Math.Round(dBerGeoData, 3)
                        End If
                    End If
                    ' The dot separator keeps the stored value readable by Val whatever the
                    ' culture.
                    sVAProfil_Typ(iSBiProfilID, lBuff, lY) = Replace(dBerGeoData.ToString(), ",", ".")
                Else
                    ' The other columns are inherited from the row above, so the new row shares
                    ' that material's settings for every column except 6.
                    sVAProfil_Typ(iSBiProfilID, lBuff, lY) = sVAProfil_Typ(iSBiProfilID, lBuff - 1, lY)
                End If
            Next

        Next


    End Sub


End Module

' Extends profile tables held in module-level arrays. Two routines append a material from a
' material-extender record to every type of the selected aluminium or brass profile group. One
' appends a fixed material to a fixed profile group and saves it. One derives the cross-section
' values and the first material's column 6 of a flat-bar aluminium group from width and thickness,
' then saves it. Every type table is type-major, so row (type-1)*MatAnz + m holds material m, and
' adding a material means snapshotting the table, raising the count and rebuilding it with one new
' row after each type's block.
Imports sysalio.mdl_basic_ini
Imports sysalio.mdl_basic_io
Imports sysalio.mdl_sysalio_dim

Partial Module mdl_sysalio_sandbox_tools
    ''' <summary>
    ''' Appends the sME_Mat record iSBMatRecordNo as a new material to the aluminium group
    ''' iSBiProfilID, which must be set beforehand, and leaves the new material number in the
    ''' module-level iSBiMatNr_neu.
    ''' </summary>
    Sub MatExtender_AddMaterial_AluProfil(iSBMatRecordNo As Integer)

        Dim dStatMatFaktor As Decimal
        dStatMatFaktor = 0
        Dim dStatPricePerKgExisting As Decimal
        dStatPricePerKgExisting = 0
        Dim dStatMatGewicht As Decimal
        dStatMatGewicht = 0
        ' The new number is read from the old count, and the snapshot below is sized from the old
        ' count, so both must happen before the count is raised.
        iSBiMatNr_neu = iAluProfil_MatAnz(iSBiProfilID) + 1        ' define record no of new material

        ' Snapshot of all old rows with their 21 columns, needed because the rebuild writes rows
        ' at shifted positions into the same array.
        Dim sOldProfileData(12000, 20) As String
        Dim iZeiger As Integer
        Dim i As Integer
        Dim j As Integer

        For i = 1 To Int(iAluProfil_TypAnz(iSBiProfilID) * iAluProfil_MatAnz(iSBiProfilID))

            For j = 0 To 20

                sOldProfileData(i, j) = sAluProfil_Typ(iSBiProfilID, i, j)
            Next
        Next


        ' The count is raised only after the snapshot has used the old size.
        iAluProfil_MatAnz(iSBiProfilID) = iSBiMatNr_neu                ' increment record count
        ' Column 0 gets a label such as M4, and columns 1 to 8 are copied from the extender
        ' record.
        sAluProfil_Mat(iSBiProfilID, iSBiMatNr_neu, 0) = "M" & iSBiMatNr_neu.ToString

        For j = 1 To 8

            sAluProfil_Mat(iSBiProfilID, iSBiMatNr_neu, j) = sME_Mat(iSBMatRecordNo, j)

        Next

        ' Column 3 of material 1 is the reference and column 3 of the new material its
        ' counterpart; the fallback price below scales by their ratio.
        dStatMatFaktor = CDec(Val(sAluProfil_Mat(iSBiProfilID, 1, 3)))
        dStatMatGewicht = CDec(Val(sME_Mat(iSBMatRecordNo, 3)))                    ' Material's weight

        Dim iWichtigerFaktor As Integer
        iWichtigerFaktor = 0

        ' Find id of Aq
        Dim ii As Integer
        ' Looks for the geometry column whose type code is 11; if several match, the last one
        ' wins, and 0 means none was found, which selects the fallback price.
        For i = 1 To iAluProfil_GeoAnz(iSBiProfilID)
            If Val(Trim(sAluProfil_GeoTypUnit(iSBiProfilID, 0, i))) = 11 Then
                iWichtigerFaktor = i
            End If
        Next
        ' Rebuild example with 2 types and 2 old materials, so n = 3: type 1 takes old rows 1 and
        ' 2 plus new row 3, and type 2 takes old rows 3 and 4 as rows 4 and 5 plus new row 6.
        iZeiger = 0
        For ii = 1 To iAluProfil_TypAnz(iSBiProfilID)
            For i = 1 To iSBiMatNr_neu - 1
                iZeiger = iZeiger + 1
                For j = 0 To 20
                    sAluProfil_Typ(iSBiProfilID, iZeiger, j) = sOldProfileData(Int(((ii - 1)) * (iSBiMatNr_neu - 1)) + i, j)
                Next
            Next
            iZeiger = iZeiger + 1
            ' The new row is flagged "A" and named from the geometry name (column 0) and the new
            ' material's column 2.
            sAluProfil_Typ(iSBiProfilID, iZeiger, 0) = "A"
            sAluProfil_Typ(iSBiProfilID, iZeiger, 1) = sAluProfil_GeoData(iSBiProfilID, ii, 0) & " - " & sAluProfil_Mat(iSBiProfilID, iSBiMatNr_neu, 2)

            ' Every column except 6 is copied from the row just written above, which is the last
            ' existing material of the same type.
            For j = 2 To 20


                If j = 6 Then   ' Find Value of column 6

                    If iWichtigerFaktor = 0 Then

                        ' Fallback: the first material's column 6 for this type times the new
                        ' column 3 divided by material 1's column 3, e.g. 5.4 × 8.9 / 2.7 = 17.8.
                        ' A zero in material 1's column 3 makes this Decimal division raise
                        ' DivideByZeroException.
                        dStatPricePerKgExisting = CDec(Val(sOldProfileData(Int(((ii - 1)) * (iSBiMatNr_neu - 1)) + 1, 6))) * dStatMatGewicht / dStatMatFaktor
                        dStatPricePerKgExisting = Math.Round(dStatPricePerKgExisting, 3)
                    Else

                        ' Commas are replaced because Val stops at a comma. Example: "12,5"
                        ' becomes 12.5, then 12.5 / 10 × 2.7 = 3.375. Results below 1 keep four
                        ' decimals, e.g. 0.54.
                        dStatPricePerKgExisting = CDec(Val(Replace(Trim(sAluProfil_GeoData(iSBiProfilID, ii, iWichtigerFaktor)), ",", "."))) / 10 * dStatMatGewicht  ' column factor is Aq (10*cm²)
                        If dStatPricePerKgExisting < 1 Then
                            dStatPricePerKgExisting = Math.Round(dStatPricePerKgExisting, 4)
                        Else
                            dStatPricePerKgExisting = Math.Round(dStatPricePerKgExisting, 3)
                        End If
                    End If

                    ' Decimal.ToString follows the current culture, so a comma separator is turned
                    ' into a dot, matching the invariant output of Calc_Flach_Alu.
                    sAluProfil_Typ(iSBiProfilID, iZeiger, j) = Replace(dStatPricePerKgExisting.ToString, ",", ".")
                Else
                    sAluProfil_Typ(iSBiProfilID, iZeiger, j) = sAluProfil_Typ(iSBiProfilID, iZeiger - 1, j)
                End If

            Next
        Next
    End Sub

    ''' <summary>
    ''' Brass counterpart of the aluminium routine, with the same steps, example and rounding
    ''' applied to the sBrassProfil arrays; a change to one routine usually has to be mirrored in
    ''' the other.
    ''' </summary>
    Sub MatExtender_AddMaterial_BrassProfil(iSBMatRecordNo As Integer)

        Dim dStatMatFaktor As Decimal
        dStatMatFaktor = 0
        Dim dStatPricePerKgExisting As Decimal
        dStatPricePerKgExisting = 0
        Dim dStatMatGewicht As Decimal
        dStatMatGewicht = 0
        iSBiMatNr_neu = iBrassProfil_MatAnz(iSBiProfilID) + 1        ' define record no of new material

        Dim sOldProfileData(12000, 20) As String
        Dim iZeiger As Integer
        Dim i As Integer
        Dim j As Integer

        For i = 1 To Int(iBrassProfil_TypAnz(iSBiProfilID) * iBrassProfil_MatAnz(iSBiProfilID))

            For j = 0 To 20

                sOldProfileData(i, j) = sBrassProfil_Typ(iSBiProfilID, i, j)
            Next
        Next


        iBrassProfil_MatAnz(iSBiProfilID) = iSBiMatNr_neu                ' increment record count
        sBrassProfil_Mat(iSBiProfilID, iSBiMatNr_neu, 0) = "M" & iSBiMatNr_neu.ToString

        For j = 1 To 8

            sBrassProfil_Mat(iSBiProfilID, iSBiMatNr_neu, j) = sME_Mat(iSBMatRecordNo, j)

        Next

        dStatMatFaktor = CDec(Val(sBrassProfil_Mat(iSBiProfilID, 1, 3)))
        dStatMatGewicht = CDec(Val(sME_Mat(iSBMatRecordNo, 3)))                    ' Material's weight

        Dim iWichtigerFaktor As Integer
        iWichtigerFaktor = 0

        ' Find id of Aq
        Dim ii As Integer
        For i = 1 To iBrassProfil_GeoAnz(iSBiProfilID)
            If Val(Trim(sBrassProfil_GeoTypUnit(iSBiProfilID, 0, i))) = 11 Then
                iWichtigerFaktor = i
            End If
        Next
        iZeiger = 0
        For ii = 1 To iBrassProfil_TypAnz(iSBiProfilID)
            ' Same type-major rebuild as above: the old rows of each type are copied first, then
            ' the new material's row is appended.
            For i = 1 To iSBiMatNr_neu - 1
                iZeiger = iZeiger + 1
                For j = 0 To 20
                    sBrassProfil_Typ(iSBiProfilID, iZeiger, j) = sOldProfileData(Int(((ii - 1)) * (iSBiMatNr_neu - 1)) + i, j)
                Next
            Next
            iZeiger = iZeiger + 1
            sBrassProfil_Typ(iSBiProfilID, iZeiger, 0) = "A"
            sBrassProfil_Typ(iSBiProfilID, iZeiger, 1) = sBrassProfil_GeoData(iSBiProfilID, ii, 0) & " - " & sBrassProfil_Mat(iSBiProfilID, iSBiMatNr_neu, 2)

            For j = 2 To 20


                If j = 6 Then   ' Find Value of column 6

                    If iWichtigerFaktor = 0 Then

                        ' Same fallback as the aluminium routine, scaling by this material's
                        ' column 3 against material 1's column 3.
                        dStatPricePerKgExisting = CDec(Val(sOldProfileData(Int(((ii - 1)) * (iSBiMatNr_neu - 1)) + 1, 6))) * dStatMatGewicht / dStatMatFaktor
                        dStatPricePerKgExisting = Math.Round(dStatPricePerKgExisting, 3)
                    Else

                        dStatPricePerKgExisting = CDec(Val(Replace(Trim(sBrassProfil_GeoData(iSBiProfilID, ii, iWichtigerFaktor)), ",", "."))) / 10 * dStatMatGewicht  ' column factor is Aq (10*cm²)
                        If dStatPricePerKgExisting < 1 Then
                            dStatPricePerKgExisting = Math.Round(dStatPricePerKgExisting, 4)
                        Else
                            dStatPricePerKgExisting = Math.Round(dStatPricePerKgExisting, 3)
                        End If
                    End If

                    sBrassProfil_Typ(iSBiProfilID, iZeiger, j) = Replace(dStatPricePerKgExisting.ToString, ",", ".")
                Else
                    sBrassProfil_Typ(iSBiProfilID, iZeiger, j) = sBrassProfil_Typ(iSBiProfilID, iZeiger - 1, j)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Appends a hard-coded material to profile group 35 of the sSProfil tables, saves the whole
    ''' table and confirms with a message box.
    ''' </summary>
    Sub Add_a_Material()

        Dim sMat(8) As String

        sMat(1) = "1.4104"
        sMat(2) = "1.4104"
        sMat(3) = "7.85"
        sMat(4) = "2"
        sMat(5) = "215000"
        sMat(6) = "83000"
        sMat(7) = "-"
        sMat(8) = "0.000013"

        Dim iAuswahl As Integer
        iAuswahl = 35

        ' This local declaration shadows the module-level variable of the same name, so the shared
        ' new-material number is left untouched.
        Dim iSBiMatNr_neu As Integer
        iSBiMatNr_neu = iSProfil_MatAnz(iAuswahl) + 1      ' define record no of new material

        Dim sOldProfileData(12000, 20) As String
        Dim iZeiger As Integer
        Dim i As Integer
        Dim j As Integer
        Dim ii As Integer

        For i = 1 To Int(iSProfil_TypAnz(iAuswahl) * iSProfil_MatAnz(iAuswahl))

            For j = 0 To 20

                sOldProfileData(i, j) = sSProfil_Typ(iAuswahl, i, j)
            Next
        Next

        ' New data
        iSProfil_MatAnz(iAuswahl) = iSBiMatNr_neu                ' increment record count
        sSProfil_Mat(iAuswahl, iSBiMatNr_neu, 0) = "M" & iSBiMatNr_neu.ToString

        For j = 1 To 8

            sSProfil_Mat(iAuswahl, iSBiMatNr_neu, j) = sMat(j)

        Next

        iZeiger = 0
        For ii = 1 To iSProfil_TypAnz(iAuswahl)
            For i = 1 To iSBiMatNr_neu - 1
                iZeiger = iZeiger + 1
                For j = 0 To 20
                    sSProfil_Typ(iAuswahl, iZeiger, j) = sOldProfileData(Int(((ii - 1)) * (iSBiMatNr_neu - 1)) + i, j)
                Next
            Next
            iZeiger = iZeiger + 1
            ' New rows are flagged "1" and named with material column 1. All other columns are
            ' copied from the previous row, and no price is recomputed.
            sSProfil_Typ(iAuswahl, iZeiger, 0) = "1"
            sSProfil_Typ(iAuswahl, iZeiger, 1) = sSProfil_GeoData(iAuswahl, ii, 0) & " - " & sSProfil_Mat(iAuswahl, iSBiMatNr_neu, 1)

            For j = 2 To 20

                sSProfil_Typ(iAuswahl, iZeiger, j) = sSProfil_Typ(iAuswahl, iZeiger - 1, j)
            Next
        Next


        ' Writes the whole S-profile table to s_profile.rdb under sAppDataFolder; "Done." appears
        ' only after the save returns.
        S_Profile_Save(sAppDataFolder & "\s_profile.rdb")

        MsgBox("Done.")

    End Sub


    ''' <summary>
    ''' Recomputes the geometry columns 3 to 14 of every type in the selected aluminium flat-bar
    ''' group from width b (column 1) and thickness d (column 2), sets each type's first-material
    ''' price in column 6, then saves.
    ''' </summary>
    Sub Calc_Flach_Alu()
        Dim iZeiger As Integer
        iZeiger = 0

        Dim iAuswahl As Integer
        ' Qualified so that the module-level selection is read rather than the local variable of
        ' the same name.
        iAuswahl = mdl_sysalio_dim.iAuswahl
        Dim pPreisMat As Decimal
        pPreisMat = CDec(Val(sAluProfil_Mat(iAuswahl, 1, 3)))
        Dim pPreisKg As Decimal
        pPreisKg = 0

        Dim sProfileData(12000, 20) As String
        Dim i, j As Integer

        For i = 1 To Int(iAluProfil_TypAnz(iAuswahl) * iAluProfil_MatAnz(iAuswahl))
            For j = 0 To 20
                sProfileData(i, j) = sAluProfil_Typ(iAuswahl, i, j)
            Next
        Next

        Dim iGeoID As Integer
        Dim b, d, Aq, i1, i2, ey, Iy, Iz, Wfly, Wflz, r1, r2, ys, zs As Decimal

        iGeoID = 3
        ' Columns 3 to 14 are the twelve derived values. With this layout the Aq lookup in the
        ' material extender finds code 11 at column 5. The count includes column 0, as readers
        ' go from 1 to GeoAnz - 1, so 3 + 12 = 15 covers column 14.
        iAluProfil_GeoAnz(iAuswahl) = iGeoID + 12

        iZeiger = 0
        ' Header rows 0 to 3 of each derived column hold the type code, name, symbol and unit, in
        ' that order.
        sAluProfil_GeoTypUnit(iAuswahl, 0, iGeoID + iZeiger) = "1"
        sAluProfil_GeoTypUnit(iAuswahl, 1, iGeoID + iZeiger) = "Diagonale"
        sAluProfil_GeoTypUnit(iAuswahl, 2, iGeoID + iZeiger) = "e"
        sAluProfil_GeoTypUnit(iAuswahl, 3, iGeoID + iZeiger) = "mm"

        iZeiger = 1
        sAluProfil_GeoTypUnit(iAuswahl, 0, iGeoID + iZeiger) = "46"
        sAluProfil_GeoTypUnit(iAuswahl, 1, iGeoID + iZeiger) = "Querschnitts-Umfang"
        sAluProfil_GeoTypUnit(iAuswahl, 2, iGeoID + iZeiger) = "u"
        sAluProfil_GeoTypUnit(iAuswahl, 3, iGeoID + iZeiger) = "mm"

        iZeiger = 2
        sAluProfil_GeoTypUnit(iAuswahl, 0, iGeoID + iZeiger) = "11"
        sAluProfil_GeoTypUnit(iAuswahl, 1, iGeoID + iZeiger) = "Querschnittsfläche"
        sAluProfil_GeoTypUnit(iAuswahl, 2, iGeoID + iZeiger) = "Aq"
        sAluProfil_GeoTypUnit(iAuswahl, 3, iGeoID + iZeiger) = "cm²"

        iZeiger = 3
        sAluProfil_GeoTypUnit(iAuswahl, 0, iGeoID + iZeiger) = "12"
        sAluProfil_GeoTypUnit(iAuswahl, 1, iGeoID + iZeiger) = "Längenbezogene Mantelfläche"
        sAluProfil_GeoTypUnit(iAuswahl, 2, iGeoID + iZeiger) = "Am'"
        sAluProfil_GeoTypUnit(iAuswahl, 3, iGeoID + iZeiger) = "m²/m"

        iZeiger = 4
        sAluProfil_GeoTypUnit(iAuswahl, 0, iGeoID + iZeiger) = "30"
        sAluProfil_GeoTypUnit(iAuswahl, 1, iGeoID + iZeiger) = "Abstand des Flächenschwerpunktes"
        sAluProfil_GeoTypUnit(iAuswahl, 2, iGeoID + iZeiger) = "ey"
        sAluProfil_GeoTypUnit(iAuswahl, 3, iGeoID + iZeiger) = "mm"

        iZeiger = 5
        sAluProfil_GeoTypUnit(iAuswahl, 0, iGeoID + iZeiger) = "31"
        sAluProfil_GeoTypUnit(iAuswahl, 1, iGeoID + iZeiger) = "Abstand des Flächenschwerpunktes"
        sAluProfil_GeoTypUnit(iAuswahl, 2, iGeoID + iZeiger) = "ez"
        sAluProfil_GeoTypUnit(iAuswahl, 3, iGeoID + iZeiger) = "mm"

        iZeiger = 6
        sAluProfil_GeoTypUnit(iAuswahl, 0, iGeoID + iZeiger) = "15"
        sAluProfil_GeoTypUnit(iAuswahl, 1, iGeoID + iZeiger) = "Axiales Flächenmoment 2.Grades"
        sAluProfil_GeoTypUnit(iAuswahl, 2, iGeoID + iZeiger) = "Iy"
        sAluProfil_GeoTypUnit(iAuswahl, 3, iGeoID + iZeiger) = "cm^4"

        iZeiger = 7
        sAluProfil_GeoTypUnit(iAuswahl, 0, iGeoID + iZeiger) = "16"
        sAluProfil_GeoTypUnit(iAuswahl, 1, iGeoID + iZeiger) = "Axiales Flächenmoment 2.Grades"
        sAluProfil_GeoTypUnit(iAuswahl, 2, iGeoID + iZeiger) = "Iz"
        sAluProfil_GeoTypUnit(iAuswahl, 3, iGeoID + iZeiger) = "cm^4"

        iZeiger = 8
        sAluProfil_GeoTypUnit(iAuswahl, 0, iGeoID + iZeiger) = "23"
        sAluProfil_GeoTypUnit(iAuswahl, 1, iGeoID + iZeiger) = "Elastisches Widerstandsmoment"
        sAluProfil_GeoTypUnit(iAuswahl, 2, iGeoID + iZeiger) = "Wel,y"
        sAluProfil_GeoTypUnit(iAuswahl, 3, iGeoID + iZeiger) = "cm³"

        iZeiger = 9
        sAluProfil_GeoTypUnit(iAuswahl, 0, iGeoID + iZeiger) = "24"
        sAluProfil_GeoTypUnit(iAuswahl, 1, iGeoID + iZeiger) = "Elastisches Widerstandsmoment"
        sAluProfil_GeoTypUnit(iAuswahl, 2, iGeoID + iZeiger) = "Wel,z"
        sAluProfil_GeoTypUnit(iAuswahl, 3, iGeoID + iZeiger) = "cm³"

        iZeiger = 10
        sAluProfil_GeoTypUnit(iAuswahl, 0, iGeoID + iZeiger) = "19"
        sAluProfil_GeoTypUnit(iAuswahl, 1, iGeoID + iZeiger) = "Trägheitsradius"
        sAluProfil_GeoTypUnit(iAuswahl, 2, iGeoID + iZeiger) = "iy"
        sAluProfil_GeoTypUnit(iAuswahl, 3, iGeoID + iZeiger) = "mm"

        iZeiger = 11
        sAluProfil_GeoTypUnit(iAuswahl, 0, iGeoID + iZeiger) = "20"
        sAluProfil_GeoTypUnit(iAuswahl, 1, iGeoID + iZeiger) = "Trägheitsradius"
        sAluProfil_GeoTypUnit(iAuswahl, 2, iGeoID + iZeiger) = "iz"
        sAluProfil_GeoTypUnit(iAuswahl, 3, iGeoID + iZeiger) = "mm"

        b = 0
        d = 0
        Aq = 0
        i1 = 0
        i2 = 0
        ey = 0
        Iy = 0
        Iz = 0
        Wfly = 0
        Wflz = 0
        r1 = 0
        r2 = 0
        ys = 0
        zs = 0

        ' The following worked example uses b = 20 and d = 5 (mm). Commas are replaced first
        ' because Val stops at a comma.
        For i = 1 To iAluProfil_TypAnz(iAuswahl)

            b = CDec(Val(Trim(Replace(sAluProfil_GeoData(iAuswahl, i, 1), ",", "."))))
            d = CDec(Val(Trim(Replace(sAluProfil_GeoData(iAuswahl, i, 2), ",", "."))))


            iZeiger = 0 ' Factor 1

            ' The variable named Aq holds the diagonal, sqrt(425) = 20.616, in column 3 (code 1);
            ' the real cross-section area goes to column 5.
            Aq = CDec(Math.Sqrt(b * b + d * d))
            sAluProfil_GeoData(iAuswahl, i, iGeoID + iZeiger) = Math.Round(Aq, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            iZeiger = 1 ' Factor 2

            ' The perimeter 2b + 2d is 50.
            i1 = b + b + d + d
            sAluProfil_GeoData(iAuswahl, i, iGeoID + iZeiger) = Math.Round(i1, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZeiger = 2 ' Factor 3

            ' Area in mm² divided by 100 gives cm²: 100 / 100 = 1. This is the code-11 column that
            ' the material routines read.
            i2 = b * d / 100
            sAluProfil_GeoData(iAuswahl, i, iGeoID + iZeiger) = Math.Round(i2, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZeiger = 3 ' Factor 4

            ' Perimeter in mm converted to m²/m: 50 × 1000 / 1000000 = 0.05.
            ey = (i1 * 1000) / 1000000
            sAluProfil_GeoData(iAuswahl, i, iGeoID + iZeiger) = Math.Round(ey, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZeiger = 4 ' Factor 5

            ' Column 7, headed ey, gets d/2 = 2.5, and column 8, headed ez, gets b/2 = 10.
            ys = d / 2
            sAluProfil_GeoData(iAuswahl, i, iGeoID + iZeiger) = Math.Round(ys, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZeiger = 5 ' Factor 6

            zs = b / 2
            sAluProfil_GeoData(iAuswahl, i, iGeoID + iZeiger) = Math.Round(zs, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZeiger = 6 ' Factor 7

            ' Dividing mm⁴ by 10000 gives cm⁴: 20 × 125 / 12 / 10000 = 0.0208. Iz comes out at
            ' 0.3333. Both keep four decimals.
            Iy = b * d * d * d / 12 / 10000
            sAluProfil_GeoData(iAuswahl, i, iGeoID + iZeiger) = Math.Round(Iy, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZeiger = 7 ' Factor 8

            Iz = b * b * b * d / 12 / 10000
            sAluProfil_GeoData(iAuswahl, i, iGeoID + iZeiger) = Math.Round(Iz, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZeiger = 8 ' Factor 9

            ' Dividing mm³ by 1000 gives cm³: Wel,y = 0.0833 and Wel,z = 0.3333.
            Wfly = b * d * d / 6 / 1000
            sAluProfil_GeoData(iAuswahl, i, iGeoID + iZeiger) = Math.Round(Wfly, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZeiger = 9 ' Factor 10

            Wflz = b * b * d / 6 / 1000
            sAluProfil_GeoData(iAuswahl, i, iGeoID + iZeiger) = Math.Round(Wflz, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZeiger = 10 ' Factor 11

            ' 0.289 approximates 1/√12, the radius-of-gyration factor of a rectangle, giving 1.445
            ' and 5.78.
            r1 = CDec(0.289 * d)
            sAluProfil_GeoData(iAuswahl, i, iGeoID + iZeiger) = Math.Round(r1, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZeiger = 11 ' Factor 12

            r2 = CDec(0.289 * b)
            sAluProfil_GeoData(iAuswahl, i, iGeoID + iZeiger) = Math.Round(r2, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            ' Only the first material row of each type gets a price, area / 10 × pPreisMat, e.g. 1
            ' / 10 × 2.7 = 0.27; the rows of the other materials are left as they were.
            pPreisKg = i2 / 10 * pPreisMat              ' column factor is Aq (10*cm²)
            sAluProfil_Typ(iAuswahl, (i - 1) * iAluProfil_MatAnz(iAuswahl) + 1, 6) = Math.Round(pPreisKg, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

        Next

        ' Persists the recomputed aluminium tables to alu_profile.rdb before confirming.
        Alu_Profile_Save(sAppDataFolder & "\alu_profile.rdb")

        MsgBox("Done.")

    End Sub
End Module

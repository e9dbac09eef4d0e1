' Computes derived cross-section values for the steel angle profile group chosen by
' mdl_sysalio_dim.iAuswahl, with one routine for equal legs and one for unequal legs. Each routine
' reads the raw leg and thickness values of every size row from the leading columns of
' sSProfil_GeoData. It writes the computed geometry as invariant-culture strings into the columns
' starting at W, fills the matching header rows in sSProfil_GeoTypUnit, and writes a mass per
' metre for every material into column 6 of sSProfil_Typ. The type and material counts of the
' group must be loaded before either routine runs. Both routines end by saving the whole profile
' table and showing a message box.
Imports System.Globalization

Partial Module mdl_sysalio_sandbox_tools

#Region "L"

    ''' <summary>
    ''' Handles rows that give one leg length a (column 1) and a thickness t (column 2). Both legs
    ''' are taken as a, so one centroid distance, one moment and one modulus serve both axes.
    ''' </summary>
    Public Sub Calc_Ls_G_Stahl()

        Dim s As Integer = 0
        ' Every read and write below goes to the profile group at this index, including the
        ' graphic key and miter-cut setting, which are overwritten on every run.
        Dim iTypStahl As Integer = mdl_sysalio_dim.iAuswahl
        mdl_sysalio_dim.sSProfil_GFX(iTypStahl) = "l_101"
        mdl_sysalio_dim.iSProfil_MiterCutSet(iTypStahl) = 9

        ' Densities are kept by material number 1 to MatAnz, so these bounds allow at most 18
        ' materials; index 0 stays 0.
        Dim dMatTmp(18) As Decimal
        Dim l As Integer
        Dim i As Integer
        Dim m As Integer
        Dim iR As Integer
        Dim iC As Integer
        Dim W As Integer
        Dim sTypTmp(,) As String

        '--- Berechnete Daten ---
        Dim fSt_gxxx As Decimal
        '--- Profilgroesse ---
        Dim Geo101 As Decimal
        Dim Geo102 As Decimal
        Dim Geo104 As Decimal
        Dim Geo105 As Decimal
        '--- Leistungsgroesse ---
        Dim Geo106 As Decimal
        Dim Geo107 As Decimal
        Dim Geo108 As Decimal
        Dim geo108z As Decimal
        Dim geo108y As Decimal
        Dim Geo111 As Decimal
        Dim Geo112 As Decimal

        For i = 1 To mdl_sysalio_dim.iSProfil_MatAnz(iTypStahl)
            ' Val stops at the first character it cannot parse, so an empty or unreadable column 3
            ' gives 0, and every mass for that material then comes out as 0.
            dMatTmp(i) = CDec(Val(mdl_sysalio_dim.sSProfil_Mat(iTypStahl, i, 3)))
        Next

        l = 0
        fSt_gxxx = 0

        ReDim sTypTmp(12000, 20)

        For iR = 1 To Int(mdl_sysalio_dim.iSProfil_TypAnz(iTypStahl) * mdl_sysalio_dim.iSProfil_MatAnz(iTypStahl))
            For iC = 0 To 20
                sTypTmp(iR, iC) = mdl_sysalio_dim.sSProfil_Typ(iTypStahl, iR, iC)
            Next
        Next

        '**** Profildaten hinterlegen + berechnen ****

        W = 3

        ' Computed values go to columns W to W+6, that is 3 to 9, so the column count becomes 10;
        ' columns 1 and 2 keep the entered dimensions.
        mdl_sysalio_dim.iSProfil_GeoAnz(iTypStahl) = W + 7

        s = 0
        ' Each header column has four rows: 0 a numeric code, 1 the German label, 2 the symbol and
        ' 3 the unit. Each s offset here must match the s used when the loop writes that value.
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "1"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Innere Breite"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "bi"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "mm"
        s = 1
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "46"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Querschnitts-Umfang"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "u"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "mm"
        s = 2
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "11"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Querschnittsfläche"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "Aq"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "cm" & Chr(178)
        s = 3
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "12"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Längenbezogene Mantelfläche"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "Am'"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "m" & Chr(178) & "/m"
        s = 4
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "29"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Abstand des Flächenschwerpunktes"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "ey = ez"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "mm"
        s = 5
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "14"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Axiales Flächenmoment 2.Grades"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "Iy = Iz"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "cm^4"
        s = 6
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "22"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Elastisches Widerstandsmoment"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "Wel,y = Wel,z"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "cm" & Chr(179)

        Geo101 = 0
        Geo102 = 0
        Geo104 = 0 : Geo105 = 0 : Geo106 = 0 : Geo107 = 0
        Geo111 = 0 : Geo108 = 0 : geo108z = 0 : Geo112 = 0 : geo108y = 0

        ' Commas are replaced before Val because Val only takes a period as decimal separator, so
        ' "5,5" would otherwise read as 5. With zero size rows nothing is computed, but the table
        ' is still saved.
        For iR = 1 To mdl_sysalio_dim.iSProfil_TypAnz(iTypStahl)

            '--- Geodimension 1 ---
            Geo101 = CDec(Val(Trim(Replace(mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, 1), ",", "."))))
            '--- Geodimension 2 ---
            Geo102 = CDec(Val(Trim(Replace(mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, 2), ",", "."))))

            '--- innere Breite---------------------------
            s = 0
            Geo104 = Geo101 - Geo102
            ' Whole numbers are written without decimals and others with one. Math.Round on
            ' Decimal rounds halves to even, so 44.25 becomes "44.2". The invariant culture keeps
            ' a period, so Val can read the value back.
            If Int(Geo104) = Geo104 Then
                mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) =
            Math.Round(Geo104, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) =
            Math.Round(Geo104, 1).ToString("G", CultureInfo.InvariantCulture)
            End If
            '--- Querschnitts-Umfang u
            s = 1
            ' The outline a + a + t + t + (a − t) + (a − t) sums to 4a, so the thickness cancels;
            ' for a = 50 this is 200 mm.
            Geo105 = 4 * Geo101
            If Int(Geo105) = Geo105 Then
                mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) =
                Math.Round(Geo105, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) =
                Math.Round(Geo105, 1).ToString("G", CultureInfo.InvariantCulture)
            End If
            '--- Querschnittsfläche Aq
            s = 2
            ' The area is the outer a×a square minus the inner (a−t)×(a−t) square, divided by 100
            ' for mm² to cm². For a = 50, t = 5 this is (2500 − 2025) / 100 = 4.75 cm².
            Geo106 = (Geo101 * Geo101 - Geo104 * Geo104) / 100
            mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) =
            Math.Round(Geo106, 3).ToString("G", CultureInfo.InvariantCulture)

            '--- Mantelfläche Am'
            s = 3
            ' The perimeter in mm times a 1000 mm length, divided by 10^6, gives m² per metre, so
            ' 200 mm becomes 0.2.
            Geo107 = (Geo105 * 1000) / 1000000
            mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) =
            Math.Round(Geo107, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Abstand des Flächenschwerpunktes ey, ez
            If Geo102 * Geo101 + Geo104 * Geo102 = 0 Then
                Geo108 = 0
            Else
                Geo108 = (Geo102 * Geo101 * Geo101 + Geo104 * Geo102 * Geo102) / (Geo102 * Geo101 + Geo104 * Geo102) / 2
            End If
            ' Geo108 is the centroid's distance from the outer face of a leg: the first moment of
            ' the rectangles a·t and (a−t)·t over their area. For a = 50, t = 5 it is 13625 / 475
            ' / 2 = 14.342 mm. A thickness of 0 makes the divisor zero, and Geo108 is then 0. An
            ' empty or unreadable entry counts, since Val turns it into 0.
            geo108z = Geo101 - Geo108
            ' geo108z is the distance from the centroid to the leg tip and geo108y the distance to
            ' the inner face: 35.658 and 9.342 mm for a = 50, t = 5. Both feed the moment, and
            ' geo108z also feeds the modulus.
            geo108y = Geo108 - Geo102
            s = 4
            mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) = Math.Round(Geo108, 3).ToString("G", CultureInfo.InvariantCulture)

            '--- axiales Flächenmoment Iy= Iz 2.grades
            s = 5
            ' The moment about the centroid axis sums strips of width × height³ / 3. That is a·e³
            ' up to the centroid, minus the hollow (a−t)·(e−t)³, plus t·(a−e)³ for the leg beyond
            ' it, then /10000 for mm⁴ to cm⁴. For a = 50, t = 5 this gives about 11.25 cm⁴.
            Geo111 = (Geo101 * Geo108 * Geo108 * Geo108 - Geo104 * geo108y * geo108y * geo108y + Geo102 * geo108z * geo108z * geo108z) / 3 / 10000
            mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) = Math.Round(Geo111, 4).ToString("G", CultureInfo.InvariantCulture)

            '--- Widerstandsmoment
            s = 6
            ' The modulus divides by the far fibre distance a − e, times 10 to turn cm⁴/mm into
            ' cm³: 11.25 / 35.658 × 10 ≈ 3.155 cm³. A zero distance, as when all inputs read as 0,
            ' gives 0 instead of a division error.
            If geo108z = 0 Then
                Geo112 = 0
            Else
                Geo112 = (Geo111 / geo108z) * 10
            End If
            mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) = Math.Round(Geo112, 4).ToString("G", CultureInfo.InvariantCulture)

            '****   Leistungswert Berechnung der Masseeinheit kg/m

            For m = 1 To mdl_sysalio_dim.iSProfil_MatAnz(iTypStahl)

                ' The area in cm² divided by 10 is the volume of one metre in dm³, which is
                ' multiplied by the material's column-3 value: 4.75 cm² with 7.85 gives 3.729.
                fSt_gxxx = Geo106 / 10 * dMatTmp(m)
                ' sSProfil_Typ holds MatAnz consecutive rows per size, in size order. With 3
                ' materials, the first material of the second size is row 4, and column 6 of that
                ' row gets the mass.
                l = (iR - 1) * mdl_sysalio_dim.iSProfil_MatAnz(iTypStahl) + m
                mdl_sysalio_dim.sSProfil_Typ(iTypStahl, l, 6) = _
                    Math.Round(fSt_gxxx, 3).ToString("G", CultureInfo.InvariantCulture)
            Next

        Next 'iR ... loop durch alle mdl_sysalio_dim.iSProfil_TypAnz
        ' All values changed above live only in the shared arrays until this call writes the whole
        ' profile table to the application data folder.
        mdl_basic_ini.S_Profile_Save(mdl_basic_io.sAppDataFolder & "\s_profile.rdb")
        MsgBox("Done.")

    End Sub

    ''' <summary>
    ''' Handles rows with leg lengths a (column 1) and b (column 2) and a thickness t (column 3).
    ''' Each axis gets its own centroid distance, moment and modulus. The strip method is the one in
    ''' Calc_Ls_G_Stahl, with a and b swapped for the z axis.
    ''' </summary>
    Public Sub Calc_Ls_UG_Stahl()

        Dim s As Integer = 0
        Dim iTypStahl As Integer = mdl_sysalio_dim.iAuswahl
        mdl_sysalio_dim.sSProfil_GFX(iTypStahl) = "l_102"
        mdl_sysalio_dim.iSProfil_MiterCutSet(iTypStahl) = 10

        ' Same limit as in Calc_Ls_G_Stahl: material numbers 1 to 18.
        Dim dMatTmp(18) As Decimal
        Dim l As Integer
        Dim i As Integer
        Dim m As Integer
        Dim iR As Integer
        Dim iC As Integer
        Dim W As Integer
        Dim sTypTmp(,) As String

        '--- Berechnete Daten ---
        Dim fSt_gxxx As Decimal
        '--- Profilgroesse ---
        Dim Geo101 As Decimal
        Dim Geo102 As Decimal
        Dim Geo103 As Decimal
        Dim Geo104 As Decimal
        Dim Geo1041 As Decimal
        Dim Geo110 As Decimal
        Dim Geo105 As Decimal
        Dim Geo111 As Decimal
        Dim Geo115 As Decimal
        Dim Geo115z As Decimal
        Dim Geo113y As Decimal
        Dim geo108z As Decimal
        Dim Geo113z As Decimal
        Dim geo108y As Decimal
        Dim Geo112 As Decimal
        Dim Geo1121 As Decimal
        Dim geo109z As Decimal
        Dim geo109y As Decimal

        For i = 1 To mdl_sysalio_dim.iSProfil_MatAnz(iTypStahl)
            dMatTmp(i) = CDec(Val(mdl_sysalio_dim.sSProfil_Mat(iTypStahl, i, 3)))
        Next

        l = 0
        fSt_gxxx = 0

        ReDim sTypTmp(12000, 20)

        For iR = 1 To Int(mdl_sysalio_dim.iSProfil_TypAnz(iTypStahl) * mdl_sysalio_dim.iSProfil_MatAnz(iTypStahl))
            For iC = 0 To 20
                sTypTmp(iR, iC) = mdl_sysalio_dim.sSProfil_Typ(iTypStahl, iR, iC)
            Next
        Next

        '**** Profildaten hinterlegen + berechnen ****

        W = 4

        ' Computed columns run from W to W+10, that is 4 to 14, so the count becomes 15; columns 1
        ' to 3 keep the entered dimensions.
        mdl_sysalio_dim.iSProfil_GeoAnz(iTypStahl) = W + 11

        s = 0
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "1"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Innere Höhe"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "ai"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "mm"

        s = 1
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "1"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Innere Breite"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "bi"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "mm"

        s = 2
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "46"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Querschnitts-Umfang"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "u"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "mm"

        s = 3
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "11"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Querschnittsfläche"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "Aq"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "cm" & Chr(178)

        s = 4
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "12"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Längenbezogene Mantelfläche"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "Am'"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "m" & Chr(178) & "/m"

        s = 5
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "30"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Abstand des Flächenschwerpunktes"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "ey"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "mm"

        s = 6
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "31"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Abstand des Flächenschwerpunktes"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "ez"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "mm"

        s = 7
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "15"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Axiales Flächenmoment 2.Grades"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "Iy"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "cm^4"

        s = 8
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "16"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Axiales Flächenmoment 2.Grades"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "Iz"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "cm^4"

        s = 9
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "23"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Elastisches Widerstandsmoment"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "Wel,y"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "cm" & Chr(179)

        s = 10
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 0, W + s) = "24"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 1, W + s) = "Elastisches Widerstandsmoment"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 2, W + s) = "Wel,z"
        mdl_sysalio_dim.sSProfil_GeoTypUnit(iTypStahl, 3, W + s) = "cm" & Chr(179)

        Geo101 = 0
        Geo102 = 0
        Geo103 = 0 : Geo104 = 0 : Geo1041 = 0 : Geo110 = 0 : Geo105 = 0 : Geo111 = 0
        Geo115 = 0 : Geo115z = 0 : Geo113y = 0 : geo108z = 0 : Geo113z = 0 : geo108y = 0
        Geo112 = 0 : Geo1121 = 0 : geo109z = 0 : geo109y = 0

        For iR = 1 To mdl_sysalio_dim.iSProfil_TypAnz(iTypStahl)

            '--- Geodimension 1 ---
            Geo101 = CDec(Val(Trim(Replace(mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, 1), ",", "."))))
            '--- Geodimension 2 ---
            Geo102 = CDec(Val(Trim(Replace(mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, 2), ",", "."))))
            '--- Geodimension 3 ---
            Geo103 = CDec(Val(Trim(Replace(mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, 3), ",", "."))))

            '--- innere Höhe---------------------------
            s = 0
            ' For a = 60, b = 40, t = 5, the inner height and inner width below come to 55 and 35
            ' mm.
            Geo104 = Geo101 - Geo103
            If Int(Geo104) = Geo104 Then
                mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) =
            Math.Round(Geo104, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) =
            Math.Round(Geo104, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            '--- innere Breite---------------------------
            s = 1
            Geo1041 = Geo102 - Geo103
            If Int(Geo1041) = Geo1041 Then
                mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) =
            Math.Round(Geo1041, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) =
            Math.Round(Geo1041, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            '--- Querschnitts-Umfang u
            s = 2
            ' The outline a + b + t + t + (a − t) + (b − t) sums to 2a + 2b, so the thickness
            ' cancels: 200 mm in the example.
            Geo110 = Geo101 + Geo101 + Geo102 + Geo102
            If Int(Geo110) = Geo110 Then
                mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) =
                Math.Round(Geo110, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) =
                Math.Round(Geo110, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            '--- Querschnittsfläche Aq
            s = 3
            ' This is the outer a×b rectangle minus the inner (a−t)×(b−t) one: (2400 − 1925) / 100
            ' = 4.75 cm² for the example.
            Geo105 = (Geo101 * Geo102 - Geo104 * Geo1041) / 100
            mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) =
            Math.Round(Geo105, 3).ToString("G", CultureInfo.InvariantCulture)

            '--- Mantelfläche Am'
            s = 4
            Geo111 = (Geo110 * 1000) / 1000000
            mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) =
            Math.Round(Geo111, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Abstand des Flächenschwerpunktes ey, ez
            If Geo103 * Geo101 + Geo1041 * Geo103 = 0 Then
                Geo113y = 0
            Else
                ' Geo113y is the centroid's distance along the a leg from the outer face of the b
                ' leg, from strips t×a and (b−t)×t. The example gives (18000 + 875) / 475 / 2 =
                ' 19.868 mm. A zero divisor leaves it at 0.
                Geo113y = (Geo103 * Geo101 * Geo101 + Geo1041 * Geo103 * Geo103) / (Geo103 * Geo101 + Geo1041 * Geo103) / 2
            End If
            ' geo108z is the distance from the centroid to the tip of the a leg and geo109z the
            ' distance to the inner face: 40.132 and 14.868 mm in the example.
            geo108z = Geo101 - Geo113y
            geo109z = Geo113y - Geo103
            If Geo103 * Geo102 + Geo104 * Geo103 = 0 Then
                Geo113z = 0
            Else
                ' This mirrors Geo113y with a and b swapped: (8000 + 1375) / 475 / 2 = 9.868 mm.
                ' That leaves 30.132 mm to the tip of the b leg and 4.868 mm to the inner face.
                Geo113z = (Geo103 * Geo102 * Geo102 + Geo104 * Geo103 * Geo103) / (Geo103 * Geo102 + Geo104 * Geo103) / 2
            End If
            geo108y = Geo102 - Geo113z
            geo109y = Geo113z - Geo103

            s = 5
            mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) = Math.Round(Geo113y, 3).ToString("G", CultureInfo.InvariantCulture)

            s = 6
            mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) = Math.Round(Geo113z, 3).ToString("G", CultureInfo.InvariantCulture)

            '--- axiales Flächenmoment Iy 2.grades
            s = 7
            ' Iy is b·ey³ − (b−t)·(ey−t)³ + t·(a−ey)³, over 3 and /10000 for cm⁴. This gives about
            ' 17.40 cm⁴ for a = 60, b = 40, t = 5.
            Geo115 = (Geo102 * Geo113y * Geo113y * Geo113y - Geo1041 * geo109z * geo109z * geo109z + Geo103 * geo108z * geo108z * geo108z) / 3 / 10000
            mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) = Math.Round(Geo115, 4).ToString("G", CultureInfo.InvariantCulture)

            '--- axiales Flächenmoment Iz 2.grades
            s = 8
            ' The same sum with the legs swapped, using the z distances: about 6.27 cm⁴ in the
            ' example.
            Geo115z = (Geo101 * Geo113z * Geo113z * Geo113z - Geo104 * geo109y * geo109y * geo109y + Geo103 * geo108y * geo108y * geo108y) / 3 / 10000
            mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) = Math.Round(Geo115z, 4).ToString("G", CultureInfo.InvariantCulture)

            '--- Widerstandsmoment
            s = 9
            ' Each modulus divides by the distance from the centroid to the far edge in its own
            ' direction, times 10 for mm to cm.
            If geo108z = 0 Then
                Geo112 = 0
            Else
                ' In the example, 17.40 / 40.132 × 10 ≈ 4.335 cm³.
                Geo112 = (Geo115 / geo108z) * 10
            End If
            mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) = Math.Round(Geo112, 4).ToString("G", CultureInfo.InvariantCulture)
            '--- Widerstandsmoment
            s = 10
            If geo108y = 0 Then
                Geo1121 = 0
            Else
                ' In the example, 6.27 / 30.132 × 10 ≈ 2.081 cm³. A zero distance again gives 0
                ' instead of a division error.
                Geo1121 = (Geo115z / geo108y) * 10
            End If
            mdl_sysalio_dim.sSProfil_GeoData(iTypStahl, iR, W + s) = Math.Round(Geo1121, 4).ToString("G", CultureInfo.InvariantCulture)

            '****   Leistungswert Berechnung der Masseeinheit kg/m

            For m = 1 To mdl_sysalio_dim.iSProfil_MatAnz(iTypStahl)

                ' The mass rule and row layout are the same as in Calc_Ls_G_Stahl, with the area
                ' taken from Geo105.
                fSt_gxxx = Geo105 / 10 * dMatTmp(m)
                l = (iR - 1) * mdl_sysalio_dim.iSProfil_MatAnz(iTypStahl) + m
                mdl_sysalio_dim.sSProfil_Typ(iTypStahl, l, 6) = _
                    Math.Round(fSt_gxxx, 3).ToString("G", CultureInfo.InvariantCulture)
            Next

        Next 'iR ... loop durch alle mdl_sysalio_dim.iSProfil_TypAnz
        ' As in Calc_Ls_G_Stahl, the computed columns reach the file only through this save of the
        ' whole profile table.
        mdl_basic_ini.S_Profile_Save(mdl_basic_io.sAppDataFolder & "\s_profile.rdb")
        MsgBox("Done.")

    End Sub

#End Region

End Module

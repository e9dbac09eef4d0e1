' Computes cross-section values for each type of the brass profile selected by iAuswahl, writes
' them back as invariant-culture strings into the shared profile arrays, and then saves the
' profile file. It first caches one numeric factor per material and fills the descriptors (code,
' German label, symbol, unit) for geometry columns 5 to 15. For each type it reads four dimensions
' from geometry columns 1 to 4 and derives the inner sizes, perimeter, area, surface per length,
' centroid distances, second moments and section moduli. For each type-material row it then writes
' two values derived from the area into the type table. The profile counts and input columns must
' already be filled.
Partial Module mdl_sysalio_sandbox_tools

    '--------------------------------------------------------------------------------------
    '--------------------------------------------------------------------------------------
    Sub Calc_TS_Brass()
        Dim z As Integer
        z = 0

        ' Every shared array below is indexed by this selected profile, so the whole calculation
        ' only touches that one profile.
        Dim i As Integer = iAuswahl

        sBrassProfil_GFX(i) = "t_103"
        iBrassProfil_MiterCutSet(i) = 6
        Dim dMatDiv(18) As Decimal
        ' The third material field is read as a number per material; dMatDiv has indices 0 to 18,
        ' so the material count must not exceed 18.
        For iMat As Integer = 1 To iBrassProfil_MatAnz(i)
            dMatDiv(iMat) = Val(sBrassProfil_Mat(i, iMat, 3))
        Next

        Dim myRowIndex As Integer = 0
        Dim KG As Decimal = 0.0
        Dim ModML As Decimal = 0.0

        Dim sData(12000, 20) As String
        For x As Integer = 1 To Int(iBrassProfil_TypAnz(i) * iBrassProfil_MatAnz(i))
            For y As Integer = 0 To 20
                sData(x, y) = sBrassProfil_Typ(i, x, y)
            Next
        Next
        ' Computed values start at geometry column k = 5, after the four input dimensions in
        ' columns 1 to 4. The count k + 11 = 16 covers indices up to 15, which matches the eleven
        ' descriptors z = 0..10.
        Dim k As Integer = 5
        iBrassProfil_GeoAnz(i) = k + 11

        z = 0
        ' Each descriptor uses slot 0 for a code, slot 1 for the label, slot 2 for the symbol and
        ' slot 3 for the unit. Column k + z must match the column the loop below writes for the
        ' same z.
        sBrassProfil_GeoTypUnit(i, 0, k + z) = "1"
        sBrassProfil_GeoTypUnit(i, 1, k + z) = "Innere Steghöhe"
        sBrassProfil_GeoTypUnit(i, 2, k + z) = "hi"
        sBrassProfil_GeoTypUnit(i, 3, k + z) = "mm"

        z = 1
        sBrassProfil_GeoTypUnit(i, 0, k + z) = "1"
        sBrassProfil_GeoTypUnit(i, 1, k + z) = "Innere Schenkelbreite"
        sBrassProfil_GeoTypUnit(i, 2, k + z) = "bi"
        sBrassProfil_GeoTypUnit(i, 3, k + z) = "mm"

        z = 2
        sBrassProfil_GeoTypUnit(i, 0, k + z) = "46"
        sBrassProfil_GeoTypUnit(i, 1, k + z) = "Querschnitts-Umfang"
        sBrassProfil_GeoTypUnit(i, 2, k + z) = "u"
        sBrassProfil_GeoTypUnit(i, 3, k + z) = "mm"

        z = 3
        sBrassProfil_GeoTypUnit(i, 0, k + z) = "11"
        sBrassProfil_GeoTypUnit(i, 1, k + z) = "Querschnittsfläche"
        sBrassProfil_GeoTypUnit(i, 2, k + z) = "Aq"
        sBrassProfil_GeoTypUnit(i, 3, k + z) = "cm²"

        z = 4
        sBrassProfil_GeoTypUnit(i, 0, k + z) = "12"
        sBrassProfil_GeoTypUnit(i, 1, k + z) = "Längenbezogene Mantelfläche"
        sBrassProfil_GeoTypUnit(i, 2, k + z) = "Am'"
        sBrassProfil_GeoTypUnit(i, 3, k + z) = "m²/m"

        z = 5
        sBrassProfil_GeoTypUnit(i, 0, k + z) = "30"
        sBrassProfil_GeoTypUnit(i, 1, k + z) = "Abstand des Flächenschwerpunktes"
        sBrassProfil_GeoTypUnit(i, 2, k + z) = "ey"
        sBrassProfil_GeoTypUnit(i, 3, k + z) = "mm"

        z = 6
        sBrassProfil_GeoTypUnit(i, 0, k + z) = "31"
        sBrassProfil_GeoTypUnit(i, 1, k + z) = "Abstand des Flächenschwerpunktes"
        sBrassProfil_GeoTypUnit(i, 2, k + z) = "ez"
        sBrassProfil_GeoTypUnit(i, 3, k + z) = "mm"

        z = 7
        sBrassProfil_GeoTypUnit(i, 0, k + z) = "15"
        sBrassProfil_GeoTypUnit(i, 1, k + z) = "Axiales Flächenmoment 2.Grades"
        sBrassProfil_GeoTypUnit(i, 2, k + z) = "Iy"
        sBrassProfil_GeoTypUnit(i, 3, k + z) = "cm^4"

        z = 8
        sBrassProfil_GeoTypUnit(i, 0, k + z) = "16"
        sBrassProfil_GeoTypUnit(i, 1, k + z) = "Axiales Flächenmoment 2.Grades"
        sBrassProfil_GeoTypUnit(i, 2, k + z) = "Iz"
        sBrassProfil_GeoTypUnit(i, 3, k + z) = "cm^4"

        z = 9
        sBrassProfil_GeoTypUnit(i, 0, k + z) = "23"
        sBrassProfil_GeoTypUnit(i, 1, k + z) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(i, 2, k + z) = "Wel,y"
        sBrassProfil_GeoTypUnit(i, 3, k + z) = "cm³"

        z = 10
        sBrassProfil_GeoTypUnit(i, 0, k + z) = "24"
        sBrassProfil_GeoTypUnit(i, 1, k + z) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(i, 2, k + z) = "Wel,z"
        sBrassProfil_GeoTypUnit(i, 3, k + z) = "cm³"

        Dim hi As Decimal = 0.0
        Dim bi As Decimal = 0.0
        Dim KU As Decimal = 0.0
        Dim dUmfang As Decimal = 0.0
        Dim KT As Decimal = 0.0
        Dim KM As Decimal = 0.0
        Dim Aq As Decimal = 0.0
        Dim s2 As Decimal = 0.0
        Dim s1 As Decimal = 0.0
        Dim hix As Decimal = 0.0
        Dim ezs As Decimal = 0.0
        Dim ezk As Decimal = 0.0
        Dim eysbar As Decimal = 0.0
        Dim ezstrich As Decimal = 0.0
        Dim Iy As Decimal = 0.0
        Dim Iz As Decimal = 0.0
        Dim Wely As Decimal = 0.0
        Dim Welz As Decimal = 0.0
        For iTyp As Integer = 1 To iBrassProfil_TypAnz(i)

            ' Commas are replaced with points because Val only accepts a point as the decimal
            ' separator. A blank field reads as 0.
            hi = Val(Trim(Replace(sBrassProfil_GeoData(i, iTyp, 1), ",", ".")))
            bi = Val(Trim(Replace(sBrassProfil_GeoData(i, iTyp, 2), ",", ".")))
            s1 = Val(Trim(Replace(sBrassProfil_GeoData(i, iTyp, 3), ",", ".")))
            s2 = Val(Trim(Replace(sBrassProfil_GeoData(i, iTyp, 4), ",", ".")))

            z = 0
            Aq = hi - s2
            ' Whole numbers are written without decimals and others with one decimal. For example,
            ' hi = 20 and s2 = 3 give "17".
            If Int(Aq) = Aq Then
                sBrassProfil_GeoData(i, iTyp, k + z) = Math.Round(Aq, 0).ToString("G", Globalization.CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(i, iTyp, k + z) = Math.Round(Aq, 1).ToString("G", Globalization.CultureInfo.InvariantCulture)
            End If

            z = 1
            ' The inner leg width is half of bi minus s1. For example, bi = 20 and s1 = 3 give
            ' 8.5, stored as "8.5".
            KU = (bi - s1) / 2
            If Int(KU) = KU Then
                sBrassProfil_GeoData(i, iTyp, k + z) = Math.Round(KU, 0).ToString("G", Globalization.CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(i, iTyp, k + z) = Math.Round(KU, 1).ToString("G", Globalization.CultureInfo.InvariantCulture)
            End If

            z = 2
            dUmfang = hi + hi + bi + bi
            If Int(dUmfang) = dUmfang Then
                sBrassProfil_GeoData(i, iTyp, k + z) = Math.Round(dUmfang, 0).ToString("G", Globalization.CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(i, iTyp, k + z) = Math.Round(dUmfang, 1).ToString("G", Globalization.CultureInfo.InvariantCulture)
            End If

            z = 3
            ' The area is the flange strip bi·s2 plus the web strip Aq·s1, divided by 100 to turn
            ' mm² into cm². For example, (60 + 51) / 100 = 1.11.
            KT = ((bi * s2) + (Aq * s1)) / 100
            sBrassProfil_GeoData(i, iTyp, k + z) = Math.Round(KT, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

            z = 4
            ' Multiplying the perimeter in mm by 1000 mm of length and dividing by 1 000 000 gives
            ' m² per metre. For example, 80 mm gives 0.08.
            KM = (dUmfang * 1000) / 1000000 ' KM = Länge * 1000 / 1000000
            sBrassProfil_GeoData(i, iTyp, k + z) = Math.Round(KM, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' Geometrie

            hix = bi - s1
            ' Centroid distance from the two strip moments, (s1·hi² + hix·s2²) / (s1·hi + hix·s2)
            ' / 2. Example: hi=20, bi=20, s1=3, s2=3 gives hix=17, 1353/111/2 ≈ 6.095 mm and
            ' eysbar ≈ 13.905 mm. If the denominator is zero, for instance when all inputs are
            ' blank, the Decimal division would throw, so the distance is then 0.
            If (s1 * hi) + (hix * s2) = 0 Then
                ezstrich = 0
            Else
                ezstrich = ((s1 * hi * hi) + (hix * s2 * s2)) / ((s1 * hi) + (hix * s2)) / 2
            End If
            ' eysbar is the distance from the centroid to the far edge, and ezs is the distance
            ' from the centroid to the inner face of the flange. Both are used in the cube terms
            ' of Iy.
            eysbar = hi - ezstrich
            ezs = ezstrich - s2
            ' ezk, half of bi, is the centroid distance in the symmetric direction.
            ezk = bi / 2

            ' Siehe DIN 1024, Formeln im Bild 7 (a) , d.h. nur Werte für die Verstärkten Winkel
            ' überschreiben die Werte aus den Mat-dateien
            ' Bei den normalen Winkeln sind die Winkel n der entsprecehnden Matdatei
            ' bereits richtig eingetragen

            z = 5
            sBrassProfil_GeoData(i, iTyp, k + z) = Math.Round(ezstrich, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

            z = 6
            sBrassProfil_GeoData(i, iTyp, k + z) = Math.Round(ezk, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

            z = 7
            ' Iy is built from three rectangles measured from the centroid: the full width above
            ' it, minus the part outside the web, plus the web below it. The sum is divided by 3
            ' and then by 10000 to turn mm⁴ into cm⁴. With the values 20/20/3/3 this gives about
            ' 0.403.
            Iy = (((bi * ezstrich * ezstrich * ezstrich) - (hix * ezs * ezs * ezs) + (s1 * eysbar * eysbar * eysbar)) / 3) / 10000
            sBrassProfil_GeoData(i, iTyp, k + z) = Math.Round(Iy, 4).ToString("G", Globalization.CultureInfo.InvariantCulture)

            z = 8
            ' Iz is the sum of the flange and web rectangles about the axis of symmetry, each
            ' taken as width³·thickness/12. For the example, (24000 + 459) / 12 / 10000 ≈ 0.2038
            ' cm⁴.
            Iz = (((s2 * bi * bi * bi) + (Aq * s1 * s1 * s1)) / 12) / 10000
            sBrassProfil_GeoData(i, iTyp, k + z) = Math.Round(Iz, 4).ToString("G", Globalization.CultureInfo.InvariantCulture)

            z = 9
            ' The zero check avoids a Decimal division by zero when all inputs are blank.
            ' Multiplying by 10 turns cm⁴/mm into cm³; for the example, 0.403 / 13.905 · 10 ≈
            ' 0.29.
            If eysbar = 0 Then
                Wely = 0
            Else
                Wely = (Iy / eysbar) * 10
            End If
            sBrassProfil_GeoData(i, iTyp, k + z) = Math.Round(Wely, 4).ToString("G", Globalization.CultureInfo.InvariantCulture)

            z = 10
            ' ezk is 0 only when bi is 0, and the section modulus is then written as 0.
            If ezk = 0 Then
                Welz = 0
            Else
                Welz = (Iz / ezk) * 10
            End If
            sBrassProfil_GeoData(i, iTyp, k + z) = Math.Round(Welz, 4).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' Materialdaten
            For iMat As Integer = 1 To iBrassProfil_MatAnz(i)

                ' The area is divided by 10 and then scaled by the cached factor of each material,
                ' so every material row of a type gets its own value.
                KG = (KT / 10) * dMatDiv(iMat)

                ' Type rows are stored in material-major blocks. With 3 materials, type 2 and
                ' material 1 land in row 4.
                myRowIndex = (iTyp - 1) * iBrassProfil_MatAnz(i) + iMat
                sBrassProfil_Typ(i, myRowIndex, 6) = Math.Round(KG, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

                ' Unlike KG, this value uses the fixed factor 8.5 rather than the material factor,
                ' so it is the same for every material of a type.
                ModML = (KT / 10) * 8.5
                sBrassProfil_Typ(i, myRowIndex, 7) = Math.Round(ModML, 2).ToString("G", Globalization.CultureInfo.InvariantCulture)
            Next
        Next

        ' Profildatei schreiben
        Call Brass_Profile_Save(sAppDataFolder & "\brass_profile.rdb")
        ' The save call above runs once after all types are processed, so this message appears
        ' only after the file write has returned.
        MsgBox("Done.")
    End Sub

End Module

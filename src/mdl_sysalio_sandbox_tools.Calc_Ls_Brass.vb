' Recomputes the derived cross-section values of brass angle profiles for the group selected by
' iAuswahl. Calc_Ls_G_Brass treats each type as an equal-leg angle with leg a and thickness t, and
' Calc_Ls_UG_Brass treats it as an unequal angle with height a, width b and thickness t. Each
' reads the input columns of sBrassProfil_GeoData, labels the derived columns in
' sBrassProfil_GeoTypUnit, and writes the results back as invariant-culture text. Each also fills
' a per-metre weight in sBrassProfil_Typ for every pair of type and material. The module-level
' arrays must already hold the type count, the material count, the material factors and the input
' dimensions; afterwards the whole set goes to Brass_Profile_Save and a message box reports
' completion.
Imports System.Globalization
Partial Module mdl_sysalio_sandbox_tools

    ''' <summary>
    ''' Equal-leg case: GeoData column 1 is the leg length a and column 2 the thickness t, both in
    ''' mm, and columns 3 to 9 receive the derived values.
    ''' </summary>
    Public Sub Calc_Ls_G_Brass()
        Dim i As Integer
        Dim j As Integer
        Dim cd As Decimal()
        Dim s(,) As String

        Dim e As Integer
        Dim g As Integer
        Dim l As Integer
        Dim m As Decimal
        Dim n As Decimal
        Dim gz As Integer

        ' Every read and write below targets group g, whatever iAuswahl holds at call time.
        g = iAuswahl
        sBrassProfil_GFX(g) = "l_101"
        iBrassProfil_MiterCutSet(g) = 9

        ' cd holds one factor per material at indices 1 to 18, so the material count of the group
        ' must stay within 18; Val yields 0 for empty or non-numeric text.
        ReDim cd(18)
        For i = 1 To iBrassProfil_MatAnz(g)
            cd(i) = Val(sBrassProfil_Mat(g, i, 3))
        Next

        l = 0
        m = 0
        n = 0
        ReDim s(12000, 20)
        For i = 1 To Int(iBrassProfil_TypAnz(g) * iBrassProfil_MatAnz(g))
            For j = 0 To 20
                s(i, j) = sBrassProfil_Typ(g, i, j)
            Next
        Next

        'Geozeilen
        gz = 3
        ' The derived columns 3 to 9 follow the two input columns, so the column count becomes 10.
        iBrassProfil_GeoAnz(g) = gz + 7
        e = 0
        ' Each derived column gz+e gets a label row: slot 0 a numeric code, slot 1 the German
        ' name, slot 2 the symbol and slot 3 the unit. These e values must match the e values the
        ' loop below writes to.
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "1"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Innere Breite"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "bi"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "mm"
        e = 1
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "46"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Querschnitts-Umfang"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "u"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "mm"
        e = 2
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "11"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Querschnittsfläche"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "Aq"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "cm²"
        e = 3
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "12"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Längenbezogene Mantelfläche"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "Am'"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "m²/m"
        e = 4
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "29"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Abstand des Flächenschwerpunktes"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "ey = ez"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "mm"
        e = 5
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "14"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Axiales Flächenmoment 2.Grades"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "Iy = Iz"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "cm^4"
        e = 6
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "22"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "Wel,y = Wel,z"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "cm³"

        Dim geo1 As Decimal
        Dim geo2 As Decimal
        Dim geo3 As Decimal
        Dim geo4 As Decimal
        Dim geo5 As Decimal
        Dim geo6 As Decimal
        Dim geo7 As Decimal
        Dim geo8 As Decimal
        Dim geo9 As Decimal
        Dim geo10 As Decimal
        Dim geo11 As Decimal
        ' One pass per type. Commas are turned into periods first because Val only recognises a
        ' period as the decimal separator; empty text reads as 0.
        For ig = 1 To iBrassProfil_TypAnz(g)
            geo1 = Val(Trim(Replace(sBrassProfil_GeoData(g, ig, 1), ",", ".")))
            geo2 = Val(Trim(Replace(sBrassProfil_GeoData(g, ig, 2), ",", ".")))
            e = 0
            geo3 = geo1 - geo2
            ' The inner width a−t is stored without decimals when whole, otherwise rounded to one
            ' place: a=20, t=3 gives "17", and t=1.5 gives "18.5".
            If Int(geo3) = geo3 Then
                sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo3, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo3, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            e = 1
            ' The outer edges (2a), the leg ends (2t) and the inner edges (2a−2t) add up to 4a, so
            ' a=20 gives 80 mm.
            geo4 = 4 * geo1
            If Int(geo4) = geo4 Then
                sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo4, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo4, 1).ToString("G", CultureInfo.InvariantCulture)
            End If
            e = 2
            ' Outer square a² minus inner square (a−t)², divided by 100 to turn mm² into cm²:
            ' (400−289)/100 = 1.11 cm².
            geo5 = (geo1 * geo1 - geo3 * geo3) / 100
            sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo5, 3).ToString("G", CultureInfo.InvariantCulture)
            e = 3
            ' Perimeter in mm divided by 1000 gives the surface per metre in m²/m: 80 becomes
            ' 0.08.
            geo6 = (geo4 * 1000) / 1000000
            sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo6, 3).ToString("G", CultureInfo.InvariantCulture)
            ' Centroid distance from the outer leg face is the first moments of the two leg
            ' rectangles (a×t and (a−t)×t) over their total area, halved. For a=20, t=3:
            ' (1200+153)/(60+51)/2 ≈ 6.095 mm. A thickness of 0 makes the divisor zero and the
            ' Decimal division would throw, so the distance is then 0 (and the modulus too if
            ' geo9 is 0); empty or unreadable text also gives 0 through Val.
            If (geo2 * geo1) + (geo3 * geo2) = 0 Then
                geo7 = 0
            Else
                geo7 = ((geo2 * geo1 * geo1) + (geo3 * geo2 * geo2)) / ((geo2 * geo1) + (geo3 * geo2)) / 2
            End If
            ' geo9 is the distance from the centroid to the far leg end and geo10 the distance to
            ' the inner face; both feed the moment below, and geo9 also feeds the modulus.
            geo9 = geo1 - geo7
            geo10 = geo7 - geo2
            e = 4
            sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo7, 3).ToString("G", CultureInfo.InvariantCulture)
            e = 5
            ' Three-rectangle sum about the centroid axis: a·e³ − (a−t)(e−t)³ + t(a−e)³, over 3,
            ' then divided by 10000 for mm⁴ to cm⁴. For a=20, t=3, e≈6.095: (4528−504+8065)/3 ≈
            ' 4030 mm⁴ ≈ 0.403 cm⁴.
            geo8 = ((geo1 * geo7 * geo7 * geo7) - (geo3 * geo10 * geo10 * geo10) + (geo2 * geo9 * geo9 * geo9)) / 3 / 10000
            sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo8, 4).ToString("G", CultureInfo.InvariantCulture)
            e = 6
            ' Divides by geo9, the distance from the centroid to the farthest fibre, with the factor
            ' 10 turning mm into cm. For a=20, t=3 this gives about 0.29 cm³.
            If geo9 = 0 Then
                geo11 = 0
            Else
                geo11 = (geo8 / geo9) * 10
            End If
            sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo11, 4).ToString("G", CultureInfo.InvariantCulture)

            'Gewicht pro Typ:
            For ik = 1 To iBrassProfil_MatAnz(g)
                ' Area in cm² divided by 10, times the material factor; 1.11 cm² with a factor of
                ' 8.5 gives 0.944.
                n = ((geo5 / 10) * cd(ik))
                ' Typ rows are grouped by type, then by material: with 3 materials, type 2 and
                ' material 1 land in row 4.
                l = (ig - 1) * iBrassProfil_MatAnz(g) + ik
                sBrassProfil_Typ(g, l, 6) = Math.Round(n, 3).ToString("G", CultureInfo.InvariantCulture) 'kg/lfm -> kg/m
                ' Column 7 uses the fixed factor 8.5 instead of cd, so it holds the same value for
                ' every material of a type.
                m = ((geo5 / 10) * 8.5)
                sBrassProfil_Typ(g, l, 7) = Math.Round(m, 3).ToString("G", CultureInfo.InvariantCulture) 'm² pro qm = lfm
            Next
        Next

        ' The save runs only after every type is computed, so an exception inside the loop leaves
        ' the arrays partly updated and the file not written.
        Brass_Profile_Save(sAppDataFolder & "\brass_profile.rdb")
        MsgBox("Done.")

    End Sub

    ''' <summary>
    ''' Unequal case: GeoData columns 1, 2 and 3 hold height a, width b and thickness t in mm.
    ''' Derived values go to columns 4 to 14; ey, Iy and Wel,y are built from the height and ez, Iz
    ''' and Wel,z from the width.
    ''' </summary>
    Public Sub Calc_Ls_UG_Brass()
        Dim i As Integer
        Dim j As Integer
        Dim cd As Decimal()
        Dim s(,) As String

        Dim e As Integer
        Dim g As Integer
        Dim l As Integer
        Dim m As Decimal
        Dim n As Decimal
        Dim gz As Integer

        ' As in the equal-leg routine, everything targets group g taken from iAuswahl.
        g = iAuswahl
        sBrassProfil_GFX(g) = "l_102"
        iBrassProfil_MiterCutSet(g) = 10

        ' Same material factor table, indices 1 to 18.
        ReDim cd(18)
        For i = 1 To iBrassProfil_MatAnz(g)
            cd(i) = Val(sBrassProfil_Mat(g, i, 3))
        Next

        l = 0
        m = 0
        n = 0
        ReDim s(12000, 20)
        For i = 1 To Int(iBrassProfil_TypAnz(g) * iBrassProfil_MatAnz(g))
            For j = 0 To 20
                s(i, j) = sBrassProfil_Typ(g, i, j)
            Next
        Next

        'Geozeilen
        gz = 4
        ' Inputs fill columns 1 to 3 and derived values fill 4 to 14, so the count becomes 15.
        iBrassProfil_GeoAnz(g) = gz + 11

        e = 0
        ' Both inner dimensions carry code "1", so only slots 1 to 3 tell these two label rows
        ' apart.
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "1"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Innere Höhe"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "ai"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "mm"

        e = 1
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "1"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Innere Breite"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "bi"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "mm"

        e = 2
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "46"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Querschnitts-Umfang"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "u"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "mm"

        e = 3
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "11"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Querschnittsfläche"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "Aq"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "cm²"

        e = 4
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "12"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Längenbezogene Mantelfläche"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "Am'"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "m²/m"

        e = 5
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "30"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Abstand des Flächenschwerpunktes"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "ey"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "mm"

        e = 6
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "31"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Abstand des Flächenschwerpunktes"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "ez"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "mm"

        e = 7
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "15"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Axiales Flächenmoment 2.Grades"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "Iy"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "cm^4"

        e = 8
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "16"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Axiales Flächenmoment 2.Grades"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "Iz"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "cm^4"

        e = 9
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "23"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "Wel,y"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "cm³"

        e = 10
        sBrassProfil_GeoTypUnit(g, 0, gz + e) = "24"
        sBrassProfil_GeoTypUnit(g, 1, gz + e) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(g, 2, gz + e) = "Wel,z"
        sBrassProfil_GeoTypUnit(g, 3, gz + e) = "cm³"

        Dim geo1 As Decimal
        Dim geo2 As Decimal
        Dim geo3 As Decimal
        Dim geo4 As Decimal
        Dim geo5 As Decimal
        Dim geo6 As Decimal
        Dim geo7 As Decimal
        Dim geo8 As Decimal
        Dim geo9 As Decimal
        Dim geo10 As Decimal
        Dim geo11 As Decimal
        Dim geo12 As Decimal
        Dim geo13 As Decimal
        Dim geo14 As Decimal
        Dim geo16 As Decimal
        Dim geo17 As Decimal
        Dim geo19 As Decimal
        Dim geo20 As Decimal


        For ig = 1 To iBrassProfil_TypAnz(g)
            geo1 = Val(Trim(Replace(sBrassProfil_GeoData(g, ig, 1), ",", ".")))
            geo2 = Val(Trim(Replace(sBrassProfil_GeoData(g, ig, 2), ",", ".")))
            geo3 = Val(Trim(Replace(sBrassProfil_GeoData(g, ig, 3), ",", ".")))

            e = 0
            ' Inner height a−t and inner width b−t follow the whole-or-one-decimal rule: a=30,
            ' b=20, t=3 gives "27" and "17".
            geo4 = geo1 - geo3
            If Int(geo4) = geo4 Then
                sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo4, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo4, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            e = 1
            geo5 = geo2 - geo3
            If Int(geo5) = geo5 Then
                sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo5, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo5, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            e = 2
            ' The outer edges, leg ends and inner edges sum to 2a+2b, which is 100 mm for the
            ' example.
            geo6 = geo1 + geo1 + geo2 + geo2
            If Int(geo6) = geo6 Then
                sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo6, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo6, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            e = 3
            ' Outer rectangle minus inner rectangle, in cm²: (600−459)/100 = 1.41 cm².
            geo7 = (geo1 * geo2 - geo4 * geo5) / 100
            sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo7, 3).ToString("G", CultureInfo.InvariantCulture)
            e = 4
            ' 100 mm of perimeter gives 0.1 m²/m.
            geo8 = (geo6 * 1000) / 1000000
            sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo8, 3).ToString("G", CultureInfo.InvariantCulture)

            ' ey is built the same way as the equal-angle centroid, using height a. For a=30,
            ' b=20, t=3: 2853/141/2 ≈ 10.12 mm. A zero thickness makes the divisor zero, and ey
            ' and ez are then 0.
            If (geo3 * geo1) + (geo5 * geo3) = 0 Then
                geo9 = 0
            Else
                geo9 = ((geo3 * geo1 * geo1) + (geo5 * geo3 * geo3)) / ((geo3 * geo1) + (geo5 * geo3)) / 2
            End If
            ' geo10 and geo19 are the distances from the ey position to the far end of the height
            ' leg and to its inner face; geo12 and geo20 are the same for ez along the width.
            geo10 = geo1 - geo9
            geo19 = geo9 - geo3

            If (geo3 * geo2) + (geo4 * geo3) = 0 Then
                geo11 = 0
            Else
                ' ez mirrors ey with a and b swapped: (1200+243)/(60+81)/2 ≈ 5.12 mm.
                geo11 = ((geo3 * geo2 * geo2) + (geo4 * geo3 * geo3)) / ((geo3 * geo2) + (geo4 * geo3)) / 2
            End If
            geo12 = geo2 - geo11
            geo20 = geo11 - geo3

            e = 5
            sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo9, 3).ToString("G", CultureInfo.InvariantCulture)
            e = 6
            sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo11, 3).ToString("G", CultureInfo.InvariantCulture)

            e = 7
            ' Iy = b·ey³ − (b−t)(ey−t)³ + t(a−ey)³, over 3 and /10000; for the example
            ' (20712−6128+23581)/3 ≈ 12722 mm⁴ ≈ 1.27 cm⁴.
            geo13 = ((geo2 * geo9 * geo9 * geo9) - (geo5 * geo19 * geo19 * geo19) + (geo3 * geo10 * geo10 * geo10)) / 3 / 10000
            sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo13, 4).ToString("G", CultureInfo.InvariantCulture)
            e = 8
            ' Iz uses the same sum with the roles swapped: (4020−256+9890)/3 ≈ 4551 mm⁴ ≈ 0.455
            ' cm⁴.
            geo14 = ((geo1 * geo11 * geo11 * geo11) - (geo4 * geo20 * geo20 * geo20) + (geo3 * geo12 * geo12 * geo12)) / 3 / 10000
            sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo14, 4).ToString("G", CultureInfo.InvariantCulture)

            e = 9
            ' Each modulus divides by its own distance from the centroid to the farthest fibre,
            ' converted to cm.
            If geo10 = 0 Then
                geo16 = 0
            Else
                ' Example: 1.272/19.88·10 ≈ 0.64 cm³.
                geo16 = (geo13 / geo10) * 10
            End If
            sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo16, 4).ToString("G", CultureInfo.InvariantCulture)
            e = 10
            If geo12 = 0 Then
                geo17 = 0
            Else
                ' Example: 0.455/14.88·10 ≈ 0.31 cm³.
                geo17 = (geo14 / geo12) * 10
            End If
            sBrassProfil_GeoData(g, ig, gz + e) = Math.Round(geo17, 4).ToString("G", CultureInfo.InvariantCulture)

            'Gewicht pro Typ:
            For ik = 1 To iBrassProfil_MatAnz(g)
                ' 1.41/10·8.5 = 1.1985, stored as 1.198 because Math.Round sends a midpoint to the
                ' even digit.
                n = ((geo7 / 10) * cd(ik))
                ' Same type-then-material row layout as in the equal-leg routine.
                l = (ig - 1) * iBrassProfil_MatAnz(g) + ik
                sBrassProfil_Typ(g, l, 6) = Math.Round(n, 3).ToString("G", CultureInfo.InvariantCulture) 'kg/lfm -> kg/m
                m = ((geo7 / 10) * 8.5)
                sBrassProfil_Typ(g, l, 7) = Math.Round(m, 3).ToString("G", CultureInfo.InvariantCulture) 'm² pro qm = lfm
            Next
        Next

        ' Written once after all types, as in the equal-leg routine.
        Brass_Profile_Save(sAppDataFolder & "\brass_profile.rdb")
        MsgBox("Done.")

    End Sub

End Module

' Computes the derived cross-section values of brass tubes and U-channels for the profile set
' selected by iAuswahl, and writes them back into the shared profile arrays. Each sub first writes
' header rows into sBrassProfil_GeoTypUnit, each holding a numeric tag, a German name, a symbol
' and a unit. It then reads the entered dimensions of every type row from sBrassProfil_GeoData and
' stores each derived value as an invariant-culture string in the columns after the inputs. From
' the cross-section area it also fills columns 6 and 7 of every type-and-material row of
' sBrassProfil_Typ. Both subs then call Brass_Profile_Save with a fixed file name in
' sAppDataFolder and show a message, so iAuswahl and the row counts must be set before either is
' called.
Partial Module mdl_sysalio_sandbox_tools


    '##############################################################################################################################
    '##############################################################################################################################
    '#### Calc_Rohr_Brass
    '##############################################################################################################################
    '##############################################################################################################################
    Public Sub Calc_Rohr_Brass()

        '---data
        Dim i_GeoAnz As Integer = 0

        ' Every array access below uses this copy of the selection index.
        Dim dAuswahl As Integer = iAuswahl
        ' Material values are kept at indices 1 to 18 and index 0 is unused, so this covers up to
        ' 18 materials per profile set.
        Dim dBrassWert(18) As Decimal
        ' Column 3 of each material row is read with Val, so an empty or non-numeric cell gives 0
        ' and later puts 0 into column 6 for that material. With no materials, this loop and both
        ' material loops below do nothing.
        For b = 1 To iBrassProfil_MatAnz(dAuswahl)
            dBrassWert(b) = Val(sBrassProfil_Mat(dAuswahl, b, 3))
        Next

        Dim dCnt As Integer


        Dim dWert_Brass As Decimal = 0
        Dim dWert_konv As Decimal = 0
        Dim sFileContent(12000, 20) As String


        For a = 1 To Int(iBrassProfil_TypAnz(dAuswahl) * iBrassProfil_MatAnz(dAuswahl))
            For b = 0 To 20
                sFileContent(a, b) = sBrassProfil_Typ(dAuswahl, a, b)
            Next b
        Next a


        '---general geometric data for this profile
        Dim i_CntType As Integer = 3
        ' Set to 15, one past the last header column written below (3 + 11 = 14). The two input
        ' columns are 1 and 2, so the derived values start at column 3.
        iBrassProfil_GeoAnz(dAuswahl) = i_CntType + 12

        ' dGeo1 to dGeo12 hold the twelve derived values of the current type row, in the same
        ' order as header columns 3 to 14.
        Dim dGeo1 As Decimal = 0
        Dim dGeo2 As Decimal = 0
        Dim dGeo3 As Decimal = 0
        Dim dGeo4 As Decimal = 0
        Dim dGeo5 As Decimal = 0
        Dim dGeo6 As Decimal = 0
        Dim dGeo7 As Decimal = 0
        Dim dGeo8 As Decimal = 0
        Dim dGeo9 As Decimal = 0
        Dim dGeo10 As Decimal = 0
        Dim dGeo11 As Decimal = 0

        Dim dGeo12 As Decimal = 0

        i_GeoAnz = 0
        ' The third index is the GeoData column that the header describes, i_CntType + i_GeoAnz,
        ' so this inner-diameter header belongs to column 3.
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "1"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Innendurchmesser"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "di"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "mm"

        i_GeoAnz = 1
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "1"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Außenradius"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "ra"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "mm"

        i_GeoAnz = 2
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "1"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Innenradius"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "ri"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "mm"

        i_GeoAnz = 3
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "47"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Äußerer Querschnitts-Umfang"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "ua"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "mm"

        i_GeoAnz = 4
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "48"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Innerer Querschnitts-Umfang"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "ui"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "mm"

        i_GeoAnz = 5
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "11"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Querschnittsfläche"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "Aq"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "cm²"

        i_GeoAnz = 6
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "12"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Längenbezogene Mantelfläche"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "Am'"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "m²/m"

        i_GeoAnz = 7
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "13"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Axiales Flächenmoment 2.Grades"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "I"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "cm^4"

        i_GeoAnz = 8
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "21"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "Wel"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "cm³"

        i_GeoAnz = 9
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "32"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Torsionsträgheitskonstante"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "It"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "cm^4"

        i_GeoAnz = 10
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "33"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Torsions-Widerstandsmoment"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "Wt"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "cm³"

        i_GeoAnz = 11
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "17"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Trägheitsradius"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "i"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "mm"


        Dim dVal0 As Decimal = 0
        Dim dVal1 As Decimal = 0

        ' Each type row is recomputed only from its columns 1 and 2, so running this again gives
        ' the same results. With no type rows, only the headers are written before the save.
        For a = 1 To iBrassProfil_TypAnz(dAuswahl)
            ' dVal0 acts as the outer diameter and dVal1 as the wall thickness, as the formulas
            ' below show. Val only accepts a dot as the decimal separator, so a comma is replaced
            ' first: "20,5" reads as 20.5, and an empty cell reads as 0.
            dVal0 = Val(Trim(Replace(sBrassProfil_GeoData(dAuswahl, a, 1), ",", ".")))
            dVal1 = Val(Trim(Replace(sBrassProfil_GeoData(dAuswahl, a, 2), ",", ".")))

            '--- READ ONLY CALC VALUES

            '--- Rohr ID
            i_GeoAnz = 0
            ' di = da − 2t; with da = 20 and t = 2 this gives 16. This value and the two radii are
            ' stored without decimals when whole and rounded to one place otherwise.
            dGeo1 = dVal0 - dVal1 - dVal1
            If Int(dGeo1) = dGeo1 Then
                ' Math.Round on a Decimal rounds a midpoint to the even digit by default, so 2.25
                ' rounded to one place becomes 2.2.
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo1, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo1, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            '--- Rohr outer radius
            i_GeoAnz = 1
            ' ra = da / 2 = 10 for the example tube; da = 21 would give 10.5 and take the
            ' one-place branch.
            dGeo2 = dVal0 / 2
            If Int(dGeo2) = dGeo2 Then
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo2, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo2, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            '--- Rohr inner radius
            i_GeoAnz = 2
            ' The inner radius is taken from di, so dGeo1 must be computed before this line: 16 /
            ' 2 = 8.
            dGeo3 = dGeo1 / 2
            If Int(dGeo3) = dGeo3 Then
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo3, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo3, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            '--- Rohr outer perimeter
            i_GeoAnz = 3
            ' Math.PI is a Double, so the product is computed as a Double and then converted to
            ' Decimal. It is whole only in the zero case, so normally three places are kept: π·20
            ' = 62.832.
            dGeo4 = Math.PI * dVal0
            If Int(dGeo4) = dGeo4 Then
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo4, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo4, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            '--- Rohr inner perimeter
            i_GeoAnz = 4
            ' The inner perimeter is π·di = π·16 = 50.265.
            dGeo5 = Math.PI * dGeo1
            If Int(dGeo5) = dGeo5 Then
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo5, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo5, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            '--- Rohr cross section surface
            i_GeoAnz = 5
            ' The annulus area in mm² divided by 100 gives cm²: π/4·(400 − 256)/100 = 1.131.
            dGeo6 = CDec(Math.PI / 4 * dVal0 * dVal0 - Math.PI / 4 * dGeo1 * dGeo1) / 100
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo6, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            '--- Rohr length related outer cross section surface
            i_GeoAnz = 6
            ' Multiplying by 1000 and dividing by 1 000 000 is the same as dividing by 1000, which
            ' turns a perimeter in mm into m² of surface per metre: 62.832 gives 0.063. Only the
            ' outer perimeter is used.
            dGeo7 = (dGeo4 * 1000) / 1000000
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo7, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            '--- Rohr area moment of inertia 2nd grade
            i_GeoAnz = 7
            ' π·(da⁴ − di⁴)/64 is in mm⁴, and dividing by 10000 gives cm⁴: π·(160000 −
            ' 65536)/64/10000 = 0.4637.
            dGeo8 = Math.PI * (dVal0 ^ 4 - dGeo1 ^ 4) / 64 / 10000
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo8, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            '--- Rohr area moment of resistance
            i_GeoAnz = 8
            ' An outer diameter of 0 (empty row) would make this 0/0, a NaN that a Decimal cannot
            ' hold, so Wel and Wt are then stored as 0.
            If dVal0 = 0 Then
                dGeo9 = 0
            Else
                dGeo9 = Math.PI * (dVal0 ^ 4 - dGeo1 ^ 4) / 32 / dVal0 / 1000
            End If
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo9, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            '--- Rohr torsion moment of inertia
            i_GeoAnz = 9
            ' The polar value is twice the axial moment, so the /32 here gives 0.9274 cm⁴ for the
            ' example tube.
            dGeo10 = Math.PI * (dVal0 ^ 4 - dGeo1 ^ 4) / 32 / 10000
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo10, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            '--- Rohr torsion moment of resistance
            i_GeoAnz = 10
            ' Twice the elastic section modulus, and 0 like it for an outer diameter of 0.
            If dVal0 = 0 Then
                dGeo11 = 0
            Else
                ' For the example tube this gives 0.9274 cm³.
                dGeo11 = Math.PI * (dVal0 ^ 4 - dGeo1 ^ 4) / 16 / dVal0 / 1000
            End If
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo11, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            '--- Rohr radius of inertia
            i_GeoAnz = 11
            ' sqrt(cm⁴/cm²) gives cm, and ×10 gives mm: sqrt(0.4637/1.131)·10 = 6.403 mm. A zero
            ' area (for example an empty row) would make this Decimal division throw, so i is
            ' then 0.
            If dGeo6 = 0 Then
                dGeo12 = 0
            Else
                dGeo12 = Math.Sqrt(dGeo8 / dGeo6) * 10
            End If
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo12, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)


            '--- ALLEN MATERIALEN

            For b = 1 To iBrassProfil_MatAnz(dAuswahl)
                ' Column 6 is the area in cm² divided by 10, times this material's value. A value
                ' of 8.4 gives 1.131/10·8.4 = 0.950. dGeo6 is always the area of the current type
                ' row.
                dWert_Brass = dGeo6 / 10 * dBrassWert(b)
                ' Typ rows are laid out in blocks of MatAnz rows per type. With 3 materials, type
                ' 2 and material 1 map to row 4, so Typ must hold TypAnz·MatAnz rows in that
                ' order.
                dCnt = ((a - 1) * iBrassProfil_MatAnz(dAuswahl)) + b

                sBrassProfil_Typ(dAuswahl, dCnt, 6) = Math.Round(dWert_Brass, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

                ' Column 7 uses the same area with the fixed factor 8.5 for every material:
                ' 0.1131·8.5 = 0.961.
                dWert_konv = (dGeo6 / 10) * 8.5
                sBrassProfil_Typ(dAuswahl, dCnt, 7) = Math.Round(dWert_konv, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)


            Next

        Next


        '---save to file
        Brass_Profile_Save(sAppDataFolder & "\brass_profile.rdb")


        ' Shown only after every row is recomputed and the save call returns.
        MsgBox("Done.")


    End Sub


    '##############################################################################################################################
    '##############################################################################################################################
    '#### Calc_U_Brass
    '##############################################################################################################################
    '##############################################################################################################################
    Public Sub Calc_U_Brass()

        '---data
        Dim i_GeoAnz As Integer = 0

        ' All arrays below use this copy of the selection, as in the tube calculation.
        Dim dAuswahl As Integer = iAuswahl
        Dim dBrassWert(18) As Decimal
        ' Material values are read with Val from column 3 into indices 1 to 18; an empty cell
        ' gives 0 in column 6 for that material.
        For b = 1 To iBrassProfil_MatAnz(dAuswahl)
            dBrassWert(b) = Val(sBrassProfil_Mat(dAuswahl, b, 3))
        Next

        Dim dCnt As Integer


        Dim dWert_Brass As Decimal = 0
        Dim dWert_konv As Decimal = 0
        Dim sFileContent(12000, 20) As String


        For a = 1 To Int(iBrassProfil_TypAnz(dAuswahl) * iBrassProfil_MatAnz(dAuswahl))
            For b = 0 To 20
                sFileContent(a, b) = sBrassProfil_Typ(dAuswahl, a, b)
            Next b
        Next a


        '---general geometric data for this profile
        Dim i_CntType As Integer = 4
        ' Set to 15, one past the last header column 14. The inputs fill columns 1 to 3, so the
        ' derived values start at column 4.
        iBrassProfil_GeoAnz(dAuswahl) = i_CntType + 11

        ' dGeo4 (twice the wall) and dGeo13 are intermediate values and are never stored. dGeo8 is
        ' stored as ey, and the rest map to the header columns in order.
        Dim dGeo1 As Decimal = 0
        Dim dGeo2 As Decimal = 0
        Dim dGeo3 As Decimal = 0
        Dim dGeo4 As Decimal = 0
        Dim dGeo6 As Decimal = 0
        Dim dGeo7 As Decimal = 0
        Dim dGeo8 As Decimal = 0
        Dim dGeo9 As Decimal = 0
        Dim dGeo10 As Decimal = 0
        Dim dGeo11 As Decimal = 0

        Dim dGeo12 As Decimal = 0
        Dim dGeo13 As Decimal = 0
        Dim dGeo14 As Decimal = 0
        Dim dGeo15 As Decimal = 0

        i_GeoAnz = 0
        ' The third index is the GeoData column the header describes, so inner height is column 4.
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "1"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Innere Höhe"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "hi"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "mm"

        i_GeoAnz = 1
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "1"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Innere Breite"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "bi"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "mm"

        i_GeoAnz = 2
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "46"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Querschnitts-Umfang"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "u"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "mm"

        i_GeoAnz = 3
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "11"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Querschnittsfläche"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "Aq"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "cm²"

        i_GeoAnz = 4
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "12"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Längenbezogene Mantelfläche"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "Am'"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "m²/m"

        i_GeoAnz = 5
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "30"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Abstand des Flächenschwerpunktes"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "ey"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "mm"

        i_GeoAnz = 6
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "31"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Abstand des Flächenschwerpunktes"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "ez"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "mm"

        i_GeoAnz = 7
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "15"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Axiales Flächenmoment 2.Grades"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "Iy"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "cm^4"

        i_GeoAnz = 8
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "16"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Axiales Flächenmoment 2.Grades"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "Iz"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "cm^4"

        i_GeoAnz = 9
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "23"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "Wel,y"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "cm³"

        i_GeoAnz = 10
        sBrassProfil_GeoTypUnit(dAuswahl, 0, i_CntType + 0 + i_GeoAnz) = "24"
        sBrassProfil_GeoTypUnit(dAuswahl, 1, i_CntType + 0 + i_GeoAnz) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(dAuswahl, 2, i_CntType + 0 + i_GeoAnz) = "Wel,z"
        sBrassProfil_GeoTypUnit(dAuswahl, 3, i_CntType + 0 + i_GeoAnz) = "cm³"


        Dim dVal0 As Decimal = 0
        Dim dVal1 As Decimal = 0
        Dim dVal2 As Decimal = 0

        ' Each type row is derived only from its columns 1 to 3, so rows do not affect each other.
        For a = 1 To iBrassProfil_TypAnz(dAuswahl)
            ' dVal0 acts as the height h, dVal1 as the flange width b and dVal2 as the wall
            ' thickness t, as the formulas below show. Commas become dots so that Val reads "2,5"
            ' as 2.5.
            dVal0 = Val(Trim(Replace(sBrassProfil_GeoData(dAuswahl, a, 1), ",", ".")))
            dVal1 = Val(Trim(Replace(sBrassProfil_GeoData(dAuswahl, a, 2), ",", ".")))
            dVal2 = Val(Trim(Replace(sBrassProfil_GeoData(dAuswahl, a, 3), ",", ".")))

            '--- READ ONLY CALC VALUES

            '--- U inner height
            i_GeoAnz = 0
            ' hi = h − 2t, one wall each for the top and bottom flange: 20 − 2·2 = 16.
            dGeo1 = dVal0 - dVal2 - dVal2
            If Int(dGeo1) = dGeo1 Then
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo1, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo1, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            '--- U inner width
            i_GeoAnz = 1
            ' bi = b − t subtracts only one wall, the back, because the channel is open on the
            ' other side: 10 − 2 = 8.
            dGeo2 = dVal1 - dVal2
            If Int(dGeo2) = dGeo2 Then
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo2, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo2, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            '--- U total perimeter
            i_GeoAnz = 2
            ' 2h + 2b + 2bi = 40 + 20 + 16 = 76 mm for the example channel; whole values are
            ' stored without decimals.
            dGeo3 = dVal0 + dVal0 + dVal1 + dVal1 + dGeo2 + dGeo2
            If Int(dGeo3) = dGeo3 Then
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo3, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo3, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            '--- U total cross-section area
            i_GeoAnz = 3
            ' The outer rectangle minus the open cut-out, in mm², divided by 100 gives cm²: (20·10
            ' − 16·8)/100 = 0.72.
            dGeo6 = (dVal0 * dVal1 - dGeo1 * dGeo2) / 100
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo6, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            '--- U length related outer cross section surface
            i_GeoAnz = 4
            ' Same conversion as for the tube: 76 mm gives 0.076 m² per metre.
            dGeo7 = (dGeo3 * 1000) / 1000000
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo7, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)


            '--- SPECIFIC U

            '--- double wall thickness
            dGeo4 = dVal2 + dVal2
            ' The two flanges are equal, so the centroid lies at half the height: 10 mm for the
            ' example.
            dGeo8 = dVal0 / 2

            '--- height of cross-section area centre of gravity
            If (dGeo4 * dVal1) + (dGeo1 * dVal2) = 0 Then
                dGeo9 = 0
            Else
                dGeo9 = ((dGeo4 * dVal1 * dVal1) + (dGeo1 * dVal2 * dVal2)) / ((dGeo4 * dVal1) + (dGeo1 * dVal2)) / 2
            End If
            ' dGeo9 is the centroid distance from the outer face of the back. It combines two
            ' full-width flanges of b·t with the web between them, hi·t: (4·100 + 16·4)/(40 +
            ' 32)/2 = 3.222 mm. dGeo10 is the remaining distance to the flange tips, 6.778 mm. The
            ' divisor is zero when the wall thickness is zero, and dGeo9 is then 0.
            dGeo10 = dVal1 - dGeo9
            ' The distance from the centroid axis to the inner face of the back, 3.222 − 2 = 1.222
            ' mm, is the lever arm of the cut-out in Iz.
            dGeo13 = dGeo9 - dVal2

            '--- U cross section area centre of gravity (y)
            i_GeoAnz = 5
            ' ey goes to column 9, and ez goes to column 10 below.
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo8, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            '--- U cross section area centre of gravity (z)
            i_GeoAnz = 6
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo9, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            '--- U cross section area moment of inertia 2nd grade (y)
            i_GeoAnz = 7
            ' (b·h³ − bi·hi³)/12 is in mm⁴, and dividing by 10000 gives cm⁴: (10·8000 −
            ' 8·4096)/12/10000 = 0.3936.
            dGeo11 = ((dVal1 * dVal0 * dVal0 * dVal0) - (dGeo2 * dGeo1 * dGeo1 * dGeo1)) / 12 / 10000
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo11, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            '--- U cross section area moment of inertia 2nd grade (z)
            i_GeoAnz = 8
            ' Iz sums the rectangles cube by cube from the centroid axis: h·ez³ − hi·(ez − t)³
            ' toward the back, plus 2t·(b − ez)³ toward the flange tips, divided by 3 and by
            ' 10000. For the example, (20·33.45 − 16·1.826 + 4·311.4)/3/10000 = 0.0628. dGeo9,
            ' dGeo10 and dGeo13 must already hold this row's values.
            dGeo12 = (dVal0 * dGeo9 * dGeo9 * dGeo9 - dGeo1 * dGeo13 * dGeo13 * dGeo13 + dGeo4 * dGeo10 * dGeo10 * dGeo10) / 3 / 10000
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo12, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            '--- U cross section area moment of resistance (y)
            i_GeoAnz = 9
            ' Iy divided by h/2, in mm³, then /1000 for cm³: 0.3936 cm³. A zero height gives 0.
            If dVal0 = 0 Then
                dGeo14 = 0
            Else
                dGeo14 = ((dVal1 * dVal0 * dVal0 * dVal0) - (dGeo2 * dGeo1 * dGeo1 * dGeo1)) / 6 / dVal0 / 1000
            End If
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo14, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            '--- U cross section area moment of resistance (z)
            i_GeoAnz = 10
            ' Iz in cm⁴ divided by the larger distance b − ez in mm, times 10, gives cm³:
            ' 0.0628/6.778·10 = 0.093. b − ez = 0 gives 0.
            If dGeo10 = 0 Then
                dGeo15 = 0
            Else
                dGeo15 = (dGeo12 / dGeo10) * 10
            End If
            sBrassProfil_GeoData(dAuswahl, a, i_CntType + 0 + i_GeoAnz) = Math.Round(dGeo15, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)


            '--- ALLEN MATERIALEN

            For b = 1 To iBrassProfil_MatAnz(dAuswahl)
                ' Column 6 is the area in cm² divided by 10, times the material value; 0.72 and
                ' 8.4 give 0.605.
                dWert_Brass = dGeo6 / 10 * dBrassWert(b)
                ' The same block layout as for tubes applies: row (a − 1)·MatAnz + b of Typ.
                dCnt = ((a - 1) * iBrassProfil_MatAnz(dAuswahl)) + b

                sBrassProfil_Typ(dAuswahl, dCnt, 6) = Math.Round(dWert_Brass, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

                ' With the fixed factor 8.5, 0.072·8.5 = 0.612.
                dWert_konv = (dGeo6 / 10) * 8.5
                sBrassProfil_Typ(dAuswahl, dCnt, 7) = Math.Round(dWert_konv, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)


            Next

        Next


        '---save to file
        Brass_Profile_Save(sAppDataFolder & "\brass_profile.rdb")


        ' Shown only after all rows are recomputed and the save call returns.
        MsgBox("Done.")


    End Sub



End Module

' Computes derived cross-section values for the selected brass profile group (index iAuswahl) and
' writes them back into the module's shared arrays, one method for rectangular bars with two edge
' lengths and one for square bars with one. Each method reads the group's material factors and
' labels the computed columns in sBrassProfil_GeoTypUnit. It then goes through every profile type,
' parsing its edge lengths from sBrassProfil_GeoData and storing each result back there as an
' invariant-culture string. Two area-based values go to columns 6 and 7 of every type/material row
' in sBrassProfil_Typ. The data for group iAuswahl must already be loaded into these arrays, and
' each method ends by saving all brass profiles to brass_profile.rdb and showing a message.
Imports System.Globalization
Imports System.Math

Partial Module mdl_sysalio_sandbox_tools

    ''' <summary>
    ''' Works on a rectangle with sides a (GeoData column 1) and b (column 2), both in mm. Results
    ''' are written to columns 3 to 14, which overwrites any earlier contents of those columns for
    ''' every type in the group.
    ''' </summary>
    Public Sub Calc_Flach_Brass()
        Dim intGeo As Integer = 0
        Dim i As Integer = iAuswahl
        ' Holds one price factor per material at indices 1 to 16, taken from column 3 of the
        ' group's material table; index 0 stays unused.
        Dim decMaterialfaktor(16) As Decimal
        Dim intMatAnz_kor As Integer
        Dim decMatPreis As Decimal
        Dim decVeredelung As Decimal

        For ij As Integer = 1 To iBrassProfil_MatAnz(i)
            ' Val reads only a leading number with a dot as the decimal sign, so a text that does
            ' not start with a number gives a factor of 0 and the matching price in column 6 comes
            ' out as 0.
            decMaterialfaktor(ij) = CDec(Val(sBrassProfil_Mat(i, ij, 3)))
        Next

        '-----Feldvariablen bereinigen-----
        intMatAnz_kor = 0
        decMatPreis = 0
        decVeredelung = 0

        Dim sBrassProfil_Typ_kor(12000, 20) As String
        For ii As Integer = 1 To Int(iBrassProfil_TypAnz(i) * iBrassProfil_MatAnz(i))
            For j As Integer = 0 To 20
                sBrassProfil_Typ_kor(ii, j) = sBrassProfil_Typ(i, ii, j)
            Next
        Next

        ' Columns 1 and 2 of the geometry data are the two input sides, so computed values start
        ' at column 3; each label and value below goes to column intGeoAnzReal + intGeo.
        Dim intGeoAnzReal As Integer = 3
        ' Sets the group's geometry column count to 15; the twelve computed values occupy columns
        ' 3 through 14.
        iBrassProfil_GeoAnz(i) = intGeoAnzReal + 12

        intGeo = 0
        ' Each label column has four entries: 0 is a numeric code, 1 the name, 2 the symbol and 3
        ' the unit. The values computed in the loop below must use the same intGeo so that each
        ' value sits under its label.
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "1"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Diagonale"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "e"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "mm"

        intGeo = 1
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "46"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Querschnitts-Umfang"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "u"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "mm"

        intGeo = 2
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "11"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Querschnittsfläche"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "Aq"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "cm²"

        intGeo = 3
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "12"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Längenbezogene Mantelfläche"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "Am'"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "m²/m"

        intGeo = 4
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "30"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Abstand des Flächenschwerpunktes"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "ey"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "mm"

        intGeo = 5
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "31"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Abstand des Flächenschwerpunktes"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "ez"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "mm"

        '--- 15
        intGeo = 6
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "15"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Axiales Flächenmoment 2.Grades"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "Iy"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "cm^4"
        '--- 16
        intGeo = 7
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "16"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Axiales Flächenmoment 2.Grades"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "Iz"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "cm^4"
        '--- 23
        intGeo = 8
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "23"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "Wel,y"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "cm³"
        '--- 24
        intGeo = 9
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "24"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "Wel,z"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "cm³"

        '--- 19
        intGeo = 10
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "19"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Trägheitsradius"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "iy"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "mm"

        '--- 20
        intGeo = 11
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "20"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Trägheitsradius"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "iz"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "mm"

        Dim decSeite1_s As Decimal
        Dim decSeite2_s As Decimal

        Dim dec_e As Decimal
        Dim dec_u As Decimal
        Dim dec_Aq As Decimal
        Dim dec_Am As Decimal
        Dim dec_Ja As Decimal
        Dim dec_Jb As Decimal
        Dim dec_16 As Decimal
        Dim dec_17 As Decimal
        Dim dec_23 As Decimal
        Dim dec_24 As Decimal
        Dim dec_30 As Decimal
        Dim dec_31 As Decimal

        '--- Daten innerhalb der Doppelschleife uebernehmen ---
        ''-------------------------------------------------
        For zz As Integer = 1 To iBrassProfil_TypAnz(i)

            '--- Hier erfolgt die Berechnung...
            decSeite1_s = CDec(Val(Trim(Replace(sBrassProfil_GeoData(i, zz, 1), ",", "."))))   'Seite 1 Kantenlängen
            ' Both sides are read the same way: commas are turned into dots so that Val accepts
            ' either decimal sign, and an empty cell gives 0, which makes every derived value 0.
            decSeite2_s = CDec(Val(Trim(Replace(sBrassProfil_GeoData(i, zz, 2), ",", "."))))   'Seite 2 Kantenlängen....Format für decimal-werte

            '--- 1
            intGeo = 0
            ' Math.Sqrt works on Double, so the Decimal sides are widened and the root is narrowed
            ' back to Decimal. Example a = 20, b = 5: sqrt(400 + 25) = 20.6155, stored as 20.616.
            dec_e = Math.Sqrt(decSeite1_s * decSeite1_s + decSeite2_s * decSeite2_s)
            ' Round is done on the Decimal before formatting, and the invariant culture keeps a
            ' dot as decimal sign regardless of the user's locale, matching how the inputs are
            ' parsed.
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_e, 3).ToString("G", CultureInfo.InvariantCulture)
            '--- 46
            intGeo = 1
            ' Perimeter 2a + 2b in mm; 50 for the 20 × 5 example.
            dec_u = (decSeite1_s + decSeite1_s + decSeite2_s + decSeite2_s)
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_u, 3).ToString("G", CultureInfo.InvariantCulture)
            '--- 11
            intGeo = 2
            ' mm² divided by 100 gives cm²: 20 × 5 = 100 mm² becomes 1 cm². This value also feeds
            ' the two columns filled in the material loop.
            dec_Aq = (decSeite1_s * decSeite2_s) / 100
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_Aq, 3).ToString("G", CultureInfo.InvariantCulture)
            '--- 12
            intGeo = 3
            ' Multiplying by 1000 and dividing by 1,000,000 amounts to dividing the mm perimeter
            ' by 1000, giving surface area per metre of length in m²/m: 50 mm becomes 0.05.
            dec_Am = (dec_u * 1000) / 1000000
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_Am, 3).ToString("G", CultureInfo.InvariantCulture)
            '--- 30
            intGeo = 4
            ' ey is half of side b and ez below is half of side a, so for 20 × 5 they are 2.5 and
            ' 10 mm.
            dec_30 = (decSeite2_s / 2)
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_30, 3).ToString("G", CultureInfo.InvariantCulture)
            '--- 31
            intGeo = 5
            dec_31 = (decSeite1_s / 2)
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_31, 3).ToString("G", CultureInfo.InvariantCulture)
            '--- 15
            intGeo = 6
            ' a·b³/12 in mm⁴, divided by 10,000 to get cm⁴ and kept to four decimals: 20 × 125 /
            ' 12 = 208.33 mm⁴ gives 0.0208.
            dec_Ja = (decSeite1_s * decSeite2_s * decSeite2_s * decSeite2_s / 12) / 10000
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_Ja, 4).ToString("G", CultureInfo.InvariantCulture)
            '--- 16
            intGeo = 7
            ' The same with the roles swapped, a³·b/12: 8000 × 5 / 12 = 3333.3 mm⁴ gives 0.3333
            ' cm⁴.
            dec_Jb = (decSeite1_s * decSeite1_s * decSeite1_s * decSeite2_s / 12) / 10000
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_Jb, 4).ToString("G", CultureInfo.InvariantCulture)
            '--- 23
            intGeo = 8
            ' a·b²/6 in mm³, divided by 1000 for cm³: 20 × 25 / 6 = 83.33 gives 0.0833; the z
            ' value below uses a²·b and gives 0.3333.
            dec_23 = (decSeite1_s * decSeite2_s * decSeite2_s / 6) / 1000
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_23, 4).ToString("G", CultureInfo.InvariantCulture)
            '--- 24
            intGeo = 9
            dec_24 = (decSeite1_s * decSeite1_s * decSeite2_s / 6) / 1000
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_24, 4).ToString("G", CultureInfo.InvariantCulture)
            '--- 19
            intGeo = 10
            ' Radius about y is 0.289 times side b, the side cubed in Iy; for b = 5 this stores
            ' 1.445 mm. sqrt(Iy/Aq) on the unrounded values of the 20 × 5 example gives 1.443 mm.
            dec_17 = (0.289) * (decSeite2_s)
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_17, 3).ToString("G", CultureInfo.InvariantCulture)
            '--- 20
            intGeo = 11
            ' Radius about z uses side a, so a = 20 stores 5.78 mm.
            dec_16 = (0.289) * (decSeite1_s)
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_16, 3).ToString("G", CultureInfo.InvariantCulture)


            ''-------------------------------------------------
            For z As Integer = 1 To iBrassProfil_MatAnz(i)

                ' The area-based value for column 6 is Aq/10 times this material's factor, so with
                ' Aq = 1 cm² and a factor of 8 the result is 0.8.
                decMatPreis = ((dec_Aq / 10) * decMaterialfaktor(z))
                ' Rows of sBrassProfil_Typ are grouped by type, with one row per material inside
                ' each group. With 3 materials, type 2 and material 1 land on row 4.
                intMatAnz_kor = ((zz - 1) * iBrassProfil_MatAnz(i)) + z
                sBrassProfil_Typ(i, intMatAnz_kor, 6) = Math.Round(decMatPreis, 3).ToString("G", CultureInfo.InvariantCulture)
                ' Column 7 uses the fixed factor 8.5 instead of the material factor, so it is the
                ' same for every material of a type: 0.85 when Aq is 1 cm².
                decVeredelung = ((dec_Aq / 10) * 8.5)
                sBrassProfil_Typ(i, intMatAnz_kor, 7) = Math.Round(decVeredelung, 3).ToString("G", CultureInfo.InvariantCulture)
            Next
        Next

        ' Saves only after every type has been computed, so the file holds the whole group's new
        ' values together. The message then confirms completion to the user.
        Brass_Profile_Save(sAppDataFolder & "\brass_profile.rdb")
        MsgBox("Done.")

    End Sub

    ''' <summary>
    ''' Works on a square with edge length a in GeoData column 1, in mm. Results go to columns 2 to
    ''' 14, and columns 15 to 17 of both the labels and the data are set to "-".
    ''' </summary>
    Public Sub Calc_Vkt_Brass()
        Dim intGeo As Integer = 0
        Dim i As Integer = iAuswahl
        Dim decMaterialfaktor(16) As Decimal
        Dim intMatAnz_kor As Integer
        Dim decMatPreis As Decimal
        Dim decVeredelung As Decimal
        Dim dec_46 As Decimal

        For ij As Integer = 1 To iBrassProfil_MatAnz(i)
            decMaterialfaktor(ij) = CDec(Val(sBrassProfil_Mat(i, ij, 3)))
        Next

        '-----Feldvariablen bereinigen-----
        intMatAnz_kor = 0
        decMatPreis = 0
        decVeredelung = 0

        Dim sBrassProfil_Typ_kor(12000, 20) As String
        For ii As Integer = 1 To Int(iBrassProfil_TypAnz(i) * iBrassProfil_MatAnz(i))
            For j As Integer = 0 To 20
                sBrassProfil_Typ_kor(ii, j) = sBrassProfil_Typ(i, ii, j)
            Next
        Next

        ' With only one input column, computed values start at column 2, one column earlier than
        ' for the rectangular bars.
        Dim intGeoAnzReal As Integer = 2
        ' Sets the column count to 15, the same as for the rectangular bars, even though this
        ' shape stores thirteen values from column 2.
        iBrassProfil_GeoAnz(i) = intGeoAnzReal + 13

        intGeo = 0
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "1"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Diagonale"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "e"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "mm"

        intGeo = 1
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "46"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Querschnitts-Umfang"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "u"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "mm"

        intGeo = 2
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "11"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Querschnittsfläche"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "Aq"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "cm²"

        intGeo = 3
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "12"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Längenbezogene Mantelfläche"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "Am'"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "m²/m"

        intGeo = 4
        ' Because the section is symmetric, a single column holds both centroid distances; the
        ' same applies to the moment and modulus labels that follow.
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "29"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Abstand des Flächenschwerpunktes"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "ey = ez"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "mm"


        intGeo = 5
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "14"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Axiales Flächenmoment 2.Grades"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "Iy = Iz"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "cm^4"


        intGeo = 6
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "22"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "Wel,y = Wel,z"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "cm³"

        '--- 49
        intGeo = 7
        ' Distance to the diagonal axes u and v, computed below as half the diagonal.
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "49"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Position der Achsen"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "eu = ev"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "mm"

        '--- 34
        intGeo = 8
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "34"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Axiales Flächenmoment 2.Grades"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "Iu = Iv"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "cm^4"

        '--- 50
        intGeo = 9
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "50"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "Wel,u = Wel,v"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "cm³"

        '--- 32
        intGeo = 10
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "32"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Torsionsträgheitskonstante"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "It"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "cm^4"

        '--- 33
        intGeo = 11
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "33"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Torsions-Widerstandsmoment"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "Wt"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "cm³"

        '--- 17
        intGeo = 12
        sBrassProfil_GeoTypUnit(i, 0, intGeoAnzReal + intGeo) = "17"
        sBrassProfil_GeoTypUnit(i, 1, intGeoAnzReal + intGeo) = "Trägheitsradius"
        sBrassProfil_GeoTypUnit(i, 2, intGeoAnzReal + intGeo) = "i"
        sBrassProfil_GeoTypUnit(i, 3, intGeoAnzReal + intGeo) = "mm"

        ' Right after the label block intGeo is 12, so this fills columns 15 to 17 with "-" in all
        ' four label entries; the data loop writes "-" to the same columns.
        For c As Integer = intGeo + 1 To intGeo + 3
            For cc = 0 To 3
                sBrassProfil_GeoTypUnit(i, cc, intGeoAnzReal + c) = "-"
            Next
        Next


        Dim decSeite1_s As Decimal

        Dim dec_e As Decimal
        Dim dec_Aq As Decimal
        Dim dec_Am As Decimal
        Dim dec_Ja As Decimal
        Dim dec_Jb As Decimal
        Dim dec_23 As Decimal
        Dim dec_16 As Decimal
        Dim dec_17 As Decimal
        Dim dec_30 As Decimal
        Dim dec_35 As Decimal
        Dim dec_36 As Decimal
        Dim dec_37 As Decimal


        '--- Daten innerhalb der Doppelschleife uebernehmen ---
        ''-------------------------------------------------
        For zz As Integer = 1 To iBrassProfil_TypAnz(i)

            '--- Hier erfolgt die Berechnung...
            decSeite1_s = CDec(Val(Trim(Replace(sBrassProfil_GeoData(i, zz, 1), ",", "."))))   'Seite 1 = Kantenlänge

            '--- 1
            intGeo = 0
            ' sqrt(2) times the edge; a = 10 gives 14.142 mm.
            dec_e = Math.Sqrt(2) * decSeite1_s
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_e, 3).ToString("G", CultureInfo.InvariantCulture)
            '--- 46
            intGeo = 1
            ' Perimeter 4a in mm. Am uses it two lines below.
            dec_46 = (decSeite1_s + decSeite1_s + decSeite1_s + decSeite1_s)
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_46, 3).ToString("G", CultureInfo.InvariantCulture)
            '--- 11
            intGeo = 2
            ' a² in mm² divided by 100 gives cm², so a = 10 gives 1.
            dec_Aq = (decSeite1_s * decSeite1_s) / 100
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_Aq, 3).ToString("G", CultureInfo.InvariantCulture)
            '--- 12
            intGeo = 3
            ' Perimeter in mm divided by 1000, giving m²/m: 40 mm becomes 0.04.
            dec_Am = dec_46 * 1000 / 1000000
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_Am, 3).ToString("G", CultureInfo.InvariantCulture)
            '--- 29
            intGeo = 4
            dec_30 = decSeite1_s / 2
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_30, 3).ToString("G", CultureInfo.InvariantCulture)

            '--- 14
            intGeo = 5
            ' a⁴/12 converted from mm⁴ to cm⁴: a = 10 gives 10,000 / 12 / 10,000 = 0.0833.
            dec_Ja = (decSeite1_s * decSeite1_s * decSeite1_s * decSeite1_s / 12) / 10000
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_Ja, 4).ToString("G", CultureInfo.InvariantCulture)

            '--- 22
            intGeo = 6
            ' a³/6 converted to cm³: a = 10 gives 0.1667.
            dec_23 = (decSeite1_s * decSeite1_s * decSeite1_s / 6) / 1000
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_23, 4).ToString("G", CultureInfo.InvariantCulture)


            '--- 49
            intGeo = 7
            ' Uses the unrounded diagonal, so a = 10 stores 7.071 mm rather than half of the
            ' stored 14.142.
            dec_37 = dec_e / 2
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_37, 3).ToString("G", CultureInfo.InvariantCulture)

            '--- 34
            intGeo = 8
            ' Iu = Iv is given the same value as Iy = Iz, without any further computation.
            dec_Jb = dec_Ja
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_Jb, 4).ToString("G", CultureInfo.InvariantCulture)

            '--- 50
            intGeo = 9
            ' sqrt(2)·a³/12 in cm³: a = 10 gives 1.4142 × 1000 / 12 / 1000 = 0.1179.
            dec_35 = Math.Sqrt(2) * decSeite1_s * decSeite1_s * decSeite1_s / 12 / 1000
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_35, 4).ToString("G", CultureInfo.InvariantCulture)
            '--- 32
            intGeo = 10
            ' 0.141·a⁴ converted to cm⁴, so a = 10 stores 0.141.
            dec_36 = 0.141 * (decSeite1_s * decSeite1_s * decSeite1_s * decSeite1_s) / 10000
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_36, 4).ToString("G", CultureInfo.InvariantCulture)

            '--- 33
            intGeo = 11
            ' 0.208·a³ converted to cm³, so a = 10 stores 0.208.
            dec_17 = 0.208 * (decSeite1_s * decSeite1_s * decSeite1_s) / 1000
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_17, 4).ToString("G", CultureInfo.InvariantCulture)

            '--- 17
            intGeo = 12
            ' sqrt(I/A) in cm, times 10 for mm, taken from unrounded values: a = 10 mm gives
            ' sqrt(0.0833/1) = 0.2887 cm = 2.887 mm. An empty or zero edge length makes Aq 0, and
            ' i is then stored as 0.
            If dec_Aq = 0 Then
                dec_16 = 0
            Else
                dec_16 = Math.Sqrt(dec_Ja / dec_Aq) * 10
            End If
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo) = Math.Round(dec_16, 3).ToString("G", CultureInfo.InvariantCulture)
            ' Fills the three trailing data columns with "-" so each type's row matches the
            ' placeholder labels written earlier.
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo + 1) = "-"
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo + 2) = "-"
            sBrassProfil_GeoData(i, zz, intGeoAnzReal + intGeo + 3) = "-"


            ''-------------------------------------------------
            For z As Integer = 1 To iBrassProfil_MatAnz(i)

                ' Same layout and formulas as for the rectangular bars: row (zz − 1) × material
                ' count + z gets Aq/10 times the material factor in column 6 and Aq/10 × 8.5 in
                ' column 7.
                decMatPreis = ((dec_Aq / 10) * decMaterialfaktor(z))
                intMatAnz_kor = ((zz - 1) * iBrassProfil_MatAnz(i)) + z
                sBrassProfil_Typ(i, intMatAnz_kor, 6) = Math.Round(decMatPreis, 3).ToString("G", CultureInfo.InvariantCulture)
                decVeredelung = ((dec_Aq / 10) * 8.5)
                sBrassProfil_Typ(i, intMatAnz_kor, 7) = Math.Round(decVeredelung, 3).ToString("G", CultureInfo.InvariantCulture)
            Next
        Next

        ' As in the rectangular case, the file is written once after all types are done, then the
        ' message is shown.
        Brass_Profile_Save(sAppDataFolder & "\brass_profile.rdb")
        MsgBox("Done.")

    End Sub

End Module

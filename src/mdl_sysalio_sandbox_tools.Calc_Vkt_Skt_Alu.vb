' Fills the geometry table and two price columns of the selected aluminium profile set (index
' iAuswahl) from one dimension per profile type: Calc_Vkt_Alu uses formulas for a solid square
' section and Calc_Skt_Alu formulas for a regular hexagon. Each routine first writes a fixed
' header table (code, name, symbol, unit) into sAluProfil_GeoTypUnit. For each type it then reads
' column 1 of sAluProfil_GeoData, derives the section values and writes them as invariant-culture
' strings into columns 2 onward. Header column sA_Geo_Z1 + k must describe data column sA_Geo_Z1 +
' k, so both blocks have to change together. Both routines end by saving to alu_profile.rdb in
' sAppDataFolder and showing a message.
Partial Module mdl_sysalio_sandbox_tools

    ''' <summary>
    ''' Treats column 1 of each type's geometry row as the side length s in mm. It writes 13
    ''' computed values into columns 2–14 and "-" into columns 15–17, then prices material row 1 of
    ''' each type from the area.
    ''' </summary>
    Public Sub Calc_Vkt_Alu()
        Dim k As Integer = 0              'Zähler für Zieldaten 
        ' z is the first index of every sysalio array read or written here, so the whole run acts
        ' on one profile set only.
        Dim z As Integer = iAuswahl
        ' Val stops at the first character it cannot read, so this per-kg value must use a point
        ' as the decimal separator. Only material row 1 is used for every profile, and the prices
        ' go to that material's row of each type: (type - 1) × material count + 1.
        Dim dAlu_kg As Decimal = Val(sysalio.sAluProfil_Mat(z, 1, 3))

        Dim dEP_AluTyp As Decimal = 0
        Dim dVK_AluTyp As Decimal = 0
        '-------------------------------------------------------------------
        Dim sAluProfil_Daten(12000, 20) As String

        Dim sA_Geo_Z1 As Integer
        Dim sA_Geo_Z2 As Integer
        Dim dGeo_a As Decimal
        Dim dGeo_U As Decimal
        Dim dGeo_Aq As Decimal
        Dim dGeo_Am As Decimal
        Dim dGeo_ey As Decimal
        Dim dGeo_Iy As Decimal
        Dim dGeo_Wely As Decimal
        Dim dGeo_Iu As Decimal
        Dim dGeo_Welu As Decimal
        Dim dGeo_It As Decimal
        Dim dGeo_Wt As Decimal
        Dim dGeo_i As Decimal
        Dim dGeo_eu As Decimal
        Dim dGeo_ez As Decimal


        For i As Integer = 1 To Int(sysalio.iAluProfil_TypAnz(z) * sysalio.iAluProfil_MatAnz(z))
            For v As Integer = 0 To 20
                sAluProfil_Daten(i, v) = sysalio.sAluProfil_Typ(z, i, v)
            Next v
        Next i

        ' Output starts at column 2 because column 1 holds the input dimension, which is read
        ' again for every type and must not be overwritten.
        sA_Geo_Z1 = 2
        ' 2 + 13 gives 15.
        sysalio.iAluProfil_GeoAnz(z) = sA_Geo_Z1 + 13

        'Parameter eintragen je Geometrie:
        k = 0
        ' Index 0 is a numeric code, 1 the name, 2 the symbol and 3 the unit. The column is
        ' sA_Geo_Z1 + k, the same position the loop below fills for that quantity.
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "1"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Diagonale"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "e"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "mm"

        k = 1
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "46"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Querschnitts-Umfang"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "u"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "mm"

        k = 2
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "11"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Querschnittsfläche"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "Aq"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "cm²"

        k = 3
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "12"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Längenbezogene Mantelfläche"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "Am'"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "m²/m"

        k = 4
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "29"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Abstand des Flächenschwerpunktes"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "ey = ez"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "mm"

        k = 5
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "14"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Axiales Flächenmoment 2.Grades"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "Iy = Iz"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "cm^4"

        k = 6
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "22"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Elastisches Widerstandsmoment"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "Wel,y = Wel,z"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "cm³"

        k = 7
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "49"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Position der Achsen"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "eu = ev"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "mm"

        k = 8
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "34"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Axiales Flächenmoment 2.Grades"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "Iu = Iv"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "cm^4"

        k = 9
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "50"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Elastisches Widerstandsmoment"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "Wel,u = Wel,v"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "cm³"

        k = 10
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "32"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Torsionsträgheitskonstante"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "It"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "cm^4"

        k = 11
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "33"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Torsions-Widerstandsmoment"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "Wt"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "cm³"

        k = 12
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "17"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Trägheitsradius"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "i"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "mm"

        'Spalten Platzhalter mit - ablegen
        For n As Integer = k + 1 To k + 3
            ' With k left at 12, n runs 13 to 15, so header columns 15, 16 and 17 get "-" in all
            ' four fields. This matches the three "-" data cells written per type.
            For v As Integer = 0 To 3
                sysalio.sAluProfil_GeoTypUnit(z, v, sA_Geo_Z1 + n) = "-"
            Next v
        Next n

        dGeo_a = 0
        dGeo_U = 0
        dGeo_Aq = 0
        dGeo_Am = 0
        dGeo_ey = 0
        dGeo_Iy = 0
        dGeo_Wely = 0
        dGeo_Iu = 0
        dGeo_Welu = 0
        dGeo_It = 0
        dGeo_Wt = 0
        dGeo_i = 0
        dGeo_eu = 0
        dGeo_ez = 0

        ' GeoData rows are indexed by type alone (1 to TypAnz), while Typ rows are indexed by type
        ' and material, hence the separate row formula for the prices.
        For i As Integer = 1 To sysalio.iAluProfil_TypAnz(z)

            ' Despite its name, dGeo_ey here holds the side length s. The comma is replaced so
            ' "20,5" reads as 20.5. An empty or non-numeric cell gives 0, so every derived value
            ' becomes 0.
            dGeo_ey = Val(Trim(Replace(sysalio.sAluProfil_GeoData(z, i, 1), ",", ".")))
            k = 0
            ' Diagonal is √2·s. Math.Sqrt returns Double, so the product is computed as Double and
            ' narrowed to Decimal on assignment. Example s = 20: 28.284.
            dGeo_a = Math.Sqrt(2) * dGeo_ey
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_a, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 1
            ' Perimeter 4·s. For s = 20 that is 80 mm.
            dGeo_U = (dGeo_ey + dGeo_ey + dGeo_ey + dGeo_ey)
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_U, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 2
            ' s² in mm², divided by 100 to give cm². For s = 20: 400 / 100 = 4.
            dGeo_Aq = (dGeo_ey * dGeo_ey) / 100
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_Aq, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 3
            ' Perimeter in mm times 1000 mm per metre, divided by 1 000 000 mm² per m², gives m²
            ' of surface per metre. 80 → 0.08.
            dGeo_Am = dGeo_U * 1000 / 1000000
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_Am, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 4
            ' Stores s / 2 = 10 under the header "ey = ez", because the centroid lies at half the
            ' side on both axes.
            dGeo_ez = dGeo_ey / 2
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_ez, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 5
            ' s⁴ / 12 in mm⁴, divided by 10 000 for cm⁴. For s = 20: 160000 / 12 / 10000 → 1.3333,
            ' rounded to 4 places like the other moments.
            dGeo_Iy = ((dGeo_ey * dGeo_ey * dGeo_ey * dGeo_ey) / 12) / 10000
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_Iy, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 6
            dGeo_Wely = ((dGeo_ey * dGeo_ey * dGeo_ey) / 6) / 1000
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_Wely, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 7
            ' Half the diagonal from k = 0: 28.284 / 2 → 14.142.
            dGeo_eu = dGeo_a / 2
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_eu, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 8
            ' For the square the moment about the diagonal axes equals Iy, so it is copied rather
            ' than recomputed.
            dGeo_Iu = dGeo_Iy
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_Iu, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 9
            ' √2·s³ / 12, which is Iy divided by half the diagonal, in cm³. For s = 20: 0.9428.
            dGeo_Welu = (Math.Sqrt(2) * dGeo_ey * dGeo_ey * dGeo_ey / 12) / 1000
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_Welu, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 10
            ' Torsion constant 0.141·s⁴ in cm⁴. For s = 20: 2.256.
            dGeo_It = (0.141 * (dGeo_ey * dGeo_ey * dGeo_ey * dGeo_ey)) / 10000
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_It, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 11
            ' Torsion modulus 0.208·s³ in cm³. For s = 20: 1.664.
            dGeo_Wt = (0.208 * (dGeo_ey * dGeo_ey * dGeo_ey)) / 1000
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_Wt, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 12
            ' cm^4 / cm² gives cm², the root gives cm, and ×10 gives mm. If the dimension is 0, Aq
            ' is 0 and i is stored as 0.
            If dGeo_Aq = 0 Then
                dGeo_i = 0
            Else
                ' Uses the unrounded Iy and Aq, not the stored strings. For s = 20: √(1.33333 / 4)
                ' · 10 → 5.774.
                dGeo_i = Math.Sqrt(dGeo_Iy / dGeo_Aq) * 10
            End If
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_i, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)  'Zahlenformat nicht punkt-stellen-getrennt

            ' Columns 15–17 get the "-" that the header placeholders describe.
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k + 1) = "-"

            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k + 2) = "-"

            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k + 3) = "-"

            ' Base price is Aq / 10 times the per-kg value of material 1. Aq = 4 gives 0.4 ×
            ' dAlu_kg.
            dEP_AluTyp = ((dGeo_Aq / 10) * dAlu_kg)
            ' Example with MatAnz = 3: type 2 writes row 4, and rows 5 and 6 of that type keep
            ' their old columns 6 and 7.
            sysalio.sAluProfil_Typ(z, (i - 1) * sysalio.iAluProfil_MatAnz(z) + 1, 6) = Math.Round(dEP_AluTyp, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            ' The selling price adds 0.05 to the per-kg value before multiplying. Aq = 4 puts it
            ' 0.4 × 0.05 = 0.02 above the base price.
            dVK_AluTyp = (dGeo_Aq / 10) * (dAlu_kg + 0.05)
            sysalio.sAluProfil_Typ(z, (i - 1) * sysalio.iAluProfil_MatAnz(z) + 1, 7) = Math.Round(dVK_AluTyp, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

        Next i

        ' Saves once after every type has been written, so the file receives the completed arrays
        ' rather than a partial run.
        Alu_Profile_Save(sAppDataFolder & "\alu_profile.rdb")
        MsgBox("Done.")

    End Sub

    ''' <summary>
    ''' Treats column 1 as the across-flats width s of a regular hexagon. It writes 12 values into
    ''' columns 2–13 with no "-" placeholders, then prices material row 1 of each type the same way
    ''' as the square routine.
    ''' </summary>
    Public Sub Calc_Skt_Alu()
        Dim k As Integer = 0              'Zähler für Zieldaten 
        Dim z As Integer = iAuswahl
        ' Val stops at the first character it cannot read, so this per-kg value must use a point
        ' as the decimal separator. As in Calc_Vkt_Alu, the prices go to material 1's row of
        ' each type.
        Dim dAlu_kg As Decimal = Val(sysalio.sAluProfil_Mat(z, 1, 3))

        Dim dEP_AluTyp As Decimal = 0
        Dim dVK_AluTyp As Decimal = 0
        '-------------------------------------------------------------------
        Dim sAluProfil_Daten(12000, 20) As String

        Dim sA_Geo_Z1 As Integer
        Dim sA_Geo_Z2 As Integer
        Dim dGeo_a As Decimal
        Dim dGeo_b As Decimal
        Dim dGeo_U As Decimal
        Dim dGeo_Aq As Decimal
        Dim dGeo_Am As Decimal
        Dim dGeo_ey As Decimal
        Dim dGeo_ez As Decimal
        Dim dGeo_Iy As Decimal
        Dim dGeo_Wely As Decimal
        Dim dGeo_Welz As Decimal
        Dim dGeo_Wt As Decimal
        Dim dGeo_i As Decimal
        Dim dGeo_It As Decimal
        Dim dGeo_eu As Decimal


        For i As Integer = 1 To Int(sysalio.iAluProfil_TypAnz(z) * sysalio.iAluProfil_MatAnz(z))
            For v As Integer = 0 To 20
                sAluProfil_Daten(i, v) = sysalio.sAluProfil_Typ(z, i, v)
            Next v
        Next i

        sA_Geo_Z1 = 2
        ' 2 + 12 gives 14, one less than the square routine, matching the 12 columns written here.
        sysalio.iAluProfil_GeoAnz(z) = sA_Geo_Z1 + 12

        'Parameter eintragen je Geometrie:
        k = 0
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "1"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Diagonale"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "e"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "mm"

        k = 1
        ' This row has the same code "1" as the diagonal row above, so the code alone does not
        ' separate the two columns.
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "1"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Kantenlänge"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "a"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "mm"

        k = 2
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "46"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Querschnitts-Umfang"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "u"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "mm"

        k = 3
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "11"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Querschnittsfläche"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "Aq"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "cm²"

        k = 4
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "12"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Längenbezogene Mantelfläche"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "Am'"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "m²/m"

        k = 5
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "30"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Abstand des Flächenschwerpunktes"
        ' The loop stores half the diagonal in this "ey" column (k = 5), and half the input width
        ' in the "ez" column (k = 6).
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "ey"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "mm"

        k = 6
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "31"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Abstand des Flächenschwerpunktes"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "ez"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "mm"

        k = 7
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "14"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Axiales Flächenmoment 2.Grades"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "Iy = Iz"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "cm^4"

        k = 8
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "23"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Elastisches Widerstandsmoment"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "Wel,y"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "cm³"

        k = 9
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "24"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Elastisches Widerstandsmoment"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "Wel,z"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "cm³"

        k = 10
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "33"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Torsions-Widerstandsmoment"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "Wt"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "cm³"

        k = 11
        sysalio.sAluProfil_GeoTypUnit(z, 0, sA_Geo_Z1 + k) = "17"
        sysalio.sAluProfil_GeoTypUnit(z, 1, sA_Geo_Z1 + k) = "Trägheitsradius"
        sysalio.sAluProfil_GeoTypUnit(z, 2, sA_Geo_Z1 + k) = "i"
        sysalio.sAluProfil_GeoTypUnit(z, 3, sA_Geo_Z1 + k) = "mm"

        dGeo_a = 0
        dGeo_U = 0
        dGeo_Aq = 0
        dGeo_Am = 0
        dGeo_ey = 0
        dGeo_ez = 0
        dGeo_Iy = 0
        dGeo_Wely = 0
        dGeo_Welz = 0
        dGeo_Wt = 0
        dGeo_i = 0
        dGeo_It = 0
        dGeo_eu = 0


        For i As Integer = 1 To sysalio.iAluProfil_TypAnz(z)

            ' Despite its name, dGeo_ey holds the across-flats width s. Parsing is the same as in
            ' Calc_Vkt_Alu, and empty input gives 0 throughout.
            dGeo_ey = Val(Trim(Replace(sysalio.sAluProfil_GeoData(z, i, 1), ",", ".")))
            k = 0
            ' Across-corners diagonal is s / cos 30°. The cosine is a Double, so the result is
            ' narrowed back to Decimal. Example s = 20: 23.094.
            dGeo_a = dGeo_ey / (Math.Cos(30 * Math.PI / 180))
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_a, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 1
            ' The edge of a regular hexagon equals half its across-corners diagonal, since sin 30°
            ' = 0.5. 23.094 → 11.547.
            dGeo_b = dGeo_a * Math.Sin(30 * Math.PI / 180)
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_b, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 2
            ' Six edges: 6 × 11.547 = 69.282 mm.
            dGeo_U = (6 * dGeo_b)
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_U, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 3
            ' Area is perimeter × apothem / 2 with apothem s / 2, so U·s / 4, divided by 100 for
            ' cm². 69.282 × 20 / 4 = 346.41 mm² → 3.464 cm².
            dGeo_Aq = (dGeo_U * dGeo_ey / 4) / 100
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_Aq, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 4
            ' Same mm-to-m²/m conversion as the square: 69.282 → 0.069.
            dGeo_Am = dGeo_U * 1000 / 1000000
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_Am, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 5
            ' Half the diagonal, 23.094 / 2 = 11.547, written to column 7 (header "ey").
            dGeo_eu = dGeo_a / 2
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_eu, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 6
            ' Half the across-flats width: 10 for s = 20, written to column 8 (header "ez").
            dGeo_ez = dGeo_ey / 2
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_ez, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 7
            ' 5√3·s⁴ / 144 in mm⁴, divided by 10 000 for cm⁴. For s = 20: 1385640.6 / 144 / 10000
            ' → 0.9623.
            dGeo_Iy = ((5 * Math.Sqrt(3) * dGeo_ey * dGeo_ey * dGeo_ey * dGeo_ey / 144)) / 10000
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_Iy, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 8
            ' 5·s³ / 48 in cm³, which is Iy divided by s/2. For s = 20: 40000 / 48 / 1000 →
            ' 0.8333.
            dGeo_Wely = ((5 * dGeo_ey * dGeo_ey * dGeo_ey / 48)) / 1000
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_Wely, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 9
            ' 5·s³ / (24·√3), which is Iy divided by half the diagonal. For s = 20: 1666.667 /
            ' 1.73205 / 1000 → 0.9623.
            dGeo_Welz = (((5 * dGeo_ey * dGeo_ey * dGeo_ey / 24)) / Math.Sqrt(3)) / 1000
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_Welz, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 10
            ' Torsion modulus 0.188·s³ in cm³. For s = 20: 1.504. No torsion constant column is
            ' written for the hexagon.
            dGeo_Wt = (0.188 * dGeo_ey * dGeo_ey * dGeo_ey) / 1000
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_Wt, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            k = 11
            ' cm^4 / cm² gives cm², the root gives cm, and ×10 gives mm. A zero dimension makes Aq
            ' 0, and i is then stored as 0.
            If dGeo_Aq = 0 Then
                dGeo_i = 0
            Else
                ' For s = 20: √(0.96225 / 3.4641) · 10 → 5.270, using the unrounded Iy and Aq.
                dGeo_i = Math.Sqrt(dGeo_Iy / dGeo_Aq) * 10
            End If
            sysalio.sAluProfil_GeoData(z, i, sA_Geo_Z1 + k) = Math.Round(dGeo_i, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)  'Zahlenformat nicht punkt-stellen-getrennt

            ' Same price rule as the square. Aq = 3.4641 gives 0.34641 × dAlu_kg, with 0.05 added
            ' to the per-kg value for the selling price below.
            dEP_AluTyp = ((dGeo_Aq / 10) * dAlu_kg)
            sysalio.sAluProfil_Typ(z, (i - 1) * sysalio.iAluProfil_MatAnz(z) + 1, 6) = Math.Round(dEP_AluTyp, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            dVK_AluTyp = ((dGeo_Aq / 10) * (dAlu_kg + 0.05))
            sysalio.sAluProfil_Typ(z, (i - 1) * sysalio.iAluProfil_MatAnz(z) + 1, 7) = Math.Round(dVK_AluTyp, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

        Next i

        ' As in Calc_Vkt_Alu, saving happens once after the loop, followed by the confirmation
        ' message.
        Alu_Profile_Save(sAppDataFolder & "\alu_profile.rdb")
        MsgBox("Done.")

    End Sub

End Module

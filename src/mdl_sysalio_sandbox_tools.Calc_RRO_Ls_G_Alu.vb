' Derives section properties and per-metre weights for the profile entry selected by
' mdl_sysalio_dim.iAuswahl, then saves the profile database. Calc_RRO_Alu treats each geometry row
' as a rectangular tube given by outer height, outer width and wall thickness. Calc_Ls_G_Alu
' treats each row as an equal-leg angle given by leg length and thickness. Each first writes the
' column headers into sAluProfil_GeoTypUnit and the column count into iAluProfil_GeoAnz. Then, for
' each geometry row, it parses the inputs, writes the derived values as invariant-culture strings
' into the following columns of sAluProfil_GeoData, and fills columns 6 and 7 of the matching type
' rows for every material. Both end by calling Alu_Profile_Save, so the selected entry's arrays
' must already be loaded.
Imports System.Data.Odbc
Imports Microsoft.VisualBasic.ControlChars
Imports System.Math

Partial Module mdl_sysalio_sandbox_tools

    ''' <summary>
    ''' Reads outer height da, outer width db and wall thickness t1 from columns 1 to 3 of each
    ''' geometry row and writes fourteen derived values into columns 4 to 17. The example used below
    ''' is a 60 x 40 x 3 tube: lengths in mm, areas in cm², second moments in cm⁴, section moduli in
    ''' cm³.
    ''' </summary>
    Sub Calc_RRO_Alu()

        Dim n_Geo As Integer = 0

        Dim n_Mat As Integer = mdl_sysalio_dim.iAuswahl

        Dim dSpecGewicht As Decimal = Val(mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, 1, 3))
        Dim dMasseTraeger As Decimal = 0.0
        Dim dMasseKonsOwn As Decimal = 0.0

        Dim tsAluProfil_Typ(12000, 20) As String

        Dim k As Integer
        Dim k0 As Integer

        Dim da As Decimal
        Dim db As Decimal
        Dim t1 As Decimal
        Dim dck As Decimal
        Dim dei As Decimal
        Dim dez As Decimal
        Dim dyi As Decimal
        Dim dzi As Decimal
        Dim dak As Decimal
        Dim dbk As Decimal
        Dim dIy As Decimal
        Dim dIz As Decimal
        Dim dWy As Decimal
        Dim dWz As Decimal
        Dim dWt As Decimal

        Dim dey As Decimal
        Dim dez2 As Decimal

        ' kopieren in temp. Datensatz und anschl. modifizieren um in Datenbank zu speichern
        For j = 1 To Int(mdl_sysalio_dim.iAluProfil_TypAnz(mdl_sysalio_dim.iAuswahl) * mdl_sysalio_dim.iAluProfil_MatAnz(mdl_sysalio_dim.iAuswahl))
            For i As Integer = 0 To 20
                tsAluProfil_Typ(j, i) = mdl_sysalio_dim.sAluProfil_Typ(mdl_sysalio_dim.iAuswahl, j, i)
            Next
        Next

        ' Columns 1 to 3 hold the inputs, so the derived values start at column 4. Each block
        ' below fills column k + n_Geo, and the header blocks and the calculation blocks use the
        ' same n_Geo numbering.
        k = 4 ' erste Geo - Dimension

        ' Stores 18, one more than the last derived column index, 17.
        mdl_sysalio_dim.iAluProfil_GeoAnz(mdl_sysalio_dim.iAuswahl) = k + 14

        ' Lichte Hoehe
        n_Geo = 0
        ' Each header column has four rows: row 0 a numeric code string, row 1 the German label,
        ' row 2 the symbol and row 3 the unit.
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "1"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Lichte Höhe"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "hi"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "mm"

        ' Lichte Breite
        n_Geo = 1
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "1"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Lichte Breite"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "bi"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "mm"

        ' Aussere Diagonale
        n_Geo = 2
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "1"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Äußerere Diagonale"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "e"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "mm"

        ' Querschnittsumfang aussen
        n_Geo = 3
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "47"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Äußerer Querschnitts-Umfang"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "ua"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "mm"

        ' Querschnittsumfang innen
        n_Geo = 4
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "48"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Innerer Querschnitts-Umfang"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "ui"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "mm"

        ' Flaeche
        n_Geo = 5
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "11"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Querschnittsfläche"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "Aq"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "cm²"

        ' Mantelflaeche
        n_Geo = 6
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "12"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Längenbezogene Mantelfläche"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "Am'"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "m²/m"

        ' Abstand des Schwerpunktes
        n_Geo = 7
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "30"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Abstand des Flächenschwerpunktes"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "ey"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "mm"

        ' Abstand des Schwerpunktes
        n_Geo = 8
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "31"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Abstand des Flächenschwerpunktes"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "ez"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "mm"

        ' Flaechen-Moment 1
        n_Geo = 9
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "15"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Axiales Flächenmoment 2.Grades"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "Iy"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "cm^4"

        ' Flaechen-Moment 2
        n_Geo = 10
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "16"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Axiales Flächenmoment 2.Grades"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "Iz"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "cm^4"

        ' Widerstands-Moment 1
        n_Geo = 11
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "23"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Elastisches Widerstandsmoment"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "Wel,y"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "cm³"

        ' Widerstands-Moment 2
        n_Geo = 12
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "24"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Elastisches Widerstandsmoment"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "Wel,z"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "cm³"

        ' Torsions-Widerstands-Moment
        n_Geo = 13
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "33"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Torsions-Widerstandsmoment"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "Wt"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "cm³"

        da = 0.0 : db = 0.0 : t1 = 0.0 : dck = 0.0 : dei = 0.0 : dez = 0.0 : dyi = 0.0 : dzi = 0.0 : dak = 0.0 : dbk = 0.0 : dIy = 0.0 : dIz = 0.0 : dWy = 0.0 : dWz = 0.0 : dWt = 0.0
        dey = 0.0 : dez2 = 0.0

        ' One pass per geometry row. Geometry rows are numbered from 1, the same way as the type
        ' rows they map to further down.
        For k0 = 1 To mdl_sysalio_dim.iAluProfil_TypAnz(mdl_sysalio_dim.iAuswahl)

            ' Commas become periods because Val only accepts a period as the decimal point and
            ' stops at the first character it cannot read, so "2,5" would become 2. An empty cell
            ' parses as 0, and every derived value for that row then comes out as 0.
            da = Val(Trim(Replace(mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, 1), ",", ".")))
            db = Val(Trim(Replace(mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, 2), ",", ".")))
            t1 = Val(Trim(Replace(mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, 3), ",", ".")))

            ' Lichte Hoehe
            n_Geo = 0
            ' The clear height subtracts the wall on both sides: 60 - 3 - 3 = 54.
            dei = da - t1 - t1
            ' Whole numbers are written without decimals and other values are rounded to one
            ' place, so 54 is stored as "54" and 36.5 as "36.5".
            If Int(dei) = dei Then
                mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dei, 0).ToString("G", Globalization.CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dei, 1).ToString("G", Globalization.CultureInfo.InvariantCulture)
            End If

            ' Lichte Breite
            n_Geo = 1
            ' The clear width is found the same way: 40 - 3 - 3 = 34.
            dyi = db - t1 - t1
            If Int(dyi) = dyi Then
                mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dyi, 0).ToString("G", Globalization.CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dyi, 1).ToString("G", Globalization.CultureInfo.InvariantCulture)
            End If

            ' Äußerere Diagonale
            n_Geo = 2
            ' Math.Sqrt works on Double, so the Decimal sum is converted and the result is
            ' converted back to Decimal. For the example, sqrt(3600 + 1600) is stored as 72.111.
            dez = Math.Sqrt(da * da + db * db)
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dez, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' Querschnittsumfang aussen
            n_Geo = 3
            ' The outer perimeter is 2 · (60 + 40) = 200 mm.
            dak = da + da + db + db
            If Int(dak) = dak Then
                mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dak, 0).ToString("G", Globalization.CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dak, 1).ToString("G", Globalization.CultureInfo.InvariantCulture)
            End If

            ' Querschnittsumfang innen
            n_Geo = 4
            ' The inner perimeter is built from the clear sizes, so it relies on dei and dyi
            ' computed above: 2 · (54 + 34) = 176 mm.
            dzi = dei + dei + dyi + dyi
            If Int(dzi) = dzi Then
                mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dzi, 0).ToString("G", Globalization.CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dzi, 1).ToString("G", Globalization.CultureInfo.InvariantCulture)
            End If

            ' Querschnittsflaeche
            n_Geo = 5
            ' The outer rectangle minus the hollow, in mm², divided by 100 to give cm²: (2400 -
            ' 1836) / 100 = 5.64. The weight columns further down reuse this value.
            dck = ((da * db) - (dei * dyi)) / 100
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dck, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' Mantelflaeche
            n_Geo = 6
            ' Multiplies the outer perimeter in mm by a 1000 mm length and divides by 1,000,000
            ' mm² per m². Only the outer surface counts, so 200 mm gives 0.2 m²/m.
            dbk = dak * 1000 / 1000000 'Meter
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dbk, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' Abstand Flaechenschwerpunkt
            n_Geo = 7
            ' The section is symmetric about both axes, so the centroid lies at half the height
            ' and half the width: 30 and 20 mm for the example.
            dey = da / 2
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dey, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

            n_Geo = 8
            dez2 = db / 2
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dez2, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' axiales Flächenmoment 1 = Iy
            n_Geo = 9
            ' Outer rectangle minus inner rectangle, each b·h³/12, then divided by 10000 to turn
            ' mm⁴ into cm⁴: (40·216000 - 34·157464) / 12 / 10000 = 27.3852.
            dIy = ((db * da * da * da) - (dyi * dei * dei * dei)) / 12 / 10000
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dIy, 4).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' axiales Flächenmoment 2 = Iz
            n_Geo = 10
            ' The same formula with height and width swapped: (60·64000 - 54·39304) / 12 / 10000 =
            ' 14.3132.
            dIz = ((da * db * db * db) - (dei * dyi * dyi * dyi)) / 12 / 10000
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dIz, 4).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' elastisches Widerstandsmoment 1 = Wy
            n_Geo = 11
            ' Dividing Iy by da / 2 gives Wel,y. For the 60 x 40 x 3 example this is 3286224 / 60
            ' / 6 / 1000 = 9.1284 cm³. A row with da = 0 (or db = 0 for Wz below) would make this
            ' Decimal division throw, so the modulus is then stored as 0.
            If da = 0 Then
                dWy = 0
            Else
                dWy = ((db * da * da * da) - (dyi * dei * dei * dei)) / da / 6 / 1000
            End If
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dWy, 4).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' elastisches Widerstandsmoment 2 = Wz
            n_Geo = 12
            ' Same pattern for the width axis: 1717584 / 40 / 6 / 1000 = 7.1566 cm³.
            If db = 0 Then
                dWz = 0
            Else
                dWz = ((da * db * db * db) - (dei * dyi * dyi * dyi)) / db / 6 / 1000
            End If
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dWz, 4).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' elastisches Torsions-Widerstandsmoment = Wt
            n_Geo = 13
            ' (da + dei) / 2 and (db + dyi) / 2 are the wall centreline height and width, so this
            ' equals 2 · t1 · 57 · 37 = 12654 mm³ for the example. Dividing by 1000 stores 12.654
            ' cm³.
            dWt = t1 * (da + dei) * (db + dyi) / 2 / 1000
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dWt, 4).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' Each material variant of this geometry gets the same section area; only the specific
            ' weight, read from column 3 of the material table, changes from one material to the
            ' next.
            For i As Integer = 1 To mdl_sysalio_dim.iAluProfil_MatAnz(mdl_sysalio_dim.iAuswahl)
                ' RRO
                dSpecGewicht = Val(mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, i, 3))
                dMasseTraeger = dck / 10 * dSpecGewicht
                ' Dividing the area in cm² by 10 and multiplying by the specific weight gives the
                ' weight per metre. With a specific weight of 2.7, 5.64 cm² gives 1.523. Type rows
                ' are grouped by geometry, with one row per material.
                Dim qi As Integer = (k0 - 1) * mdl_sysalio_dim.iAluProfil_MatAnz(mdl_sysalio_dim.iAuswahl) + i
                ' Column 6 receives the plain weight per metre, rounded to three places.
                mdl_sysalio_dim.sAluProfil_Typ(mdl_sysalio_dim.iAuswahl, qi, 6) = Math.Round(dMasseTraeger, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

                ' Kons_oW
                dMasseKonsOwn = dck / 10 * (dSpecGewicht + 0.05)
                ' Column 7 adds 0.05 to the specific weight before the same conversion: 5.64 / 10
                ' · 2.75 = 1.551, compared with 1.523 at 2.7.
                mdl_sysalio_dim.sAluProfil_Typ(mdl_sysalio_dim.iAuswahl, qi, 7) = Math.Round(dMasseKonsOwn, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)
            Next

        Next k0

        ' The file is written only once, after every geometry row and material has been updated.
        ' If anything in the loop throws, this call is never reached.
        mdl_basic_ini.Alu_Profile_Save(mdl_basic_io.sAppDataFolder & "\alu_profile.rdb")

        MsgBox("Done.")

    End Sub

    ''' <summary>
    ''' Reads leg length da and thickness db from columns 1 and 2 of each geometry row and writes
    ''' seven derived values into columns 3 to 9. Both legs are equal, so each property is written
    ''' once and its symbol covers both axes. The example used below is a 40 x 4 angle.
    ''' </summary>
    Sub Calc_Ls_G_Alu()

        Dim n_Geo As Integer = 0

        Dim n_Mat As Integer = mdl_sysalio_dim.iAuswahl

        ' Overwrites the graphic key and the miter-cut setting of the selected entry with fixed
        ' values before any geometry is processed.
        mdl_sysalio_dim.sAluProfil_GFX(mdl_sysalio_dim.iAuswahl) = "l_101"
        mdl_sysalio_dim.iAluProfil_MiterCutSet(mdl_sysalio_dim.iAuswahl) = 9

        Dim dSpecGewicht(18) As Decimal

        ' Reads each material's specific weight once, from column 3 of the material table, so the
        ' inner loop below only indexes this array. The array has slots 1 to 18.
        For i As Integer = 1 To mdl_sysalio_dim.iAluProfil_MatAnz(mdl_sysalio_dim.iAuswahl)
            dSpecGewicht(i) = Val(mdl_sysalio_dim.sAluProfil_Mat(mdl_sysalio_dim.iAuswahl, i, 3))
        Next

        Dim dMasseProfil As Decimal = 0.0
        Dim dMasseKonsOwn As Decimal = 0.0
        Dim qi As Integer = 0

        Dim tsAluProfil_Typ(12000, 20) As String

        Dim k As Integer
        Dim k0 As Integer

        Dim da As Decimal
        Dim db As Decimal

        Dim dck As Decimal
        Dim dei As Decimal
        Dim dyi As Decimal
        Dim dak As Decimal
        Dim dbk As Decimal
        Dim dIy As Decimal
        Dim dWy As Decimal

        Dim dey As Decimal

        Dim dez2 As Decimal


        ' kopieren in temp. Datensatz und anschl. modifizieren um in Datenbank zu speichern
        For j = 1 To Int(mdl_sysalio_dim.iAluProfil_TypAnz(mdl_sysalio_dim.iAuswahl) * mdl_sysalio_dim.iAluProfil_MatAnz(mdl_sysalio_dim.iAuswahl))
            For i As Integer = 0 To 20
                tsAluProfil_Typ(j, i) = mdl_sysalio_dim.sAluProfil_Typ(mdl_sysalio_dim.iAuswahl, j, i)
            Next
        Next

        ' There are only two input columns here, so the derived values start at column 3.
        k = 3 ' erste Geo - Dimension

        ' Stores 10, one more than the last derived column index, 9.
        mdl_sysalio_dim.iAluProfil_GeoAnz(mdl_sysalio_dim.iAuswahl) = k + 7

        ' Innere Breite a ... obere längsseite
        n_Geo = 0
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "1"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Innere Breite"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "bi"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "mm"

        ' Querschnitts-Umfang
        n_Geo = 1
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "46"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Querschnitts-Umfang"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "u"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "mm"

        ' Flaeche
        n_Geo = 2
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "11"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Querschnittsfläche"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "Aq"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "cm²"

        ' Mantelflaeche
        n_Geo = 3
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "12"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Längenbezogene Mantelfläche"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "Am'"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "m²/m"

        ' Abstand des Schwerpunktes
        n_Geo = 4
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "29"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Abstand des Flächenschwerpunktes"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "ey = ez"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "mm"

        ' Flaechen-Moment
        n_Geo = 5
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "14"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Axiales Flächenmoment 2.Grades"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "Iy = Iz"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "cm^4"

        ' Widerstands-Moment
        n_Geo = 6
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 0, k + n_Geo) = "22"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 1, k + n_Geo) = "Elastisches Widerstandsmoment"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 2, k + n_Geo) = "Wel,y = Wel,z"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(mdl_sysalio_dim.iAuswahl, 3, k + n_Geo) = "cm³"

        da = 0.0 : db = 0.0 : dey = 0.0 : dak = 0.0 : dck = 0.0 : dbk = 0.0 : dIy = 0.0 : dez2 = 0.0 : dyi = 0.0 : dWy = 0.0
        dei = 0.0

        For k0 = 1 To mdl_sysalio_dim.iAluProfil_TypAnz(mdl_sysalio_dim.iAuswahl)

            ' Commas become periods so that Val reads decimal inputs correctly. An empty cell
            ' parses as 0.
            da = Val(Trim(Replace(mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, 1), ",", ".")))

            db = Val(Trim(Replace(mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, 2), ",", ".")))

            ' Innere Breite a ... obere längsseite
            n_Geo = 0
            ' The leg width left after subtracting the thickness: 40 - 4 = 36. The area, the
            ' centroid and the second moment below all use this value.
            dey = da - db
            If Int(dey) = dey Then
                mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dey, 0).ToString("G", Globalization.CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dey, 1).ToString("G", Globalization.CultureInfo.InvariantCulture)
            End If

            ' Querschnitts-Umfang
            n_Geo = 1
            ' The outline consists of two outer legs, two inner faces of length dey and two tip
            ' ends of width db. These sum to 2·da + 2·(dey + db) = 4·da, so 160 mm for the
            ' example.
            dak = 4 * da
            If Int(dak) = dak Then
                mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dak, 0).ToString("G", Globalization.CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dak, 1).ToString("G", Globalization.CultureInfo.InvariantCulture)
            End If

            ' Querschnittsflaeche
            n_Geo = 2
            ' The full square minus the empty square of side dey: (1600 - 1296) / 100 = 3.04 cm².
            dck = ((da * da) - (dey * dey)) / 100
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dck, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' Mantelflaeche
            n_Geo = 3
            ' Converts as in the tube routine: 160 mm of perimeter gives 0.16 m²/m.
            dbk = dak * 1000 / 1000000 'Meter
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dbk, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' Abstand Flaechenschwerpunkt
            ' An empty or zero thickness would make this Decimal division by zero throw, so the
            ' distance is then 0.
            If db = 0 Then
                dez2 = 0
            Else
                dez2 = ((db * da * da) + (dey * db * db)) / ((db * da) + (dey * db)) / 2
            End If
            ' dez2 is the centroid distance from the outer face: (4·1600 + 36·16) / (160 + 144) /
            ' 2 = 11.474 mm. dyi is the distance from the centroid to the leg tip, 28.526, and dei
            ' the distance to the inner face, 7.474. Both feed Iy and Wel below.
            dyi = da - dez2
            dei = dez2 - db
            n_Geo = 4
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dez2, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' axiales Flächenmoment
            n_Geo = 5
            ' Sums b·y³/3 strips about the centroid axis: the full-width part toward the outer
            ' face, minus the empty part up to the inner face, plus the single leg out to the tip.
            ' Dividing by 10000 turns mm⁴ into cm⁴, giving 4.608 for 40 x 4.
            dIy = ((da * dez2 * dez2 * dez2) - (dey * dei * dei * dei) + (db * dyi * dyi * dyi)) / 3 / 10000
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dIy, 4).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' elastischer Widerstandsmoment
            n_Geo = 6
            ' Here Wel is Iy over dyi, the distance to the leg tip. The factor 10 turns cm⁴ /
            ' mm into cm³. For the example: 4.608 / 28.526 * 10 = 1.615 cm³. An empty row makes
            ' dyi 0, and Wel is then stored as 0.
            If dyi = 0 Then
                dWy = 0
            Else
                dWy = dIy / dyi * 10
            End If
            mdl_sysalio_dim.sAluProfil_GeoData(mdl_sysalio_dim.iAuswahl, k0, k + n_Geo) = Math.Round(dWy, 4).ToString("G", Globalization.CultureInfo.InvariantCulture)

            ' Type rows are grouped by geometry with one row per material. With 3 materials,
            ' geometry row 2 and material 1 update type row (2 - 1) · 3 + 1 = 4.
            For i As Integer = 1 To mdl_sysalio_dim.iAluProfil_MatAnz(mdl_sysalio_dim.iAuswahl)
                ' RRO
                dMasseProfil = dck / 10 * dSpecGewicht(i)
                qi = (k0 - 1) * mdl_sysalio_dim.iAluProfil_MatAnz(mdl_sysalio_dim.iAuswahl) + i
                mdl_sysalio_dim.sAluProfil_Typ(mdl_sysalio_dim.iAuswahl, qi, 6) = Math.Round(dMasseProfil, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)

                ' Kons_oW
                dMasseKonsOwn = dck / 10 * (dSpecGewicht(i) + 0.05)
                mdl_sysalio_dim.sAluProfil_Typ(mdl_sysalio_dim.iAuswahl, qi, 7) = Math.Round(dMasseKonsOwn, 3).ToString("G", Globalization.CultureInfo.InvariantCulture)
            Next

        Next k0

        ' As in the tube routine, the file is written only after every row has been recalculated.
        mdl_basic_ini.Alu_Profile_Save(mdl_basic_io.sAppDataFolder & "\alu_profile.rdb")

        MsgBox("Done.")

    End Sub

End Module

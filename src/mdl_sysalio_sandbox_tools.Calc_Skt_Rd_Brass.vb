' Fills the shared brass profile tables with computed section properties: Calc_Skt_Brass for
' hexagon bars sized by width across flats, Calc_Rd_Brass for solid round bars sized by diameter.
' Both work on the group picked by iAuswahl. Each writes the header rows of
' sBrassProfil_GeoTypUnit, then for each type reads the size from column 1 of sBrassProfil_GeoData
' and writes derived values into the following columns. Weight and cost for each type and material
' go into columns 6 and 7 of sBrassProfil_Typ. The size column and the material table must be
' loaded before either runs, and each ends by saving the profile file.
Imports System.Globalization

Partial Module mdl_sysalio_sandbox_tools


    '''''''''''''''''''''''''
    ' Brass profiles
    '''''''''''''''''''''''''

    Sub Calc_Skt_Brass()

        Dim i As Integer
        Dim ii As Integer
        Dim intCorr As Integer
        Dim iMat_ID As Integer = 0
        Dim iMatAnz As Integer
        ' Holds indices 0 to 16 and slot 0 stays unused, so at most 16 materials per group can be
        ' read without an index error.
        Dim anz_mat(16) As Decimal

        Dim iTypAnz As Integer
        Dim iTyp As Integer

        Dim kg_m As Decimal
        Dim kg_m_org As Decimal
        Dim kosten As Decimal
        Dim kosten_org As Decimal

        Dim Profile_copy(,) As String

        Dim iYStart As Integer
        Dim iY As Integer

        ' Width across flats (SW) in mm, read anew for each type; every hexagon value below is
        ' derived from it alone.
        Dim Ltp As Decimal
        Dim RD_REF As Decimal
        Dim Ae As Decimal
        Dim Ue As Decimal
        Dim Am As Decimal

        Dim Iyz As Decimal
        Dim ey As Decimal
        Dim Wely As Decimal

        Dim Tw As Decimal
        Dim ez As Decimal
        Dim Welz As Decimal

        Dim iy_rad As Decimal
        Dim Wts As Decimal

        ' The selected group from the module-level iAuswahl is the first index of every table read
        ' and written below.
        iMat_ID = iAuswahl

        ' Ist Materialtyp Laufzahl (0...13)
        ' Brass [" & "1K86" => "CuZn30Al4As1" & "]	4.2685	"20111014" = Messing

        ' Dichte je Materialart einlesen
        For i = 1 To iBrassProfil_MatAnz(iMat_ID)
            ' Column 3 of each material row is the factor used for kg/m below. Val reads only a
            ' leading number with a dot as separator, so text that does not start with a number
            ' gives 0, and that material's weight becomes 0.
            anz_mat(i) = CDec(Val(sBrassProfil_Mat(iMat_ID, i, 3)))
        Next

        '1k86	20111014	CuZn30Al4As1		0	Brass	4	4.2685
        '1k91	20111014	CuZn40Pb2			0	Brass	4	4.3959

        ii = 0

        ' Nothing on a Decimal sets it to 0.
        kg_m = Nothing
        kosten = Nothing

        ' Copies the first TypAnz × MatAnz type rows, columns 0 to 20, before columns 6 and 7 are
        ' rewritten; more than 12000 rows would not fit.
        ReDim Profile_copy(12000, 20)

        For i = 1 To Int(iBrassProfil_TypAnz(iMat_ID) * iBrassProfil_MatAnz(iMat_ID))

            For iY = 0 To 20
                Profile_copy(i, iY) = sBrassProfil_Typ(iMat_ID, i, iY)
            Next

        Next i

        ' Erste Datenzeile für Materialinfos,
        iYStart = 2
        ' Results go into columns 2 to 13 (twelve values), so the count is set to 14, one past the
        ' last column.
        iBrassProfil_GeoAnz(iMat_ID) = iYStart + 12

        ' This offset is added to every output column; at 0, results start right at iYStart.
        intCorr = 0

        iY = 0
        ' Each header row holds the code in slot 0, the name in 1, the symbol in 2 and the unit in
        ' 3. Row order must match the column order of the results written in the loop.
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "1"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Diagonale"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "e"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "mm"

        iY = 1
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "1"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Kantenlänge"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "a"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "mm"

        iY = 2
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "46"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Querschnitts-Umfang"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "u"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "mm"


        iY = 3
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "11"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Querschnittsfläche"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "Aq"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "cm²"

        iY = 4
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "12"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Längenbezogene Mantelfläche"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "Am'"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "m²/m"

        iY = 5
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "30"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Abstand des Flächenschwerpunktes"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "ey"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "mm"

        iY = 6
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "31"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Abstand des Flächenschwerpunktes"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "ez"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "mm"

        iY = 7
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "14"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Axiales Flächenmoment 2.Grades"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "Iy = Iz"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "cm^4"

        iY = 8
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "23"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "Wel,y"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "cm³"

        iY = 9
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "24"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "Wel,z"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "cm³"

        iY = 10
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "33"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Torsions-Widerstandsmoment"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "Wt"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "cm³"


        iY = 11
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "17"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Trägheitsradius"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "i"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "mm"

        ' Number of geometry types; the type table holds TypAnz × MatAnz rows, one per type and
        ' material.
        iTypAnz = iBrassProfil_TypAnz(iMat_ID)

        ' Keine Unterteilung nach Material, nur für Gewicht und Preis
        iTyp = 0

        ' Reset to 0 before the loop; each is recomputed for every type, so nothing carries over
        ' between types.
        Ltp = Nothing
        RD_REF = Nothing

        Ae = Nothing
        Ue = Nothing
        Am = Nothing

        Iyz = Nothing
        ey = Nothing
        Wely = Nothing

        Tw = Nothing
        ez = Nothing
        Welz = Nothing

        iy_rad = Nothing
        Wts = Nothing

        '------------------------------------------------------------------------
        For ii = 1 To iTypAnz
            '------------------------------------------------------------------------

            Ltp = CDec(Val(Trim(Replace(sBrassProfil_GeoData(iMat_ID, ii, 1), ",", "."))))
            ' The size was read with commas turned into dots, so input such as "10,5" parses. Val
            ' gives 0 for text that is not a number, and every result for that type then becomes
            ' 0.
            intCorr = 0

            ' Berechnen: Hexagon

            ' 1 Größter Durchmesser (= SW / 0,866)
            RD_REF = CDec(Ltp / Math.Cos(30 / 180 * Math.PI))
            ' e = SW / cos 30°, the corner-to-corner diagonal: SW = 10 mm gives 11.547 mm. Values
            ' are rounded and stored with the invariant culture, so they always use a dot,
            ' matching how sizes are parsed.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr) = Math.Round(RD_REF, 3).ToString("G", CultureInfo.InvariantCulture)

            ' 2 	Kantenlänge
            Ae = CDec(RD_REF * Math.Sin(30 / 180 * Math.PI))
            ' a = e · sin 30° = e/2, since a regular hexagon's side equals its circumradius: 5.774
            ' mm for SW = 10.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 1) = Math.Round(Ae, 3).ToString("G", CultureInfo.InvariantCulture)

            ' 46 	Querschnitts-Umfang
            Ue = 6 * Ae
            ' Six equal sides: 34.641 mm for SW = 10.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 2) = Math.Round(Ue, 3).ToString("G", CultureInfo.InvariantCulture)

            ' 11 	Querschnittsfläche
            Tw = Ue * Ltp / 4 / 100
            ' Tw holds the area. Six triangles of base a and height SW/2 give u · SW / 4 in mm²,
            ' and /100 turns that into cm²: 0.866 for SW = 10. Weight, cost and the radius of
            ' gyration all use it.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 3) = Math.Round(Tw, 3).ToString("G", CultureInfo.InvariantCulture)

            ' 12 	Längenbezogene Mantelfläche
            Am = Ue * 1000 / 1000000
            ' Perimeter in mm times 1000 mm of length is mm² per metre, and /1000000 turns that
            ' into m²/m: 0.035 for SW = 10.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 4) = Math.Round(Am, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Hilffsgrößen
            ' ey 	
            ey = RD_REF / 2
            ' Half the corner diagonal, the outer fibre distance across the corners: 5.774 mm for
            ' SW = 10.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 5) = Math.Round(ey, 3).ToString("G", CultureInfo.InvariantCulture)

            ' ez = SW/2
            ez = Ltp / 2
            ' Half the width across flats: 5 mm for SW = 10.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 6) = Math.Round(ez, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Flächenträgheitsmomente
            '  Iy = Iz = 5√3 • SW⁴ / 144
            Iyz = CDec(5 * Math.Sqrt(3) * Ltp * Ltp * Ltp * Ltp / 144 / 10000)
            ' /10000 converts mm⁴ to cm⁴: 0.0601 for SW = 10. The product is computed in Double
            ' and CDec converts it back.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 7) = Math.Round(Iyz, 4).ToString("G", CultureInfo.InvariantCulture)

            ' Widerstandsmomente
            ' Wel,y = 5 • SW³ / 48
            Wely = CDec(5 * Ltp * Ltp * Ltp / 48 / 1000)
            ' /1000 converts mm³ to cm³: 5000/48/1000 = 0.1042 for SW = 10.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 8) = Math.Round(Wely, 4).ToString("G", CultureInfo.InvariantCulture)

            ' Wel,z = 5 • SW³ / (24 • √3)
            Welz = CDec(5 * Ltp * Ltp * Ltp / 24 / Math.Sqrt(3) / 1000)
            ' Same as Wel,y but divided by 24√3 instead of 48: 0.1203 cm³ for SW = 10.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 9) = Math.Round(Welz, 4).ToString("G", CultureInfo.InvariantCulture)

            'Torsions-Widerstandsmoment
            'Wt = 0,188 • SW³
            Wts = CDec(0.188 * Ltp * Ltp * Ltp / 1000)
            ' 0.188 · SW³ in mm³, /1000 for cm³: 0.188 for SW = 10.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 10) = Math.Round(Wts, 4).ToString("G", CultureInfo.InvariantCulture)

            ' Trägheitsradien
            '  i = √(Iy/A)
            If Tw = 0 Then
                iy_rad = 0
            Else
                iy_rad = CDec(Math.Sqrt(Iyz / Tw) * 10)
            End If
            ' cm⁴ / cm² gives cm², the root gives cm, and ×10 gives mm: 2.635 mm. If Tw is 0 from
            ' a zero or unreadable size, the Decimal division would throw, so i is then 0.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 11) = Math.Round(iy_rad, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Gewicht / Kosten
            For iMatAnz = 1 To iBrassProfil_MatAnz(iMat_ID)

                ' Area in cm² /10 times the material's column-3 factor: SW = 10 with factor 4.2685
                ' gives 0.0866 × 4.2685 ≈ 0.370.
                kg_m = Tw / 10 * anz_mat(iMatAnz)

                ' Type rows are grouped by geometry, with the materials in sequence: with 2
                ' materials, type 3 and material 2 land in row 6.
                iTyp = (ii - 1) * iBrassProfil_MatAnz(iMat_ID) + iMatAnz

                sBrassProfil_Typ(iMat_ID, iTyp, 6) = Math.Round(kg_m, 3).ToString("G", CultureInfo.InvariantCulture)

                ' Depends only on the area and the fixed 8.5, so every material row of one type
                ' gets the same column 7 value: 0.736 for SW = 10.
                kosten = CDec(Tw / 10 * 8.5)

                sBrassProfil_Typ(iMat_ID, iTyp, 7) = Math.Round(kosten, 3).ToString("G", CultureInfo.InvariantCulture)

            Next

        Next ' ii

        ' Runs once, after every type and material has been written; the file name is fixed, so
        ' each run writes to the same file.
        Call Brass_Profile_Save(sAppDataFolder & "\" & "brass_profile.rdb")

        ' The modal message box blocks until it is closed.
        MsgBox("Done.")

    End Sub

    ''' <summary>
    ''' Same flow as the hexagon method, for solid round bars: each type's diameter yields ten
    ''' values in columns 2 to 11, then weight and cost for each material.
    ''' </summary>
    Sub Calc_Rd_Brass()

        Dim i As Integer
        Dim ii As Integer
        Dim intCorr As Integer
        Dim iMat_ID As Integer = 0
        Dim iMatAnz As Integer
        ' Holds indices 0 to 16, so at most 16 materials per group fit.
        Dim anz_mat(16) As Decimal

        Dim iTypAnz As Integer
        Dim iTyp As Integer

        Dim kg_m As Decimal
        Dim kgm As Decimal
        Dim kosten As Decimal
        Dim kosten_org As Decimal

        Dim Profile_copy(,) As String

        Dim iYStart As Integer
        Dim iY As Integer

        ' Diameter in mm, read for each type; the other Decimals below each hold the value given
        ' at the step that sets it.
        Dim D As Decimal
        Dim D25 As Decimal
        Dim D225 As Decimal
        Dim s As Decimal

        Dim ID As Decimal
        Dim OD As Decimal
        Dim HA As Decimal
        Dim [ME] As Decimal

        Dim Iyz As Decimal
        Dim Wely As Decimal
        Dim It As Decimal
        Dim Wet As Decimal
        Dim Wtv As Decimal
        Dim iy_rad As Decimal
        Dim ip_rad As Decimal

        ' The group index taken from iAuswahl is the first index of every table accessed below.
        iMat_ID = iAuswahl

        ' Ist Materialtyp Laufzahl (0...13)
        ' Brass [" & "1K86" => "CuZn30Al4As1" & "]	4.2685	"20111014" = Messing

        ' Dichte je Materialart einlesen
        For i = 1 To iBrassProfil_MatAnz(iMat_ID)
            ' Column 3 is the weight factor; non-numeric text gives 0 through Val.
            anz_mat(i) = CDec(Val(sBrassProfil_Mat(iMat_ID, i, 3)))
        Next

        '1k86	20111014	CuZn30Al4As1		0	Brass	4	4.2685
        '1k91	20111014	CuZn40Pb2			0	Brass	4	4.3959

        ii = 0

        kg_m = Nothing
        kosten = Nothing

        ' Copies the type rows, columns 0 to 20, before columns 6 and 7 are rewritten; the row
        ' count must stay within 12000.
        ReDim Profile_copy(12000, 20)

        For i = 1 To Int(iBrassProfil_TypAnz(iMat_ID) * iBrassProfil_MatAnz(iMat_ID))

            For iY = 0 To 20
                Profile_copy(i, iY) = sBrassProfil_Typ(iMat_ID, i, iY)
            Next

        Next i

        ' Erste Datenzeile für Materialinfos,
        iYStart = 2
        ' Ten values go into columns 2 to 11, so the count is 12.
        iBrassProfil_GeoAnz(iMat_ID) = iYStart + 10

        intCorr = 0

        iY = 0
        ' Header rows 2 to 11 describe the result columns in the same order as the loop writes
        ' them.
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "1"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Radius"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "r"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "mm"

        iY = 1
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "46"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Querschnitts-Umfang"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "u"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "mm"

        iY = 2
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "11"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Querschnittsfläche"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "Aq"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "cm²"

        iY = 3
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "12"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Längenbezogene Mantelfläche"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "Am'"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "m²/m"

        iY = 4
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "13"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Axiales Flächenmoment 2.Grades"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "I"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "cm^4"

        iY = 5
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "21"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Elastisches Widerstandsmoment"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "Wel"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "cm³"

        iY = 6
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "32"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Torsionsträgheitskonstante"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "It"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "cm^4"

        iY = 7
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "33"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Torsions-Widerstandsmoment"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "Wt"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "cm³"

        iY = 8
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "17"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Trägheitsradius"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "i"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "mm"

        iY = 9
        sBrassProfil_GeoTypUnit(iMat_ID, 0, iYStart + iY) = "53"
        sBrassProfil_GeoTypUnit(iMat_ID, 1, iYStart + iY) = "Polarer Trägheitsradius"
        sBrassProfil_GeoTypUnit(iMat_ID, 2, iYStart + iY) = "ip"
        sBrassProfil_GeoTypUnit(iMat_ID, 3, iYStart + iY) = "mm"

        iTypAnz = iBrassProfil_TypAnz(iMat_ID)

        ' Keine Unterteilung nach Material, nur für Gewicht und Preis
        iTyp = 0

        ' All reset to 0; each is recomputed per type.
        D = Nothing
        D25 = Nothing
        D225 = Nothing
        s = Nothing
        kgm = Nothing
        ID = Nothing
        OD = Nothing
        HA = Nothing
        [ME] = Nothing
        iy_rad = Nothing
        ip_rad = Nothing


        '------------------------------------------------------------------------
        For ii = 1 To iTypAnz
            '------------------------------------------------------------------------

            D = CDec(Val(Trim(Replace(sBrassProfil_GeoData(iMat_ID, ii, 1), ",", "."))))
            ' The diameter was parsed like the hexagon size. No step here divides by a derived
            ' value, so a 0 diameter yields zeros rather than an error.
            intCorr = 0

            ' r
            D25 = D / 2
            ' Radius: D = 20 mm gives 10 mm.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr) = Math.Round(D25, 3).ToString("G", CultureInfo.InvariantCulture)

            ' u
            D225 = CDec(Math.PI * D)
            ' Perimeter πD: 62.832 mm for D = 20.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 1) = Math.Round(D225, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Aq
            s = CDec(Math.PI / 4 * D * D) / 100
            ' s holds the area, πD²/4 in mm², /100 for cm²: 3.142 for D = 20. Weight and cost use
            ' it.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 2) = Math.Round(s, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Am' 	Längenbezogene Mantelfläche
            kgm = D225 * 1000 / 1000000
            ' kgm holds the surface per metre, with the same conversion as for the hexagon: 0.063
            ' m²/m for D = 20.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 3) = Math.Round(kgm, 3).ToString("G", CultureInfo.InvariantCulture)

            ID = CDec(Math.PI * D * D * D * D / 64 / 10000)
            ' ID holds I = πD⁴/64 in cm⁴: 0.7854 for D = 20.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 4) = Math.Round(ID, 4).ToString("G", CultureInfo.InvariantCulture)

            OD = CDec(Math.PI * D * D * D / 32 / 1000)
            ' OD holds Wel = I / (D/2) = πD³/32 in cm³: 0.7854 for D = 20.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 5) = Math.Round(OD, 4).ToString("G", CultureInfo.InvariantCulture)

            HA = CDec(Math.PI * D * D * D * D / 32 / 10000)
            ' HA holds It = πD⁴/32, twice I, in cm⁴: 1.5708 for D = 20.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 6) = Math.Round(HA, 4).ToString("G", CultureInfo.InvariantCulture)

            [ME] = CDec(Math.PI * D * D * D / 16 / 1000)
            ' [ME] holds Wt = It / (D/2) = πD³/16 in cm³: 1.5708 for D = 20.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 7) = Math.Round([ME], 4).ToString("G", CultureInfo.InvariantCulture)

            iy_rad = D / 4
            ' √(I/A) simplifies to D/4, so it is computed directly in mm: 5 for D = 20.
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 8) = Math.Round(iy_rad, 3).ToString("G", CultureInfo.InvariantCulture)

            ' √(It/A) simplifies to √(r²/2): 7.071 mm for D = 20. Math.Sqrt works in Double, and
            ' CDec converts the result back.
            ip_rad = CDec(Math.Sqrt(D25 * D25 / 2))
            sBrassProfil_GeoData(iMat_ID, ii, iYStart + intCorr + 9) = Math.Round(ip_rad, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Gewicht / Kosten
            For iMatAnz = 1 To iBrassProfil_MatAnz(iMat_ID)

                ' Area /10 times the factor: 0.31416 × 4.2685 ≈ 1.341 for D = 20.
                kg_m = s / 10 * anz_mat(iMatAnz)

                ' Same row layout as the hexagon: the materials of a type sit in consecutive rows.
                iTyp = (ii - 1) * iBrassProfil_MatAnz(iMat_ID) + iMatAnz

                sBrassProfil_Typ(iMat_ID, iTyp, 6) = Math.Round(kg_m, 3).ToString("G", CultureInfo.InvariantCulture)

                ' Independent of the material, so each material row of a type gets the same value:
                ' 2.670 for D = 20.
                kosten = CDec(s / 10 * 8.5)

                sBrassProfil_Typ(iMat_ID, iTyp, 7) = Math.Round(kosten, 3).ToString("G", CultureInfo.InvariantCulture)

            Next

        Next ' ii

        ' Saves once, after all types are computed, to the same fixed file as the hexagon method.
        Call Brass_Profile_Save(sAppDataFolder & "\" & "brass_profile.rdb")

        MsgBox("Done.")

    End Sub

End Module

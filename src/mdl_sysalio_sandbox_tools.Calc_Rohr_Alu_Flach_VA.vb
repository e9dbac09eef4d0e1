' Fills in twelve derived cross-section columns and per-material mass columns for two profile
' tables held in mdl_sysalio_dim, always for the table selected by mdl_sysalio_dim.iAuswahl.
' Calc_Rohr_Alu treats each aluminium geometry row as a hollow circle given by an outer diameter
' and a wall thickness, and Calc_Flach_VA treats each VA row as a solid rectangle given by two
' side lengths. Each method first writes the column headers into its GeoTypUnit table. It then
' reads columns 1 and 2 of every geometry row and writes the results as invariant-culture strings
' into columns 3 to 14. Next it writes columns 6 and 7 of the matching material rows in the type
' table, and finally saves that table family to a file in the application data folder. The two
' methods touch separate arrays, so they can run in either order, but each needs its geometry,
' type and material arrays loaded first.
Partial Module mdl_sysalio_sandbox_tools

#Region "Profildatentool"

    ''' <summary>
    ''' Runs synchronously over every geometry row of the selected aluminium table and shows a
    ''' message box only after the file has been saved, so a failure part-way leaves earlier rows
    ''' updated in memory but nothing written to disk.
    ''' </summary>
    Public Sub Calc_Rohr_Alu()

        Dim icc As Integer = 0
        Dim iAuswahl As Integer = mdl_sysalio_dim.iAuswahl

        ' Slots 1 to MatAnz hold the densities read from column 3 of the material table, and slot
        ' 0 stays unused, so more than 18 materials would overrun the array. Commas are not
        ' replaced here as they are for geometry values, and Val stops at the first character it
        ' cannot read, so "2,7" is read as 2 and a blank density gives 0.
        Dim daDichte(18) As Decimal
        For i = 1 To mdl_sysalio_dim.iAluProfil_MatAnz(iAuswahl)
            daDichte(i) = CDec(Val(mdl_sysalio_dim.sAluProfil_Mat(iAuswahl, i, 3)))
        Next i

        Dim iZaehlerTyp As Integer = 0
        Dim dMasse As Decimal = 0
        Dim dGewicht As Decimal = 0
        Dim sProfilTyp(12000, 20) As String
        For i = 1 To Int(mdl_sysalio_dim.iAluProfil_TypAnz(iAuswahl) * mdl_sysalio_dim.iAluProfil_MatAnz(iAuswahl))
            For ii = 0 To 20
                sProfilTyp(i, ii) = mdl_sysalio_dim.sAluProfil_Typ(iAuswahl, i, ii)
            Next
        Next i

        Dim iStartIndex As Integer = 3
        ' The table now counts 15 geometry columns: the two inputs in columns 1 and 2 plus the
        ' twelve results that the loop writes into columns 3 to 14 through the same iStartIndex +
        ' icc offset.
        mdl_sysalio_dim.iAluProfil_GeoAnz(iAuswahl) = iStartIndex + 12
        icc = 0
        ' Each result column gets four header rows: row 0 a code string, row 1 the German name,
        ' row 2 the symbol and row 3 the unit. The icc order of these headers must match the icc
        ' order of the values written in the loop below.
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "1"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Innendurchmesser"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "di"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "mm"

        icc = 1
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "1"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Außenradius"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "ra"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "mm"

        icc = 2
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "1"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Innenradius"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "ri"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "mm"

        icc = 3
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "47"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Äußerer Querschnitts-Umfang"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "ua"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "mm"

        icc = 4
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "48"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Innerer Querschnitts-Umfang"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "ui"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "mm"

        icc = 5
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "11"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Querschnittsfläche"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "Aq"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "cm²"

        icc = 6
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "12"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Längenbezogene Mantelfläche"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "Am'"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "m²/m"

        icc = 7
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "13"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Axiales Flächenmoment 2.Grades"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "I"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "cm^4"

        icc = 8
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "21"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Elastisches Widerstandsmoment"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "Wel"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "cm³"

        icc = 9
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "32"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Torsionsträgheitskonstante"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "It"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "cm^4"

        icc = 10
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "33"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Torsions-Widerstandsmoment"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "Wt"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "cm³"

        icc = 11
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "17"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Trägheitsradius"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "i"
        mdl_sysalio_dim.sAluProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "mm"

        Dim dD1 As Decimal = 0
        Dim dD2 As Decimal = 0
        Dim dD3 As Decimal = 0
        Dim dD4 As Decimal = 0
        Dim dD5 As Decimal = 0
        Dim dD6 As Decimal = 0
        Dim dD7 As Decimal = 0
        Dim dD8 As Decimal = 0
        Dim dD9 As Decimal = 0
        Dim dD10 As Decimal = 0
        Dim dD11 As Decimal = 0
        Dim dD12 As Decimal = 0
        Dim dD13 As Decimal = 0
        Dim dD14 As Decimal = 0

        ' The values are computed in a fixed order because later ones reuse earlier ones. dD3
        ' feeds the inner radius, inner perimeter, area and moments, dD6 feeds the surface per
        ' metre, and the unrounded dD8 and dD10 feed the radius of gyration and the mass loop.
        For i = 1 To mdl_sysalio_dim.iAluProfil_TypAnz(iAuswahl)
            ' Commas become points so that "40,5" parses as 40.5, because Val reads only a point
            ' as decimal separator, and a blank cell yields 0. Column 1 is used as the outer
            ' diameter D and column 2 as the wall thickness t in every formula below.
            dD1 = CDec(Val(Trim(Replace(mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, 1), ",", "."))))
            dD2 = CDec(Val(Trim(Replace(mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, 2), ",", "."))))

            icc = 0
            ' Inner diameter di = D − 2t, e.g. D = 40, t = 2 gives 36. A wall thicker than half of
            ' D yields a negative value, which is stored and used as is.
            dD3 = dD1 - dD2 - dD2
            ' Whole numbers are written without a decimal part, and other values are rounded to
            ' one place.
            If Int(dD3) = dD3 Then
                mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD3, 0).ToString("G",
                                                                                            System.Globalization.CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD3, 1).ToString("G",
                                                                                            System.Globalization.CultureInfo.InvariantCulture)
            End If

            icc = 1
            ' Outer radius D/2. With D = 40.5 it is 20.25, which Math.Round's default
            ' round-half-to-even stores as "20.2", not "20.3".
            dD4 = (dD1) / 2
            If Int(dD4) = dD4 Then
                mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD4, 0).ToString("G",
                                                                                             System.Globalization.CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD4, 1).ToString("G",
                                                                                             System.Globalization.CultureInfo.InvariantCulture)
            End If

            icc = 2
            dD5 = (dD3) / 2
            If Int(dD5) = dD5 Then
                mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD5, 0).ToString("G",
                                                                                             System.Globalization.CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD5, 1).ToString("G",
                                                                                             System.Globalization.CultureInfo.InvariantCulture)
            End If

            icc = 3
            ' The product is a Double and is implicitly converted to Decimal on assignment, so the
            ' whole-number check almost never matches except for D = 0. D = 40 gives 125.6637,
            ' stored as "125.664".
            dD6 = 3.141592653589793 * Convert.ToDouble(dD1)
            If Int(dD6) = dD6 Then
                mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD6, 0).ToString("G",
                                                                                             System.Globalization.CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD6, 3).ToString("G",
                                                                                             System.Globalization.CultureInfo.InvariantCulture)
            End If

            icc = 4
            ' Same as the outer perimeter but from di: 36 gives 113.0973, stored as "113.097".
            dD7 = 3.141592653589793 * Convert.ToDouble(dD3)
            If Int(dD7) = dD7 Then
                mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD7, 0).ToString("G",
                                                                                             System.Globalization.CultureInfo.InvariantCulture)
            Else
                mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD7, 3).ToString("G",
                                                                                             System.Globalization.CultureInfo.InvariantCulture)
            End If

            icc = 5
            ' Ring area π/4·(D² − di²) in mm², divided by 100 for cm²: 40/36 gives 238.76 mm²,
            ' stored as "2.388", while dD8 keeps full precision for the moments and masses below.
            dD8 = CDec(0.7853981633974483 * Convert.ToDouble(dD1) * Convert.ToDouble(dD1) -
                           0.7853981633974483 * Convert.ToDouble(dD3) * Convert.ToDouble(dD3)) / 100
            mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD8, 3).ToString("G",
                                                                                        System.Globalization.CultureInfo.InvariantCulture)

            icc = 6
            ' Multiplying by 1000 and dividing by 1,000,000 nets a division by 1000, turning the
            ' outer perimeter in mm into square metres of outer surface per metre of length:
            ' 125.664 becomes 0.126.
            dD9 = (dD6 * 1000) / 1000000
            mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD9, 3).ToString("G",
                                                                                        System.Globalization.CultureInfo.InvariantCulture)

            icc = 7
            ' I = π·(D⁴ − di⁴)/64 in mm⁴, divided by 10,000 for cm⁴: 40/36 gives 43215.8 mm⁴,
            ' stored as 4.3216. The ^ operator works in Double, and the result is converted back
            ' to Decimal.
            dD10 = (3.141592653589793 * ((dD1 ^ 4) - (dD3 ^ 4)) / 64) / 10000
            mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD10, 4).ToString("G",
                                                                                        System.Globalization.CultureInfo.InvariantCulture)

            icc = 8
            ' Equals 2·I/D, with mm³ divided by 1000 for cm³: 2 · 43215.8 / 40 = 2160.8 mm³,
            ' stored as 2.1608. An outer diameter of 0 would make this 0/0, a NaN that a Decimal
            ' cannot hold, so Wel and Wt are then stored as 0.
            If dD1 = 0 Then
                dD11 = 0
            Else
                dD11 = (3.141592653589793 * ((dD1 ^ 4) - (dD3 ^ 4)) / 32) / Convert.ToDouble(dD1) / 1000
            End If
            mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD11, 4).ToString("G",
                                                                                         System.Globalization.CultureInfo.InvariantCulture)

            icc = 9
            ' The polar value π·(D⁴ − di⁴)/32 is exactly twice I, so 40/36 gives 8.6432 cm⁴.
            dD12 = (3.141592653589793 * ((dD1 ^ 4) - (dD3 ^ 4)) / 32) / 10000
            mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD12, 4).ToString("G",
                                                                                         System.Globalization.CultureInfo.InvariantCulture)

            icc = 10
            If dD1 = 0 Then
                dD13 = 0
            Else
                ' Twice the elastic modulus above (4·I/D), so 40/36 gives 4.3216 cm³, and D = 0 is
                ' guarded for the same reason.
                dD13 = (3.141592653589793 * ((dD1 ^ 4) - (dD3 ^ 4)) / 16) / Convert.ToDouble(dD1) / 1000
            End If
            mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD13, 4).ToString("G",
                                                                                         System.Globalization.CultureInfo.InvariantCulture)

            icc = 11
            ' A zero area (empty row) would make this Decimal division throw, so i is then 0.
            If dD8 = 0 Then
                dD14 = 0
            Else
                dD14 = Math.Sqrt(Convert.ToDouble(dD10 / dD8)) * 10
            End If
            mdl_sysalio_dim.sAluProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD14, 3).ToString("G",
                                                                                         System.Globalization.CultureInfo.InvariantCulture)

            ' One type row exists per material for each geometry row, and each of them gets the
            ' mass values of this cross-section.
            For j = 1 To mdl_sysalio_dim.iAluProfil_MatAnz(iAuswahl)
                ' The area in cm² over 10 times the density; with a density in kg/dm³ this is kg
                ' per metre. 2.3876 / 10 · 2.7 gives 0.645.
                dMasse = (dD8 / 10) * daDichte(j)

                ' Type rows are laid out as consecutive blocks of MatAnz rows per geometry row, in
                ' material order. With 3 materials, geometry row 2 and material 1 give row (2 −
                ' 1)·3 + 1 = 4.
                iZaehlerTyp = (i * 1 - 1) * mdl_sysalio_dim.iAluProfil_MatAnz(iAuswahl) + j
                mdl_sysalio_dim.sAluProfil_Typ(iAuswahl, iZaehlerTyp, 6) = Math.Round(dMasse, 3).ToString("G",
                    System.Globalization.CultureInfo.InvariantCulture)

                ' Adds the constant 0.0486 to each density before multiplying. Since the sum is a
                ' Double, the product is converted back to Decimal on assignment.
                dGewicht = (dD8 / 10) * (Convert.ToDouble(daDichte(j)) + 0.0486)
                mdl_sysalio_dim.sAluProfil_Typ(iAuswahl, iZaehlerTyp, 7) = Math.Round(dGewicht, 3).ToString("G",
                    System.Globalization.CultureInfo.InvariantCulture)
            Next j
        Next i

        ' Saved only after every row and material is done; the file name is appended to the
        ' application data folder with a backslash.
        Call mdl_basic_ini.Alu_Profile_Save(mdl_basic_io.sAppDataFolder + "\alu_profile.rdb")
        MsgBox("Done.")

    End Sub ' Rohr_Alu

    ''' <summary>
    ''' Same flow as Calc_Rohr_Alu, but on the VA arrays and with rectangle formulas; it likewise
    ''' saves and then confirms with a message box.
    ''' </summary>
    Public Sub Calc_Flach_VA()

        Dim icc As Integer = 0
        Dim iAuswahl As Integer = mdl_sysalio_dim.iAuswahl

        ' Holds up to 16 materials in slots 1 to MatAnz, read with the same Val parsing as the
        ' aluminium densities, so a comma decimal is cut off there too.
        Dim daDichte(16) As Decimal
        For i = 1 To mdl_sysalio_dim.iVAProfil_MatAnz(iAuswahl)
            daDichte(i) = CDec(Val(mdl_sysalio_dim.sVAProfil_Mat(iAuswahl, i, 3)))
        Next i

        Dim iZaehlerTyp As Integer = 0
        Dim dMasse As Decimal = 0
        Dim dGewicht As Decimal = 0
        Dim sProfilTyp(12000, 20) As String
        For i = 1 To Int(mdl_sysalio_dim.iVAProfil_TypAnz(iAuswahl) * mdl_sysalio_dim.iVAProfil_MatAnz(iAuswahl))
            For ii = 0 To 20
                sProfilTyp(i, ii) = mdl_sysalio_dim.sVAProfil_Typ(iAuswahl, i, ii)
            Next
        Next i

        Dim iStartIndex As Integer = 3
        ' Same column layout as the aluminium table: inputs in columns 1 and 2, and the twelve
        ' results in columns 3 to 14.
        mdl_sysalio_dim.iVAProfil_GeoAnz(iAuswahl) = iStartIndex + 12
        icc = 0
        ' The header order must match the icc order in the loop; the y and z pairs share a name
        ' and differ only in code and symbol.
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "1"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Diagonale"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "e"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "mm"

        icc = 1
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "46"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Querschnitts-Umfang"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "u"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "mm"

        icc = 2
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "11"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Querschnittsfläche"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "Aq"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "cm²"

        icc = 3
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "12"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Längenbezogene Mantelfläche"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "Am'"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "m²/m"

        icc = 4
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "30"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Abstand des Flächenschwerpunktes"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "ey"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "mm"

        icc = 5
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "31"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Abstand des Flächenschwerpunktes"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "ez"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "mm"

        icc = 6
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "15"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Axiales Flächenmoment 2.Grades"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "Iy"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "cm^4"

        icc = 7
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "16"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Axiales Flächenmoment 2.Grades"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "Iz"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "cm^4"

        icc = 8
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "23"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Elastisches Widerstandsmoment"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "Wel,y"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "cm³"

        icc = 9
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "24"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Elastisches Widerstandsmoment"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "Wel,z"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "cm³"

        icc = 10
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "19"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Trägheitsradius"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "iy"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "mm"

        icc = 11
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartIndex + icc) = "20"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartIndex + icc) = "Trägheitsradius"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartIndex + icc) = "iz"
        mdl_sysalio_dim.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartIndex + icc) = "mm"

        Dim dD1 As Decimal = 0
        Dim dD2 As Decimal = 0
        Dim dD3 As Decimal = 0
        Dim dD4 As Decimal = 0
        Dim dD5 As Decimal = 0
        Dim dD6 As Decimal = 0
        Dim dD7 As Decimal = 0
        Dim dD8 As Decimal = 0
        Dim dD9 As Decimal = 0
        Dim dD10 As Decimal = 0
        Dim dD11 As Decimal = 0
        Dim dD12 As Decimal = 0
        Dim dD13 As Decimal = 0
        Dim dD14 As Decimal = 0

        ' Column 1 (dD1) and column 2 (dD2) are the two side lengths in mm; the formulas below
        ' treat dD2 as the side across the y axis. The example used below is 40 × 10.
        For i = 1 To mdl_sysalio_dim.iVAProfil_TypAnz(iAuswahl)
            dD1 = CDec(Val(Trim(Replace(mdl_sysalio_dim.sVAProfil_GeoData(iAuswahl, i, 1), ",", "."))))
            dD2 = CDec(Val(Trim(Replace(mdl_sysalio_dim.sVAProfil_GeoData(iAuswahl, i, 2), ",", "."))))

            icc = 0
            ' Diagonal √(a² + b²), computed in Double: 40 × 10 gives √1700 = 41.231.
            dD3 = Math.Sqrt(Convert.ToDouble((dD1 * dD1) + (dD2 * dD2)))
            mdl_sysalio_dim.sVAProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD3, 3).ToString("G",
                System.Globalization.CultureInfo.InvariantCulture)

            icc = 1
            ' Perimeter 2·(a + b): 40 × 10 gives 100 mm.
            dD4 = (dD1 + dD1 + dD2 + dD2)
            mdl_sysalio_dim.sVAProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD4, 3).ToString("G",
                System.Globalization.CultureInfo.InvariantCulture)

            icc = 2
            ' Area a·b in mm², divided by 100 for cm²: 400 mm² gives 4. This value also drives
            ' both mass columns.
            dD5 = (dD1 * dD2) / 100
            mdl_sysalio_dim.sVAProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD5, 3).ToString("G",
                System.Globalization.CultureInfo.InvariantCulture)

            icc = 3
            ' A net division by 1000 turns the perimeter into square metres of surface per metre
            ' of length: 100 gives 0.1.
            dD6 = (dD4 * 1000) / 1000000
            mdl_sysalio_dim.sVAProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD6, 3).ToString("G",
                System.Globalization.CultureInfo.InvariantCulture)

            icc = 4
            ' The centroid distances are half of each side, here 5 and 20. In this method dD13 and
            ' dD14 hold these distances rather than the values they hold in Calc_Rohr_Alu.
            dD13 = dD2 / 2
            mdl_sysalio_dim.sVAProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD13, 3).ToString("G",
                System.Globalization.CultureInfo.InvariantCulture)

            icc = 5
            dD14 = dD1 / 2
            mdl_sysalio_dim.sVAProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD14, 3).ToString("G",
                System.Globalization.CultureInfo.InvariantCulture)

            icc = 6
            ' Iy = a·b³/12 in mm⁴, divided by 10,000 for cm⁴, all in Decimal: 40·1000/12 = 3333.3
            ' mm⁴, stored as 0.3333.
            dD7 = (((dD1 * dD2 * dD2 * dD2) / 12) / 10000)
            mdl_sysalio_dim.sVAProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD7, 4).ToString("G",
                System.Globalization.CultureInfo.InvariantCulture)

            icc = 7
            ' Iz = a³·b/12: 64000·10/12 = 53333.3 mm⁴, stored as 5.3333.
            dD8 = ((dD1 * dD1 * dD1 * dD2) / 12) / 10000
            mdl_sysalio_dim.sVAProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD8, 4).ToString("G",
                System.Globalization.CultureInfo.InvariantCulture)

            icc = 8
            ' Wel,y = Iy/(b/2) = a·b²/6, divided by 1000 for cm³: 40·100/6 = 666.7 mm³, stored as
            ' 0.6667.
            dD9 = ((dD1 * dD2 * dD2 / 6) / 1000)
            mdl_sysalio_dim.sVAProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD9, 4).ToString("G",
                System.Globalization.CultureInfo.InvariantCulture)

            icc = 9
            ' Wel,z = a²·b/6: 1600·10/6 = 2666.7 mm³, stored as 2.6667.
            dD10 = ((dD1 * dD1 * dD2 / 6) / 1000)
            mdl_sysalio_dim.sVAProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD10, 4).ToString("G",
                System.Globalization.CultureInfo.InvariantCulture)

            icc = 10
            ' For a rectangle √(I/A) = b/√12 ≈ 0.2887·b, which 0.289 approximates, so the result
            ' is already in mm: a side of 10 gives 2.89.
            dD11 = 0.289 * Convert.ToDouble(dD2)
            mdl_sysalio_dim.sVAProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD11, 3).ToString("G",
                System.Globalization.CultureInfo.InvariantCulture)

            icc = 11
            ' The same rule for the other side: 40 gives 11.56.
            dD12 = 0.289 * Convert.ToDouble(dD1)
            mdl_sysalio_dim.sVAProfil_GeoData(iAuswahl, i, iStartIndex + icc) = Math.Round(dD12, 3).ToString("G",
                System.Globalization.CultureInfo.InvariantCulture)

            For j = 1 To mdl_sysalio_dim.iVAProfil_MatAnz(iAuswahl)
                ' The area in cm² over 10 times each material's density, as in the aluminium
                ' method: 4 / 10 · 7.9 gives 3.16.
                dMasse = (dD5 / 10) * daDichte(j)

                ' Type rows follow the same block layout of MatAnz rows per geometry row.
                iZaehlerTyp = (i * 1 - 1) * mdl_sysalio_dim.iVAProfil_MatAnz(iAuswahl) + j
                mdl_sysalio_dim.sVAProfil_Typ(iAuswahl, iZaehlerTyp, 6) = Math.Round(dMasse, 3).ToString("G",
                    System.Globalization.CultureInfo.InvariantCulture)

                ' Uses the fixed factor 8 instead of daDichte, so column 7 holds the same value
                ' for every material of a geometry row: 4 / 10 · 8 gives 3.2.
                dGewicht = (dD5 / 10) * 8
                mdl_sysalio_dim.sVAProfil_Typ(iAuswahl, iZaehlerTyp, 7) = Math.Round(dGewicht, 3).ToString("G",
                    System.Globalization.CultureInfo.InvariantCulture)
            Next j
        Next i

        ' Writes the VA tables to their own file, separate from the aluminium file, once all rows
        ' are done.
        Call mdl_basic_ini.VA_Profile_Save(mdl_basic_io.sAppDataFolder + "\va_profile.rdb")
        MsgBox("Done.")

    End Sub ' Flach_VA

#End Region

End Module

' Computes cross-section properties for brass hollow profiles in two procedures: Calc_QRO_Brass
' for a square section with one side length and a wall thickness, and Calc_RRO_Brass for a
' rectangle with height, width and wall. Both work on the entry selected in sysalio.iAuswahl. Each
' first writes column headers into sBrassProfil_GeoTypUnit. It then reads the mm inputs of every
' profile type from sBrassProfil_GeoData and writes the derived values back into the columns after
' those inputs, as invariant-culture strings. Weight and price go into sBrassProfil_Typ for every
' material of each type, and the whole set is then saved to brass_profile.rdb.
Imports System.Globalization

Partial Module mdl_sysalio_sandbox_tools

    ''' <summary>
    ''' Square case: the side length comes from GeoData column 1 and the wall from column 2, and
    ''' results go into columns 3 to 12. The caller must have filled the type count, the material
    ''' count and the input columns of the selected entry beforehand.
    ''' </summary>
    Sub Calc_QRO_Brass()
        Dim iArray_offset As Integer = 0
        ' Every shared array below is indexed first by this value, so the procedure reads and
        ' rewrites only the selected entry.
        Dim iAuswahl As Integer = sysalio.iAuswahl ' Die im Fenster ausgewählte Zeile
        Dim rUmrP As Decimal()
        ' Indexes 1 to iBrassProfil_MatAnz hold each material's factor for the weight calculation,
        ' and index 0 stays unused. A material count above 18 would therefore run past the end of
        ' the array.
        ReDim rUmrP(18)
        Dim i3 As Integer
        For i3 = 1 To sysalio.iBrassProfil_MatAnz(iAuswahl)
            ' Unlike the geometry inputs, commas are not replaced here, so Val reads "8,4" as 8.
            rUmrP(i3) = Val(sysalio.sBrassProfil_Mat(iAuswahl, i3, 3))
        Next
        Dim irp As Integer = 0
        Dim r_ProfilGewicht As Decimal = 0
        Dim r_ProfilPreis As Decimal = 0
        Dim sSort(12000, 20) As String
        Dim i, i1 As Integer
        For i = 1 To Int(sysalio.iBrassProfil_TypAnz(iAuswahl) * sysalio.iBrassProfil_MatAnz(iAuswahl))
            For i1 = 0 To 20
                sSort(i, i1) = sysalio.sBrassProfil_Typ(iAuswahl, i, i1)
            Next
        Next

        ' Header slot k and result slot k both sit at column iOffset + iArray_offset. The header
        ' block and the calculation block must therefore keep the same offset numbering.
        Dim iOffset As Integer = 3
        ' Geometrischer Datensatz
        sysalio.iBrassProfil_GeoAnz(iAuswahl) = iOffset + 10

        ' GeoAnz was just set to 13, which is one past the last column this procedure writes (12).
        iArray_offset = 0
        ' Each header uses four fields: 0 holds a code, 1 the German label, 2 the symbol and 3 the
        ' unit.
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "1"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Lichte Breite"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "bi"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "mm"

        iArray_offset = 1
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "1"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Äußerere Diagonale"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "e"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "mm"

        iArray_offset = 2
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "46"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Äußerer Querschnitts-Umfang"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "ua"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "mm"

        iArray_offset = 3
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "46"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Innerer Querschnitts-Umfang"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "ui"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "mm"

        iArray_offset = 4
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "11"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Querschnittsfläche"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "Aq"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "cm²"

        iArray_offset = 5
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "12"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Längenbezogene Mantelfläche"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "Am'"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "m²/m"

        iArray_offset = 6
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "29"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Abstand des Flächenschwerpunktes"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "ey = ez"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "mm"

        iArray_offset = 7
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "14"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Axiales Flächenmoment 2.Grades"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "Iy = Iz"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "cm^4"

        iArray_offset = 8
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "22"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Elastisches Widerstandsmoment"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "Wel,y = Wel,z"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "cm³"

        iArray_offset = 9
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "33"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Torsions-Widerstandsmoment"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "Wt"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "cm³"


        Dim sHe As Decimal = 0
        Dim sBr As Decimal = 0
        Dim dBi As Decimal = 0
        Dim dE As Decimal = 0
        Dim dUa As Decimal = 0
        Dim dUi As Decimal = 0
        Dim dAq As Decimal = 0
        Dim dAm As Decimal = 0
        Dim dIz As Decimal = 0
        Dim dWz As Decimal = 0
        Dim dWt As Decimal = 0
        Dim ez As Decimal = 0
        ' The comma is replaced because Val only accepts "." as decimal point. An empty height
        ' reads as 0, and the section modulus is then stored as 0.
        For i1 = 1 To sysalio.iBrassProfil_TypAnz(iAuswahl)
            ' Gewicht/Beizusatz eintragen
            sHe = Val(Trim$(Replace(sysalio.sBrassProfil_GeoData(iAuswahl, i1, 1), ",", ".")))
            ' Wall thickness, subtracted once per side from the outer size: side 50 with wall 5
            ' gives a clear width of 40.
            sBr = Val(Trim$(Replace(sysalio.sBrassProfil_GeoData(iAuswahl, i1, 2), ",", ".")))
            iArray_offset = 0
            dBi = sHe - sBr - sBr
            ' Whole numbers are stored without decimals and all others with one, so 40 becomes
            ' "40" and 37.5 stays "37.5". Math.Round on Decimal rounds halves to even, so 37.25
            ' would be stored as "37.2".
            If Int(dBi) = dBi Then
                sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dBi, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dBi, 1).ToString("G", CultureInfo.InvariantCulture)
            End If
            iArray_offset = 1
            ' Math.Sqrt works on Double, so the diagonal passes through Double before going back
            ' into Decimal. Side 50 gives 70.711 after rounding to three places.
            dE = Math.Sqrt(2) * sHe
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dE, 3).ToString("G", CultureInfo.InvariantCulture)

            iArray_offset = 2
            dUa = 4 * sHe
            If Int(dUa) = dUa Then
                sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dUa, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dUa, 1).ToString("G", CultureInfo.InvariantCulture)
            End If
            iArray_offset = 3
            dUi = 4 * dBi
            If Int(dUi) = dUi Then
                sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dUi, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dUi, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            ' Querschnittsfläche
            iArray_offset = 4
            ' Outer square minus clear square in mm², divided by 100 to get cm²: 50 and 40 give
            ' (2500 − 1600) / 100 = 9.
            dAq = (sHe * sHe - dBi * dBi) / 100
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dAq, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Mantelfläche
            iArray_offset = 5
            ' The outer perimeter in mm times 1000 mm of length gives mm² per metre, and dividing
            ' by 1,000,000 turns that into m²/m. A 200 mm perimeter gives 0.2.
            dAm = (dUa * 1000) / 1000000
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dAm, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Abstand des Flächenschwerpunktes
            iArray_offset = 6
            ' The section is symmetric, so the centroid lies at half the side, 25 for side 50.
            ez = sHe / 2
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(ez, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Flächenmoment 2. Grades 
            iArray_offset = 7
            ' Outer minus clear square of side⁴/12, divided by 10,000 to convert mm⁴ to cm⁴: 50
            ' and 40 give 3,690,000 / 12 / 10,000 = 30.75.
            dIz = ((sHe * sHe * sHe * sHe) - (dBi * dBi * dBi * dBi)) / 12 / 10000
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dIz, 4).ToString("G", CultureInfo.InvariantCulture)

            ' Widerstandsmoment 
            iArray_offset = 8
            ' The modulus is the moment divided by half the side, written as /sHe/6, and the guard
            ' stops an empty side from dividing by zero. With 50 and 40: 3,690,000 / 50 / 6 / 1000
            ' = 12.3 cm³.
            If sHe = 0 Then
                dWz = 0
            Else
                dWz = (((sHe * sHe * sHe * sHe) - (dBi * dBi * dBi * dBi)) / sHe / 6) / 1000
            End If
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dWz, 4).ToString("G", CultureInfo.InvariantCulture)

            ' Torsions Widerstandsmoment 
            iArray_offset = 9
            ' Wall times the square of outer plus clear side, halved and scaled from mm³ to cm³:
            ' wall 5 with 50 and 40 gives 5 × 8100 / 2 / 1000 = 20.25.
            dWt = (((sBr * (sHe + dBi) * (sHe + dBi)) / 2) / 1000)
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dWt, 4).ToString("G", CultureInfo.InvariantCulture)


            ' Profil Gewicht
            For ii As Integer = 1 To sysalio.iBrassProfil_MatAnz(iAuswahl)
                ' Area in cm² divided by 10, times the material factor: area 9 gives a weight of
                ' 0.9 × rUmrP(ii).
                r_ProfilGewicht = (dAq / 10) * rUmrP(ii)
                ' Typ rows are laid out type by type, with one row per material. With three
                ' materials, type 2 and material 1 therefore land in row 4.
                irp = ((i1 - 1) * sysalio.iBrassProfil_MatAnz(iAuswahl)) + ii
                sysalio.sBrassProfil_Typ(iAuswahl, irp, 6) = Math.Round(r_ProfilGewicht, 3).ToString("G", CultureInfo.InvariantCulture)
                ' The price uses the fixed factor 8.5 rather than a material column, so all
                ' materials of one type get the same price; area 9 gives 7.65.
                r_ProfilPreis = dAq / 10 * 8.5
                sysalio.sBrassProfil_Typ(iAuswahl, irp, 7) = Math.Round(r_ProfilPreis, 2).ToString("G", CultureInfo.InvariantCulture)
            Next
        Next
        ' Saving happens only after every type has been processed. An exception earlier in the
        ' loop leaves the shared arrays partly rewritten and nothing saved.
        mdl_basic_ini.Brass_Profile_Save(mdl_basic_io.sAppDataFolder & "\brass_profile.rdb")
        MsgBox("Done.")
    End Sub
    ''' <summary>
    ''' Rectangular case: height, width and wall come from GeoData columns 1 to 3, so results start
    ''' one column later at 4 and run through 17. Values that the square case holds once are split
    ''' here into separate y and z entries.
    ''' </summary>
    Sub Calc_RRO_Brass()
        Dim iArray_offset As Integer = 0
        Dim iAuswahl As Integer = sysalio.iAuswahl ' Die im Fenster ausgewählte Zeile
        Dim rUmrP As Decimal()
        ' Same material factor table as the square case, with the same limit of 18 materials.
        ReDim rUmrP(18)
        Dim i3 As Integer
        For i3 = 1 To sysalio.iBrassProfil_MatAnz(iAuswahl)
            rUmrP(i3) = Val(sysalio.sBrassProfil_Mat(iAuswahl, i3, 3))
        Next
        Dim irp As Integer = 0
        Dim r_ProfilGewicht As Decimal = 0
        Dim r_ProfilPreis As Decimal = 0
        Dim sSort(12000, 20) As String
        Dim i, i1 As Integer
        For i = 1 To Int(sysalio.iBrassProfil_TypAnz(iAuswahl) * sysalio.iBrassProfil_MatAnz(iAuswahl))
            For i1 = 0 To 20
                sSort(i, i1) = sysalio.sBrassProfil_Typ(iAuswahl, i, i1)
            Next
        Next

        ' Results start after the three inputs, and GeoAnz becomes 18, one past the last written
        ' column (17).
        Dim iOffset As Integer = 4
        ' Geometrischer Datensatz
        sysalio.iBrassProfil_GeoAnz(iAuswahl) = iOffset + 14

        iArray_offset = 0
        ' Same four header fields as the square case; fourteen slots are written here instead of
        ' ten.
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "1"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Lichte Höhe"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "hi"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "mm"

        iArray_offset = 1
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "1"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Lichte Breite"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "bi"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "mm"

        iArray_offset = 2
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "1"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Äußerere Diagonale"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "e"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "mm"

        iArray_offset = 3
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "47"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Äußerer Querschnitts-Umfang"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "ua"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "mm"

        iArray_offset = 4
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "48"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Innerer Querschnitts-Umfang"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "ui"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "mm"

        iArray_offset = 5
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "11"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Querschnittsfläche"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "Aq"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "cm²"

        iArray_offset = 6
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "12"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Längenbezogene Mantelfläche"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "Am'"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "m²/m"

        iArray_offset = 7
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "30"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Abstand des Flächenschwerpunktes"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "ey"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "mm"

        iArray_offset = 8
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "31"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Abstand des Flächenschwerpunktes"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "ez"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "mm"

        iArray_offset = 9
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "15"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Axiales Flächenmoment 2.Grades"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "Iy"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "cm^4"

        iArray_offset = 10
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "16"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Axiales Flächenmoment 2.Grades"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "Iz"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "cm^4"

        iArray_offset = 11
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "23"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Elastisches Widerstandsmoment"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "Wel,y"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "cm³"

        iArray_offset = 12
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "24"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Elastisches Widerstandsmoment"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "Wel,z"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "cm³"

        iArray_offset = 13
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 0, iOffset + iArray_offset) = "33"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 1, iOffset + iArray_offset) = "Torsions-Widerstandsmoment"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 2, iOffset + iArray_offset) = "Wt"
        sysalio.sBrassProfil_GeoTypUnit(iAuswahl, 3, iOffset + iArray_offset) = "cm³"

        Dim sHö As Decimal = 0
        Dim sBr As Decimal = 0
        Dim sDg As Decimal = 0
        Dim dHi As Decimal = 0
        Dim dBi As Decimal = 0
        Dim dE As Decimal = 0
        Dim dUa As Decimal = 0
        Dim dUi As Decimal = 0
        Dim dAq As Decimal = 0
        Dim dAm As Decimal = 0
        Dim dIy As Decimal = 0
        Dim dIz As Decimal = 0
        Dim dWy As Decimal = 0
        Dim dWz As Decimal = 0
        Dim dWt As Decimal = 0
        Dim ey As Decimal = 0
        Dim ez As Decimal = 0
        ' An empty height or width reads as 0, and the matching section modulus further down is
        ' then stored as 0.
        For i1 = 1 To sysalio.iBrassProfil_TypAnz(iAuswahl)
            ' Gewicht/Beizusatz eintragen
            sHö = Val(Trim$(Replace(sysalio.sBrassProfil_GeoData(iAuswahl, i1, 1), ",", ".")))
            sBr = Val(Trim$(Replace(sysalio.sBrassProfil_GeoData(iAuswahl, i1, 2), ",", ".")))
            ' Wall thickness, subtracted twice from both height and width: 60 × 40 with wall 4
            ' gives hi = 52 and bi = 32.
            sDg = Val(Trim$(Replace(sysalio.sBrassProfil_GeoData(iAuswahl, i1, 3), ",", ".")))
            iArray_offset = 0
            dHi = sHö - sDg - sDg
            ' Same formatting rule as in the square case: whole values get no decimals and all
            ' others one.
            If Int(dHi) = dHi Then
                sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dHi, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dHi, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            iArray_offset = 1
            dBi = sBr - sDg - sDg
            If Int(dBi) = dBi Then
                sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dBi, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dBi, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            iArray_offset = 2
            ' Diagonal of the outer rectangle: 60 and 40 give √5200, stored as 72.111.
            dE = Math.Sqrt(sHö * sHö + sBr * sBr)
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dE, 3).ToString("G", CultureInfo.InvariantCulture)

            iArray_offset = 3
            ' For the example the outer perimeter is 200 and the clear perimeter below is 168.
            dUa = sHö + sHö + sBr + sBr
            If Int(dUa) = dUa Then
                sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dUa, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dUa, 1).ToString("G", CultureInfo.InvariantCulture)
            End If
            iArray_offset = 4
            dUi = dHi + dHi + dBi + dBi
            If Int(dUi) = dUi Then
                sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dUi, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dUi, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            ' Querschnittsfläche
            iArray_offset = 5
            ' Outer rectangle minus clear rectangle, converted to cm²: (2400 − 1664) / 100 = 7.36
            ' for the example.
            dAq = ((sHö * sBr) - (dHi * dBi)) / 100
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dAq, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Mantelfläche
            iArray_offset = 6
            dAm = (dUa * 1000) / 1000000
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dAm, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Abstand des Flächenschwerpunktes
            iArray_offset = 7
            ' The centroid distances are half the outer height and half the outer width, 30 and 20
            ' in the example.
            ey = sHö / 2
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(ey, 3).ToString("G", CultureInfo.InvariantCulture)

            iArray_offset = 8
            ez = sBr / 2
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(ez, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Flächenmoment 2. Grades 
            iArray_offset = 9
            ' Iy is width times height cubed over 12, outer minus clear rectangle: the example
            ' gives 4,140,544 / 12 / 10,000 = 34.5045 cm⁴.
            dIy = (((sBr * sHö * sHö * sHö) - (dBi * dHi * dHi * dHi)) / 12) / 10000
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dIy, 4).ToString("G", CultureInfo.InvariantCulture)

            iArray_offset = 10
            ' Iz swaps the roles of height and width: 2,136,064 / 12 / 10,000 rounds to 17.8005
            ' cm⁴.
            dIz = (((sHö * sBr * sBr * sBr) - (dHi * dBi * dBi * dBi)) / 12) / 10000
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dIz, 4).ToString("G", CultureInfo.InvariantCulture)

            ' Widerstandsmoment 
            iArray_offset = 11
            ' Wel,y divides by half the height, written /sHö/6, and is set to zero for an empty
            ' height. Example: 4,140,544 / 60 / 6 / 1000 = 11.5015 cm³.
            If sHö = 0 Then
                dWy = 0
            Else
                dWy = (((sBr * sHö * sHö * sHö) - (dBi * dHi * dHi * dHi)) / sHö / 6) / 1000
            End If
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dWy, 4).ToString("G", CultureInfo.InvariantCulture)

            iArray_offset = 12
            ' Wel,z divides by half the width, with its own zero guard: 2,136,064 / 40 / 6 / 1000
            ' rounds to 8.9003 cm³.
            If sBr = 0 Then
                dWz = 0
            Else
                dWz = (((sHö * sBr * sBr * sBr) - (dHi * dBi * dBi * dBi)) / sBr / 6) / 1000
            End If
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dWz, 4).ToString("G", CultureInfo.InvariantCulture)

            ' Torsions Widerstandsmoment 
            iArray_offset = 13
            ' Wall times the summed outer and clear heights times the summed outer and clear
            ' widths, halved and scaled: 4 × 112 × 72 / 2 / 1000 = 16.128 cm³.
            dWt = (((sDg * (sHö + dHi) * (sBr + dBi)) / 2) / 1000)
            sysalio.sBrassProfil_GeoData(iAuswahl, i1, iOffset + iArray_offset) = Math.Round(dWt, 4).ToString("G", CultureInfo.InvariantCulture)


            ' Profil Gewicht
            For ii As Integer = 1 To sysalio.iBrassProfil_MatAnz(iAuswahl)
                ' Same weight and price rule as the square case: area 7.36 gives 0.736 × the
                ' material factor.
                r_ProfilGewicht = (dAq / 10) * rUmrP(ii)
                ' Same row layout as above, one row per material within each type.
                irp = ((i1 - 1) * sysalio.iBrassProfil_MatAnz(iAuswahl)) + ii
                sysalio.sBrassProfil_Typ(iAuswahl, irp, 6) = Math.Round(r_ProfilGewicht, 3).ToString("G", CultureInfo.InvariantCulture)
                r_ProfilPreis = dAq / 10 * 8.5
                sysalio.sBrassProfil_Typ(iAuswahl, irp, 7) = Math.Round(r_ProfilPreis, 2).ToString("G", CultureInfo.InvariantCulture)
            Next
        Next
        ' As in the square case, everything is saved in one step after the loop completes.
        mdl_basic_ini.Brass_Profile_Save(mdl_basic_io.sAppDataFolder & "\brass_profile.rdb")
        MsgBox("Done.")
    End Sub
End Module

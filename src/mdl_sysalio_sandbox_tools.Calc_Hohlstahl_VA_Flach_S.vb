' Computes cross-section properties and per-material price values for two profile catalogues held
' in the shared sysalio arrays: round tubes from an outer and inner diameter, and solid rectangles
' from two edge lengths. Each routine works on the catalogue selected by sysalio.iAuswahl. It
' writes twelve column headers (code, name, symbol, unit) into the GeoTypUnit table from column 3
' on, then fills columns 3 to 14 of every geometry row from that row's columns 1 and 2. Next it
' writes price values into column 6 (and, for tubes, column 7) of the type entries that belong to
' each row. It then passes a file path under sAppDataFolder to the matching save routine and
' reports completion in a message box. The catalogue's type count, material count and material
' prices must already be loaded before either routine is called.
Imports System.Globalization
Imports System.Math
Imports System.Convert
Imports Microsoft.Win32
Imports System.Xml.Serialization
Imports System.DirectoryServices

''' <summary>
''' Has no state of its own; both routines read and overwrite the sysalio arrays in place, so other
''' code sees the new values as soon as each row is processed.
''' </summary>
Module mdl_sysalio_sandbox_tools

    ''' <summary>
    ''' Recomputes every derived column of the selected round-tube catalogue. The formulas read
    ''' column 1 of a geometry row as the outer diameter D and column 2 as the inner diameter d,
    ''' both in mm. Every value it writes is overwritten on each run, so running it twice gives the
    ''' same result.
    ''' </summary>
    Public Sub Calc_Hohlstahl_VA()

        ' Catalogue index used as the first subscript of every sysalio array access in this
        ' routine.
        Dim iAuswahl As Integer = sysalio.iAuswahl
        Dim RX As Integer = 0

        'PA Staffelpreis
        Dim llPA(16) As Decimal
        For RX = 1 To sysalio.iVAProfil_MatAnz(iAuswahl)
            ' Loads each material's price from column 3 of its material entry, indexed from 1 to
            ' match the price loop further down; slot 0 stays 0, and the 17-slot array holds at
            ' most 16 materials. Val returns 0 for empty or non-numeric text.
            llPA(RX) = Val(sysalio.sVAProfil_Mat(iAuswahl, RX, 3))
        Next RX

        'Reset
        Dim iZ As Integer = 0
        Dim llPA_Kg As Decimal = 0
        Dim llPR As Decimal = 0

        Dim lsTyp(,) As String
        ReDim lsTyp(12000, 20)
        'Rückspeicherung des Typenstamms in Hilfsarray
        For iZ = 1 To Int(sysalio.iVAProfil_TypAnz(iAuswahl) * sysalio.iVAProfil_MatAnz(iAuswahl))
            For RX = 0 To 20
                lsTyp(iZ, RX) = sysalio.sVAProfil_Typ(iAuswahl, iZ, RX)
            Next RX
        Next iZ

        ' Columns 1 and 2 hold the inputs, so derived values go into columns 3 to 14, and GeoAnz
        ' becomes 3 + 12 = 15.
        Dim iStartGeoCol As Integer = 3
        sysalio.iVAProfil_GeoAnz(iAuswahl) = iStartGeoCol + 12

        'Holen der Geometrien + Werte
        iZ = 0
        ' Each header column gets four rows: 0 a numeric code, 1 the German name, 2 the symbol, 3
        ' the unit. The order of these blocks fixes which value lands in which column and must
        ' match the iZ offsets used in the row loop.
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "1"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Wandstärke"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "t"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "mm"

        iZ = 1
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "1"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Außenradius"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "ra"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "mm"

        iZ = 2
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "1"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Innenradius"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "ri"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "mm"

        iZ = 3
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "47"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Äußerer Querschnitts-Umfang"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "ua"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "mm"

        iZ = 4
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "48"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Innerer Querschnitts-Umfang"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "ui"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "mm"

        iZ = 5
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "11"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Querschnittsfläche"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "Aq"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "cm²"

        iZ = 6
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "12"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Längenbezogene Mantelfläche"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "Am'"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "m²/m"

        iZ = 7
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "13"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Axiales Flächenmoment 2.Grades"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "I"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "cm^4"

        iZ = 8
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "21"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Elastisches Widerstandsmoment"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "Wel"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "cm³"

        iZ = 9
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "32"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Torsionsträgheitskonstante"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "It"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "cm^4"

        iZ = 10
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "33"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Torsions-Widerstandsmoment"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "Wt"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "cm³"

        iZ = 11
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "17"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Trägheitsradius"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "i"
        sysalio.sVAProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "mm"

        'GeoWerte erstellen
        Dim _Wert1, _Wert2, _Wert3 As Decimal
        Dim dSpalteNeu_2, dSpalteNeu_3, dSpalteNeu_4, dSpalteNeu_5, dSpalteNeu_6 As Decimal
        Dim dSpalteNeu_7, dSpalteNeu_8, dSpalteNeu_9, dSpalteNeu_10, dSpalteNeu_11, dSpalteNeu_12 As Decimal
        _Wert1 = 0 : _Wert2 = 0 : _Wert3 = 0
        dSpalteNeu_2 = 0 : dSpalteNeu_3 = 0
        dSpalteNeu_4 = 0 : dSpalteNeu_5 = 0 : dSpalteNeu_6 = 0
        dSpalteNeu_7 = 0 : dSpalteNeu_8 = 0 : dSpalteNeu_9 = 0
        dSpalteNeu_10 = 0 : dSpalteNeu_11 = 0 : dSpalteNeu_12 = 0

        'Zeilenweise die Geometrien erstellen und fortschreiben
        For lz As Integer = 1 To sysalio.iVAProfil_TypAnz(iAuswahl)
            ' Column 1 is read as D. Commas become periods because Val only accepts a period as
            ' decimal separator, so "20,5" would otherwise read as 20. An empty cell reads as 0.
            _Wert1 = Val(Trim(Replace(sysalio.sVAProfil_GeoData(iAuswahl, lz, 1), ",", ".")))
            _Wert2 = Val(Trim(Replace(sysalio.sVAProfil_GeoData(iAuswahl, lz, 2), ",", ".")))

            iZ = 0
            ' Wall thickness t = (D − d)/2. Whole numbers are stored without decimals and others
            ' are rounded to one: D 20, d 16 gives "2"; D 21, d 16 gives "2.5".
            _Wert3 = (_Wert1 - _Wert2) / 2
            If Int(_Wert3) = _Wert3 Then
                ' Math.Round rounds a midpoint to the even digit, so 2.25 at one decimal gives
                ' 2.2. The invariant culture always writes a period, which matches how the inputs
                ' are parsed.
                sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(_Wert3, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(_Wert3, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            iZ = 1
            ' Outer radius D/2, stored under the same whole-or-one-decimal rule: D 21 gives
            ' "10.5".
            dSpalteNeu_2 = (_Wert1) / 2
            If Int(dSpalteNeu_2) = dSpalteNeu_2 Then
                sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_2, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_2, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            iZ = 2
            ' Inner radius d/2, stored under the same rule.
            dSpalteNeu_3 = (_Wert2) / 2
            If Int(dSpalteNeu_3) = dSpalteNeu_3 Then
                sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_3, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_3, 1).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            iZ = 3
            ' Outer circumference π·D in mm. dSpalteNeu_4 keeps the value unrounded for Am' below,
            ' and only the stored text is rounded to three decimals: D 20 gives 62.832.
            dSpalteNeu_4 = (Math.PI * ToDouble(_Wert1))
            If Int(dSpalteNeu_4) = dSpalteNeu_4 Then
                sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_4, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_4, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            iZ = 4
            ' Inner circumference π·d: d 16 gives 50.265.
            dSpalteNeu_5 = (Math.PI * ToDouble(_Wert2))
            If Int(dSpalteNeu_5) = dSpalteNeu_5 Then
                sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_5, 0).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Else
                sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_5, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            End If

            iZ = 5
            ' Ring area π/4·(D² − d²) in mm², divided by 100 for cm²: D 20, d 16 gives 113.097
            ' mm², stored as 1.131. The unrounded value also feeds the inertia radius and the
            ' prices.
            dSpalteNeu_6 = CDec((Math.PI / 4 * ToDouble(_Wert1) * ToDouble(_Wert1)) - (Math.PI / 4 * ToDouble(_Wert2) * ToDouble(_Wert2))) / 100
            sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_6, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 6
            ' Outer surface per metre: circumference in mm times 1000 mm gives mm² per metre, and
            ' dividing by 10^6 gives m²/m, so 62.832 becomes 0.063.
            dSpalteNeu_7 = (dSpalteNeu_4 * 1000) / 1000000
            sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_7, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 7
            ' Second moment of area π(D⁴ − d⁴)/64 in mm⁴, divided by 10^4 for cm⁴. D and d are
            ' converted to Double, so the fourth powers are taken in floating point: D 20, d 16
            ' gives 4637 mm⁴, stored as 0.4637.
            dSpalteNeu_8 = (Math.PI * (ToDouble(_Wert1) ^ 4 - ToDouble(_Wert2) ^ 4)) / 64 / 10000
            sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_8, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 8
            ' An outer diameter of 0 would give 0/0, a NaN that a Decimal cannot hold, so Wel
            ' and Wt are then stored as 0.
            If _Wert1 = 0 Then
                dSpalteNeu_9 = 0
            Else
                dSpalteNeu_9 = (Math.PI * (ToDouble(_Wert1) ^ 4 - ToDouble(_Wert2) ^ 4)) / 32 / ToDouble(_Wert1) / 1000
            End If
            sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_9, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 9
            ' Torsion constant π(D⁴ − d⁴)/32, twice the value of I: 0.9274 cm⁴ for the example.
            dSpalteNeu_10 = (Math.PI * (ToDouble(_Wert1) ^ 4 - ToDouble(_Wert2) ^ 4)) / 32 / 10000
            sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_10, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 10
            If _Wert1 = 0 Then
                dSpalteNeu_11 = 0
            Else
                ' Wt is It divided by D/2, as π(D⁴ − d⁴)/16/D in cm³: 0.9274 for the example. It
                ' has the same zero guard as Wel.
                dSpalteNeu_11 = (Math.PI * (ToDouble(_Wert1) ^ 4 - ToDouble(_Wert2) ^ 4)) / 16 / ToDouble(_Wert1) / 1000
            End If
            sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_11, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 11
            ' Ratio of the unrounded I (cm^4) and area (cm²) gives cm². The root gives cm, and
            ' times 10 gives mm: 4.3216 / 2.388 → 13.45 mm. Equal diameters (or an empty row)
            ' make the area 0, and i is then stored as 0.
            If dSpalteNeu_6 = 0 Then
                dSpalteNeu_12 = 0
            Else
                dSpalteNeu_12 = Math.Sqrt(ToDouble(dSpalteNeu_8 / dSpalteNeu_6)) * 10
            End If
            sysalio.sVAProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_12, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            'PA und PR (PR = 8 €/kg)
            For i As Integer = 1 To sysalio.iVAProfil_MatAnz(iAuswahl)
                ' Per-material price value: the unrounded area in cm² divided by 10, times that
                ' material's price loaded at the start. An area of 1.131 cm² and a price of 5 give
                ' 0.565.
                llPA_Kg = (dSpalteNeu_6 / 10) * llPA(i)
                ' Type entries are stored in blocks of MatAnz per geometry row, in material order,
                ' so row lz and material i map to entry (lz − 1)·MatAnz + i. With 3 materials, row
                ' 2 material 1 is entry 4. The type table must already use this layout.
                iZ = (lz - 1) * sysalio.iVAProfil_MatAnz(iAuswahl) + i
                sysalio.sVAProfil_Typ(iAuswahl, iZ, 6) = Math.Round(llPA_Kg, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
                ' Uses the fixed rate instead of the material price, so every entry of a row gets
                ' the same column 7 value.
                llPR = (dSpalteNeu_6 / 10) * 8
                sysalio.sVAProfil_Typ(iAuswahl, iZ, 7) = Math.Round(llPR, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Next i
        Next lz

        'Rückspeichern in Stammdaten
        VA_Profile_Save(sAppDataFolder & "\va_profile.rdb")

        ' Shown only after every row is computed and the save call has returned.
        MsgBox("Done.")

    End Sub

    ''' <summary>
    ''' Recomputes every derived column of the selected rectangular catalogue from the two edge
    ''' lengths in columns 1 and 2 (mm). Like the tube routine, it overwrites the twelve headers,
    ''' the row values and the column 6 prices on each run.
    ''' </summary>
    Public Sub Calc_Flach_S()

        Dim iAuswahl As Integer = sysalio.iAuswahl
        Dim RX As Integer = 0

        'PA Staffelpreis
        Dim llPA(16) As Decimal
        For RX = 1 To sysalio.iSProfil_MatAnz(iAuswahl)
            ' Loads prices the same way as the tube routine, from this catalogue's material table.
            llPA(RX) = Val(sysalio.sSProfil_Mat(iAuswahl, RX, 3))
        Next RX

        'Reset
        Dim iZ As Integer = 0
        Dim llPA_Kg As Decimal = 0

        Dim lsTyp(,) As String
        ReDim lsTyp(12000, 20)
        'Rückspeicherung des Typenstamms in Hilfsarray
        For iZ = 1 To Int(sysalio.iSProfil_TypAnz(iAuswahl) * sysalio.iSProfil_MatAnz(iAuswahl))
            For RX = 0 To 20
                lsTyp(iZ, RX) = sysalio.sSProfil_Typ(iAuswahl, iZ, RX)
            Next RX
        Next iZ

        ' Uses the same column layout as the tube routine: inputs in columns 1 and 2, derived
        ' values in columns 3 to 14.
        Dim iStartGeoCol As Integer = 3
        sysalio.iSProfil_GeoAnz(iAuswahl) = iStartGeoCol + 12

        'Holen der Geometrien + Werte
        iZ = 0
        ' Uses the same four header rows. The ey/ez, Iy/Iz, Wel and i pairs share a German name
        ' and differ only in code and symbol, so the symbol row tells them apart.
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "1"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Diagonale"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "e"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "mm"

        iZ = 1
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "46"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Querschnitts-Umfang"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "u"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "mm"

        iZ = 2
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "11"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Querschnittsfläche"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "Aq"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "cm²"

        iZ = 3
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "12"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Längenbezogene Mantelfläche"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "Am'"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "m²/m"

        iZ = 4
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "30"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Abstand des Flächenschwerpunktes"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "ey"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "mm"

        iZ = 5
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "31"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Abstand des Flächenschwerpunktes"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "ez"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "mm"

        iZ = 6
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "15"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Axiales Flächenmoment 2.Grades"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "Iy"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "cm^4"

        iZ = 7
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "16"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Axiales Flächenmoment 2.Grades"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "Iz"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "cm^4"

        iZ = 8
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "23"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Elastisches Widerstandsmoment"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "Wel,y"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "cm³"

        iZ = 9
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "24"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Elastisches Widerstandsmoment"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "Wel,z"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "cm³"

        iZ = 10
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "19"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Trägheitsradius"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "iy"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "mm"

        iZ = 11
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 0, iStartGeoCol + iZ) = "20"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 1, iStartGeoCol + iZ) = "Trägheitsradius"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 2, iStartGeoCol + iZ) = "iz"
        sysalio.sSProfil_GeoTypUnit(iAuswahl, 3, iStartGeoCol + iZ) = "mm"

        'GeoWerte erstellen
        Dim _Wert1, _Wert2 As Decimal
        Dim dSpalteNeu_1, dSpalteNeu_2, dSpalteNeu_3, dSpalteNeu_4, dSpalteNeu_5, dSpalteNeu_6 As Decimal
        Dim dSpalteNeu_7, dSpalteNeu_8, dSpalteNeu_9, dSpalteNeu_10, dSpalteNeu_11, dSpalteNeu_12 As Decimal
        _Wert1 = 0 : _Wert2 = 0
        dSpalteNeu_1 = 0 : dSpalteNeu_2 = 0 : dSpalteNeu_3 = 0
        dSpalteNeu_4 = 0 : dSpalteNeu_5 = 0 : dSpalteNeu_6 = 0
        dSpalteNeu_7 = 0 : dSpalteNeu_8 = 0 : dSpalteNeu_9 = 0
        dSpalteNeu_10 = 0 : dSpalteNeu_11 = 0 : dSpalteNeu_12 = 0

        'Zeilenweise die Geometrien erstellen und fortschreiben
        For lz As Integer = 1 To sysalio.iSProfil_TypAnz(iAuswahl)
            ' Column 1 edge length. No formula below divides by an input, so an empty row, which
            ' reads as 0, just yields zeros.
            _Wert1 = Val(Trim(Replace(sysalio.sSProfil_GeoData(iAuswahl, lz, 1), ",", ".")))
            ' As in column 1, commas are converted here, so "12,5" reads as 12.5.
            _Wert2 = Val(Trim(Replace(sysalio.sSProfil_GeoData(iAuswahl, lz, 2), ",", ".")))

            iZ = 0
            ' Diagonal √(a² + b²). The Decimal sum is converted to Double for Math.Sqrt: 40 × 10
            ' gives 41.231.
            dSpalteNeu_1 = Math.Sqrt(_Wert1 * _Wert1 + _Wert2 * _Wert2)
            sysalio.sSProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_1, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 1
            ' Perimeter 2(a + b) in mm: 100 for 40 × 10.
            dSpalteNeu_2 = _Wert1 + _Wert1 + _Wert2 + _Wert2
            sysalio.sSProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_2, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 2
            ' Area a·b in mm², divided by 100 for cm²: 4 for 40 × 10. This value also drives the
            ' prices.
            dSpalteNeu_3 = (_Wert1 * _Wert2) / 100
            sysalio.sSProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_3, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 3
            ' Perimeter times 1000 mm per metre, divided by 10^6 for m²/m: 0.1 for the example.
            dSpalteNeu_4 = (dSpalteNeu_2 * 1000) / 1000000
            sysalio.sSProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_4, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 4
            ' Each centroid distance is half an edge: ey is half of column 2 and ez half of column
            ' 1, giving 5 and 20 for 40 × 10.
            dSpalteNeu_5 = _Wert2 / 2
            sysalio.sSProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_5, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 5
            dSpalteNeu_6 = _Wert1 / 2
            sysalio.sSProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_6, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 6
            ' Iy = a·b³/12 in mm⁴, divided by 10^4 for cm⁴: 40·1000/12 = 3333.3 mm⁴, stored as
            ' 0.3333. Iz in the next step swaps the powers and gives 5.3333.
            dSpalteNeu_7 = (((_Wert1 * _Wert2 * _Wert2 * _Wert2) / 12) / 10000)
            sysalio.sSProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_7, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 7
            dSpalteNeu_8 = (((_Wert1 * _Wert1 * _Wert1 * _Wert2) / 12) / 10000)
            sysalio.sSProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_8, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 8
            ' Wel,y = a·b²/6 in mm³, divided by 1000 for cm³: 0.6667 for the example. Wel,z =
            ' a²·b/6 gives 2.6667.
            dSpalteNeu_9 = (((_Wert1 * _Wert2 * _Wert2) / 6) / 1000)
            sysalio.sSProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_9, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 9
            dSpalteNeu_10 = (((_Wert1 * _Wert1 * _Wert2) / 6) / 1000)
            sysalio.sSProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_10, 4).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 10
            ' 0.289 is about 1/√12, since √(I/A) for a rectangle reduces to the edge over √12. An
            ' edge of 10 gives iy 2.89 mm against the exact 2.887, and iz from 40 gives 11.56.
            dSpalteNeu_11 = 0.289 * ToDouble(_Wert2)
            sysalio.sSProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_11, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            iZ = 11
            dSpalteNeu_12 = 0.289 * ToDouble(_Wert1)
            sysalio.sSProfil_GeoData(iAuswahl, lz, iStartGeoCol + iZ) = Math.Round(dSpalteNeu_12, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)

            'PA Staffelpreis
            For i As Integer = 1 To sysalio.iSProfil_MatAnz(iAuswahl)
                ' Same price formula and entry indexing as the tube routine, using this shape's
                ' area. This routine writes no column 7, so values already there stay as they are.
                llPA_Kg = (dSpalteNeu_3 / 10) * llPA(i)
                iZ = (lz - 1) * sysalio.iSProfil_MatAnz(iAuswahl) + i
                sysalio.sSProfil_Typ(iAuswahl, iZ, 6) = Math.Round(llPA_Kg, 3).ToString("G", System.Globalization.CultureInfo.InvariantCulture)
            Next i
        Next lz

        'Rückspeichern in Stammdaten
        S_Profile_Save(sAppDataFolder & "\s_profile.rdb")

        ' Shown only after every row is computed and the save call has returned.
        MsgBox("Done.")

    End Sub

End Module

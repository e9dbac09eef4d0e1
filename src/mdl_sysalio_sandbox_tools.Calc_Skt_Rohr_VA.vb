' Computes derived cross-section values for the profile group selected by iAuswahl. One procedure
' works from a single width per type using regular-hexagon relations, the other from an outer
' diameter and a second value subtracted twice from it, giving a hollow circle. Each first writes
' the header rows of its computed columns into sVAProfil_GeoTypUnit. It then reads the input
' columns of every type row in sVAProfil_GeoData and writes twelve results after them as
' invariant-culture text. Next it fills the weight and price columns of every type-and-material
' row in sVAProfil_Typ. Finally it calls VA_Profile_Save on the app data folder and shows a
' message, so the module-level arrays and counts must already be loaded for the selected group.
Imports System.Globalization

Partial Module mdl_sysalio_sandbox_tools

    ''' <summary>
    ''' Takes column 1 of each type row as the width across flats of a regular hexagon and derives
    ''' twelve values from it into columns 2 to 13. Every value comes from that one width, so a
    ''' blank or unreadable width gives zeros throughout.
    ''' </summary>
    Public Sub Calc_Skt_VA()

        Dim sp As Integer = 0
        ' Every array below is indexed by this group number, so iAuswahl must point at a loaded
        ' group before the call.
        Dim i As Integer = iAuswahl

        ' Bounds are 0 to 16 with materials stored from 1, so a group with more than 16 materials
        ' would run past this array. Val stops at the first character it cannot read and yields 0
        ' for blank text.
        Dim dWandDicke(16) As Decimal

        For k = 1 To iVAProfil_MatAnz(i)
            dWandDicke(k) = Val(sVAProfil_Mat(i, k, 3))
        Next k

        Dim lVAProfil_TypAnz As Integer = 0
        Dim dVA_GewichtJeM As Decimal = 0
        Dim dVA_PreisJeM As Decimal = 0

        Dim v_sVA_TypList(12000, 20) As String

        For z = 1 To Int(iVAProfil_TypAnz(i) * iVAProfil_MatAnz(i))
            For col = 0 To 20
                v_sVA_TypList(z, col) = sVAProfil_Typ(i, z, col)
            Next col
        Next z


        'Berechnet die geometrischen Werte für die Profile.
        Dim infoGeo As Integer = 2
        ' The count becomes 14: columns 0 and 1 plus the twelve computed columns 2 to 13 written
        ' below.
        iVAProfil_GeoAnz(i) = infoGeo + 12

        'sp = "Spalte"
        sp = 0
        ' Each computed column gets four header rows: row 0 a numeric code, row 1 the name, row 2
        ' the symbol and row 3 the unit. Column infoGeo + sp matches the data column written for
        ' the same sp in the loop.
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "1"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Diagonale"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "e"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "mm"
        sp = 1
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "1"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Kantenlänge"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "a"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "mm"
        sp = 2
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "46"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Querschnitts-Umfang"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "u"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "mm"
        sp = 3
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "11"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Querschnittsfläche"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "Aq"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "cm²"
        sp = 4
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "12"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Längenbezogene Mantelfläche"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "Am'"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "m²/m"
        sp = 5
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "30"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Abstand des Flächenschwerpunktes"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "ey"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "mm"
        sp = 6
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "31"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Abstand des Flächenschwerpunktes"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "ez"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "mm"
        sp = 7
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "14"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Axiales Flächenmoment 2.Grades"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "Iy = Iz"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "cm^4"
        sp = 8
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "23"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Elastisches Widerstandsmoment"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "Wel,y"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "cm³"
        sp = 9
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "24"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Elastisches Widerstandsmoment"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "Wel,z"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "cm³"
        sp = 10
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "33"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Torsions-Widerstandsmoment"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "Wt"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "cm³"
        sp = 11
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "17"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Trägheitsradius"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "i"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "mm"

        Dim a As Decimal = 0 '"mm"
        Dim e As Decimal = 0 '"mm"
        Dim s As Decimal = 0 '"mm"
        Dim u As Decimal = 0 '"mm"
        Dim Aq As Decimal = 0 '"cm²"
        Dim Am As Decimal = 0 '"m²/m"
        Dim ey As Decimal = 0 '"mm"
        Dim ez As Decimal = 0 '"mm"
        Dim Iy As Decimal = 0 '"cm^4"
        Dim Wely As Decimal = 0 '"cm³"
        Dim Welz As Decimal = 0 '"cm³"
        Dim Wt As Decimal = 0 '"cm³"
        Dim iRad As Decimal = 0 '"mm"

        ' Math functions return Double, so each Double result is converted back to Decimal on
        ' assignment, and Math.Round then uses its Decimal overload.
        For t = 1 To iVAProfil_TypAnz(i)

            ' Commas become periods because Val only accepts a period as decimal separator, so
            ' "10,5" is read as 10.5 instead of 10.
            a = Val(Trim(Replace(sVAProfil_GeoData(i, t, 1), ",", ".")))  '"Breite"

            sp = 0
            ' Worked example for a = 10 mm: the corner-to-corner size is 10 / cos 30° = 11.547 mm.
            e = a / Math.Cos(30 * Math.PI / 180)
            ' InvariantCulture keeps the separator a period in every locale, matching how the
            ' input columns are read back with Val.
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(e, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 1
            ' Side length is half the diagonal, since sin 30° = 0.5: 5.774 mm for the example, so
            ' the perimeter below is 6 · 5.774 = 34.641 mm.
            s = e * Math.Sin(30 * Math.PI / 180)
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(s, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 2
            u = 6 * s
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(u, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 3
            ' Perimeter times width over 4 equals the hexagon area (6s · √3s / 4 = 3√3/2 · s²).
            ' Dividing mm² by 100 gives cm², so the example yields 0.866 cm².
            Aq = (u * a) / 4 / 100
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(Aq, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 4
            ' Perimeter in mm times 1000 mm of length, divided by 1 000 000 mm² per m², gives
            ' outer surface per metre: 0.0346 for the example, stored as 0.035.
            Am = u * 1000 / 1000000
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(Am, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 5
            ' The two centroid distances are half the corner-to-corner size and half the
            ' flat-to-flat size.
            ey = e / 2
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(ey, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 6
            ez = a / 2
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(ez, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 7
            ' 5√3·a⁴/144 is in mm⁴, and dividing by 10 000 gives cm⁴: 0.0601 for the example.
            ' Moments and moduli are rounded to four places, the other values to three.
            Iy = 5 * Math.Sqrt(3) * a * a * a * a / 144 / 10000
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(Iy, 4).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 8
            ' Section moduli are a³ terms divided by 1000 to turn mm³ into cm³. For a = 10 this
            ' gives Wel,y = 0.1042 and Wel,z = 0.1203.
            Wely = 5 * a * a * a / 48 / 1000
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(Wely, 4).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 9
            Welz = 5 * a * a * a / 24 / (Math.Sqrt(3)) / 1000
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(Welz, 4).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 10
            ' The torsion modulus applies a fixed coefficient of 0.188 to a³, giving 0.188 cm³ for
            ' a = 10.
            Wt = 0.188 * a * a * a / 1000
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(Wt, 4).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 11
            ' cm^4 / cm² leaves cm², so the root is in cm and ×10 gives mm. A zero or blank width
            ' makes Aq zero, and i is then stored as 0.
            If Aq = 0 Then
                iRad = 0
            Else
                iRad = Math.Sqrt(Iy / Aq) * 10 'Ergebnis in "mm"
            End If
            ' For the example, √(0.0601 / 0.866) · 10 = 2.635 mm.
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(iRad, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            'Fülle "Typ-Array" mit Profiltyp, Material und Profilgeometrie

            For w = 1 To iVAProfil_MatAnz(i)
                ' Aq cm² over one metre (100 cm) is 100·Aq cm³, which equals Aq/10 dm³, so
                ' material column 3 acts as a factor per dm³. For example, 0.866 cm² with a factor
                ' of 7.9 gives 0.684.
                dVA_GewichtJeM = (Aq / 10) * dWandDicke(w)
                ' Rows are grouped by type, with the materials inside each group. With 3
                ' materials, type 2 and material 1 land in row 4. Only columns 6 and 7 of each row
                ' are overwritten.
                lVAProfil_TypAnz = (t - 1) * iVAProfil_MatAnz(i) + w
                sVAProfil_Typ(i, lVAProfil_TypAnz, 6) = Math.Round(dVA_GewichtJeM, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)
                ' Price uses the same fixed factor 8 for every material, so column 7 is identical
                ' across all material rows of one type.
                dVA_PreisJeM = (Aq / 10) * 8
                sVAProfil_Typ(i, lVAProfil_TypAnz, 7) = Math.Round(dVA_PreisJeM, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)
            Next w

        Next t

        'Wandle "Typ-Array" in "vaProfile" um
        VA_Profile_Save(sAppDataFolder & "\va_profile.rdb")

        ' Appears only after the save call has returned, and MsgBox blocks until the user
        ' dismisses it.
        MsgBox("Done.")

    End Sub

    ''' <summary>
    ''' Takes column 1 of each type row as an outer diameter and subtracts column 2 twice to get the
    ''' inner diameter of a hollow circle, then derives twelve values into columns 3 to 14.
    ''' </summary>
    Public Sub Calc_Rohr_VA()

        Dim sp As Integer = 0
        Dim i As Integer = iAuswahl

        ' Same limit as in Calc_Skt_VA: more than 16 materials would run past this array.
        Dim dWandDicke(16) As Decimal

        For s = 1 To iVAProfil_MatAnz(i)
            dWandDicke(s) = Val(sVAProfil_Mat(i, s, 3))
        Next s

        Dim lVAProfil_TypAnz As Integer = 0
        Dim dVA_GewichtJeM As Decimal = 0
        Dim dVA_PreisJeM As Decimal = 0

        Dim v_sVA_TypList(12000, 20) As String

        For z = 1 To Int(iVAProfil_TypAnz(i) * iVAProfil_MatAnz(i))
            For col = 0 To 20
                v_sVA_TypList(z, col) = sVAProfil_Typ(i, z, col)
            Next col
        Next z

        'Berechnet die geometrischen Werte für die Profile.
        Dim infoGeo As Integer = 3
        ' Two input columns come before the results here, so the count is 15: columns 0 to 2 plus
        ' computed columns 3 to 14.
        iVAProfil_GeoAnz(i) = infoGeo + 12

        'sp = "Spalte"
        sp = 0
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "1"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Innendurchmesser"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "di"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "mm"
        sp = 1
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "1"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Außenradius"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "ra"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "mm"
        sp = 2
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "1"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Innenradius"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "ri"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "mm"
        sp = 3
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "47"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Äußerer Querschnitts-Umfang"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "ua"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "mm"
        sp = 4
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "48"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Innerer Querschnitts-Umfang"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "ui"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "mm"
        sp = 5
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "11"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Querschnittsfläche"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "Aq"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "cm²"
        sp = 6
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "12"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Längenbezogene Mantelfläche"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "Am'"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "m²/m"
        sp = 7
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "13"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Axiales Flächenmoment 2.Grades"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "I"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "cm^4"
        sp = 8
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "21"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Elastisches Widerstandsmoment"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "Wel"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "cm³"
        sp = 9
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "32"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Torsionsträgheitskonstante"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "It"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "cm^4"
        sp = 10
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "33"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Torsions-Widerstandsmoment"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "Wt"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "cm³"
        sp = 11
        sVAProfil_GeoTypUnit(i, 0, infoGeo + sp) = "17"
        sVAProfil_GeoTypUnit(i, 1, infoGeo + sp) = "Trägheitsradius"
        sVAProfil_GeoTypUnit(i, 2, infoGeo + sp) = "i"
        sVAProfil_GeoTypUnit(i, 3, infoGeo + sp) = "mm"

        'Definitionen
        Dim do_ As Decimal = 0
        Dim r_ As Decimal = 0
        Dim d_ As Decimal = 0
        Dim ra As Decimal = 0
        Dim ri As Decimal = 0
        Dim ua As Decimal = 0
        Dim ui As Decimal = 0
        Dim Aq As Decimal = 0
        Dim Am1 As Decimal = 0
        Dim Iy As Decimal = 0
        Dim Wely As Decimal = 0
        Dim It As Decimal = 0
        Dim Wt As Decimal = 0
        Dim iRad As Decimal = 0

        For t = 1 To iVAProfil_TypAnz(i)

            do_ = Val(Trim(Replace(sVAProfil_GeoData(i, t, 1), ",", ".")))  '"Außendurchmesser"
            r_ = Val(Trim(Replace(sVAProfil_GeoData(i, t, 2), ",", "."))) '"Radius"

            sp = 0
            ' Column 2 is subtracted twice, so it acts as a wall thickness: 20 and 2 give an inner
            ' diameter of 16.
            d_ = do_ - r_ - r_

            ' Whole results are written with no decimals and others rounded to one place, so 16 is
            ' stored as "16" and 16.34 as "16.3".
            If d_ - Int(d_) = 0 Then
                sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(d_, 0).ToString(format:="G", provider:=CultureInfo.InvariantCulture)
            Else
                sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(d_, 1).ToString(format:="G", provider:=CultureInfo.InvariantCulture)
            End If

            sp = 1
            ra = do_ / 2
            If ra - Int(ra) = 0 Then
                sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(ra, 0).ToString(format:="G", provider:=CultureInfo.InvariantCulture)
            Else
                sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(ra, 1).ToString(format:="G", provider:=CultureInfo.InvariantCulture)
            End If

            sp = 2
            ri = d_ / 2
            If ri - Int(ri) = 0 Then
                sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(ri, 0).ToString(format:="G", provider:=CultureInfo.InvariantCulture)
            Else
                sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(ri, 1).ToString(format:="G", provider:=CultureInfo.InvariantCulture)
            End If

            sp = 3
            ' Non-whole perimeters keep three decimals instead of one: 20 mm gives 62.832 and the
            ' 16 mm bore gives 50.265.
            ua = (Math.PI) * do_
            If ua - Int(ua) = 0 Then
                sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(ua, 0).ToString(format:="G", provider:=CultureInfo.InvariantCulture)
            Else
                sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(ua, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)
            End If

            sp = 4
            ui = (Math.PI) * d_
            If ui - Int(ui) = 0 Then
                sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(ui, 0).ToString(format:="G", provider:=CultureInfo.InvariantCulture)
            Else
                sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(ui, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)
            End If

            sp = 5
            ' Ring area is the outer circle minus the inner circle, with mm² divided by 100 for
            ' cm². For 20 and 16 this is π/4 · (400 − 256) / 100 = 1.131 cm².
            Aq = CDec(((3.141592653589793 / 4) * do_ * do_) - ((3.141592653589793 / 4) * d_ * d_)) / 100
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(Aq, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 6
            ' Only the outer perimeter counts, scaled as in the hexagon case: 62.832 mm gives
            ' 0.063 m²/m.
            Am1 = (ua * 1000) / 1000000
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(Am1, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 7
            ' The ^ operator works in Double. π·(do⁴ − di⁴)/64 in mm⁴, divided by 10 000, gives
            ' cm⁴: 0.4637 for the example.
            Iy = Math.PI * ((do_ ^ 4) - (d_ ^ 4)) / 64 / 10000
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(Iy, 4).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 8
            ' An outer diameter of 0 would make this 0/0 (or an infinity), which a Decimal cannot
            ' hold, so Wel and Wt are then stored as 0.
            If do_ = 0 Then
                Wely = 0
            Else
                ' This is the moment of inertia divided by the outer radius, with mm³ over 1000
                ' giving cm³: 0.4637 for the example.
                Wely = Math.PI * ((do_ ^ 4) - (d_ ^ 4)) / 32 / do_ / 1000  'Ergebnis in "cm³"
            End If
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(Wely, 4).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 9
            ' The polar value is twice the axial moment: 0.9274 cm⁴ for the example.
            It = Math.PI * ((do_ ^ 4) - (d_ ^ 4)) / 32 / 10000
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(It, 4).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 10
            If do_ = 0 Then
                Wt = 0
            Else
                ' It divided by the outer radius, which is twice Wel: 0.9274 cm³ for the example.
                Wt = Math.PI * ((do_ ^ 4) - (d_ ^ 4)) / 16 / do_ / 1000
            End If
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(Wt, 4).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            sp = 11
            ' For 20 and 16 this gives 6.403 mm, equal to √(do² + di²)/4. A zero area (empty row)
            ' would make this Decimal division throw, so i is then 0.
            If Aq = 0 Then
                iRad = 0
            Else
                iRad = Math.Sqrt((Iy / Aq)) * 10 'Ergebnis in "mm"
            End If
            sVAProfil_GeoData(i, t, infoGeo + sp) = Math.Round(iRad, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)

            'Fülle "Typ-Array" mit Profiltyp, Material und Profilgeometrie
            For w = 1 To iVAProfil_MatAnz(i)
                ' Same per-dm³ weight rule, row numbering and fixed price factor as in
                ' Calc_Skt_VA. For 1.131 cm² and a factor of 7.9 the weight is 0.893.
                dVA_GewichtJeM = (Aq / 10) * dWandDicke(w)
                lVAProfil_TypAnz = (t - 1) * iVAProfil_MatAnz(i) + w
                sVAProfil_Typ(i, lVAProfil_TypAnz, 6) = Math.Round(dVA_GewichtJeM, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)
                dVA_PreisJeM = (Aq / 10) * 8
                sVAProfil_Typ(i, lVAProfil_TypAnz, 7) = Math.Round(dVA_PreisJeM, 3).ToString(format:="G", provider:=CultureInfo.InvariantCulture)
            Next w
        Next t

        'Wandle "Typ-Array" in "vaProfile" um
        VA_Profile_Save(sAppDataFolder & "\va_profile.rdb")

        ' As in Calc_Skt_VA, this blocks until dismissed and is reached only after the save has
        ' returned.
        MsgBox("Done.")

    End Sub

End Module

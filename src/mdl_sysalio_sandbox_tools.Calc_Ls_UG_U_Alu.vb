' Recomputes the derived cross-section values of every profile in the selected aluminium profile
' set (index iAuswahl): Calc_Ls_UG_Alu treats each profile as an L section with two legs, and
' Calc_U_Alu treats it as a U section with a web and two flanges. Both read outer height, outer
' width and wall thickness from columns 1 to 3 of sAluProfil_GeoData. They write eleven derived
' values into columns 4 to 14 and matching header rows into sAluProfil_GeoTypUnit, then fill
' columns 6 and 7 of each profile-and-material row of sAluProfil_Typ from the area and the
' material value. All results are stored as invariant-culture text in the shared module arrays,
' which are saved to alu_profile.rdb in the application data folder before a completion message is
' shown.
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.Globalization

Partial Module mdl_sysalio_sandbox_tools

#Region "UDP 2005"

    ''' <summary>
    ''' Works on L sections whose legs have outer lengths ai and bi and share the thickness s1.
    ''' Centroid distances, second moments and moduli are taken about centroid axes parallel to the
    ''' legs, computed in mm and scaled to cm units.
    ''' </summary>
    Public Sub Calc_Ls_UG_Alu()

        Dim l1 As Integer = 0

        Dim lAuswahl As Integer = iAuswahl

        ' Only this routine sets the graphic key and the miter-cut setting; Calc_U_Alu leaves both
        ' as they are.
        sAluProfil_GFX(lAuswahl) = "l_102" 'geerbte eigenschaft in beschichten-fallen

        iAluProfil_MiterCutSet(lAuswahl) = 10

        'prepare variables
        Dim kappaD(0 To 18) As Decimal
        ' kappaD holds material values at indices 1 to 18, so a material count above 18 would run
        ' past the array.
        For r As Integer = 1 To iAluProfil_MatAnz(lAuswahl)
            kappaD(r) = CDec(Val(sAluProfil_Mat(lAuswahl, r, 3)))
        Next

        Dim icount As Integer = 0
        Dim ukgDK As Decimal = 0
        Dim ukgLH As Decimal = 0
        Dim rtable(0 To 12000, 0 To 20) As String

        For i As Integer = 1 To CInt(Int(iAluProfil_TypAnz(lAuswahl) * iAluProfil_MatAnz(lAuswahl)))
            For c As Integer = 0 To 20
                rtable(i, c) = sAluProfil_Typ(lAuswahl, i, c)
            Next c
        Next i


        Dim id_col As Integer = 4
        ' The derived columns are 4 to 14, and the column count is set to 15, one past the last of
        ' them.
        iAluProfil_GeoAnz(lAuswahl) = id_col + 11

        l1 = 0
        ' Each header column has four rows: 0 a code, 1 a German name, 2 a symbol and 3 a unit.
        ' The l1 offsets must match the ones used for the values in the profile loop below.
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "1"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Innere Höhe"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "ai"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "mm"
        l1 = 1
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "1"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Innere Breite"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "bi"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "mm"

        l1 = 2
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "46"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Querschnitts-Umfang"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "u"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "mm"
        l1 = 3
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "11"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Querschnittsfläche"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "Aq"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "cm²"
        l1 = 4
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "12"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Längenbezogene Mantelfläche"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "Am'"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "m²/m"
        l1 = 5
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "30"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Abstand des Flächenschwerpunktes"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "ey"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "mm"
        l1 = 6
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "31"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Abstand des Flächenschwerpunktes"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "ez"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "mm"
        l1 = 7
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "15"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Axiales Flächenmoment 2.Grades"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "Iy"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "cm^4"
        l1 = 8
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "16"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Axiales Flächenmoment 2.Grades"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "Iz"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "cm^4"
        l1 = 9
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "23"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Elastisches Widerstandsmoment"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "Wel,y"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "cm³"
        l1 = 10
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "24"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Elastisches Widerstandsmoment"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "Wel,z"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "cm³"

        Dim ai As Decimal = 0
        Dim bi As Decimal = 0
        Dim s1 As Decimal = 0
        Dim t1 As Decimal = 0
        Dim u46 As Decimal = 0
        Dim umf As Decimal = 0
        Dim fa11 As Decimal = 0
        Dim Am12 As Decimal = 0
        Dim ay30 As Decimal = 0
        Dim az31 As Decimal = 0
        Dim Iy15 As Decimal = 0
        Dim Iz16 As Decimal = 0
        Dim Wy23 As Decimal = 0
        Dim Wz24 As Decimal = 0

        Dim azm As Decimal = 0
        Dim ays As Decimal = 0

        Dim azn As Decimal = 0
        Dim azs As Decimal = 0

        For i As Integer = 1 To iAluProfil_TypAnz(lAuswahl)

            ' Columns 1 to 3 hold outer height, outer width and wall thickness. Commas become dots
            ' because Val reads only a dot as decimal point. Text it cannot read yields 0, and a
            ' zero thickness would make the centroid divisions divide by zero, so the values
            ' that divide by zero are then stored as 0.
            ai = CDec(Val(Trim(Replace(sAluProfil_GeoData(lAuswahl, i, 0 + 1), ",", "."))))
            bi = CDec(Val(Trim(Replace(sAluProfil_GeoData(lAuswahl, i, 1 + 1), ",", "."))))
            s1 = CDec(Val(Trim(Replace(sAluProfil_GeoData(lAuswahl, i, 2 + 1), ",", "."))))

            l1 = 0
            ' An L loses one wall thickness in each direction. Whole results are written without
            ' decimals and other results are rounded to one place, so 50 and 5 give "45" while
            ' 50.5 and 5 give "45.5".
            t1 = ai - s1
            If Int(t1) = t1 Then
                sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(t1, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(t1, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            l1 = 1
            u46 = bi - s1
            If Int(u46) = u46 Then
                sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(u46, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(u46, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            l1 = 2
            ' The outline is made of the outer edges ai and bi, the inner edges ai−s1 and bi−s1,
            ' and two leg ends of s1, which sums to 2·ai + 2·bi.
            umf = (ai + ai + bi + bi)
            If Int(umf) = umf Then
                sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(umf, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(umf, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            l1 = 3
            ' Outer rectangle minus the empty inner rectangle, in mm², divided by 100 for cm². For
            ' ai = bi = 50 and s1 = 5 this gives (2500 − 45·45) / 100 = 4.75 cm².
            fa11 = (ai * bi - t1 * u46) / 100
            ' Math.Round on a Decimal rounds exact midpoints to the even digit, so 1.2345 to three
            ' places gives 1.234.
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(fa11, 3).ToString("G", CultureInfo.InvariantCulture)

            l1 = 4
            ' The perimeter in mm times a length of 1000 mm gives mm² per metre, and dividing by
            ' 10⁶ turns that into m²/m, so 200 mm becomes 0.2.
            Am12 = (umf * 1000) / (1000 * 1000)
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(Am12, 3).ToString("G", CultureInfo.InvariantCulture)

            If (s1 * ai) + (u46 * s1) = 0 Then
                ay30 = 0
            Else
                ' This is the centroid distance from the outer face of the leg of width bi. It is
                ' the area-weighted mean of the full leg s1 × ai (centre at ai/2) and the rest of
                ' the other leg u46 × s1 (centre at s1/2). For 50/50/5: (12500 + 1125) / 475 / 2 ≈
                ' 14.342 mm.
                ay30 = ((s1 * ai * ai) + (u46 * s1 * s1)) / ((s1 * ai) + (u46 * s1)) / 2
            End If
            ' azm runs from the centroid to the far edge and ays to the inner face of the other
            ' leg. For 50/50/5 they are about 35.658 and 9.342.
            azm = ai - ay30
            ays = ay30 - s1

            If (s1 * bi) + (t1 * s1) = 0 Then
                az31 = 0
            Else
                ' The same weighting is applied across the width, with the roles of ai and bi and
                ' of t1 and u46 swapped.
                az31 = ((s1 * bi * bi) + (t1 * s1 * s1)) / ((s1 * bi) + (t1 * s1)) / 2
            End If
            azn = bi - az31
            azs = az31 - s1

            l1 = 5
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(ay30, 3).ToString("G", CultureInfo.InvariantCulture)
            l1 = 6
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(az31, 3).ToString("G", CultureInfo.InvariantCulture)

            ' Three strips are measured from the centroid line: b·e³ − (b−s)·(e−s)³ + s·(h−e)³.
            ' The sum is divided by 3, then by 10⁴ to go from mm⁴ to cm⁴. For 50/50/5 this is
            ' about 11.25 cm⁴.
            Iy15 = (((bi * ay30 * ay30 * ay30) - (u46 * ays * ays * ays)) + ((s1 * azm * azm * azm))) / 3 / 10000
            l1 = 7
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(Iy15, 4).ToString("G", CultureInfo.InvariantCulture)

            Iz16 = (((ai * az31 * az31 * az31) - (t1 * azs * azs * azs)) + ((s1 * azn * azn * azn))) / 3 / 10000
            l1 = 8
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(Iz16, 4).ToString("G", CultureInfo.InvariantCulture)

            ' Iy is in cm⁴ and azm in mm, so × 10 turns the edge distance into cm and gives cm³.
            If azm = 0 Then
                Wy23 = 0
            Else
                Wy23 = Iy15 / azm * 10
            End If
            l1 = 9
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(Wy23, 4).ToString("G", CultureInfo.InvariantCulture)
            If azn = 0 Then
                Wz24 = 0
            Else
                Wz24 = Iz16 / azn * 10
            End If
            l1 = 10
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(Wz24, 4).ToString("G", CultureInfo.InvariantCulture)


            For c As Integer = 1 To iAluProfil_MatAnz(lAuswahl)
                ' Column 6 is area/10 times the material value; column 7 first adds 0.05 to that
                ' value. With an area of 4.75 and a value of 2, this gives 0.475·2 = 0.95 and
                ' 0.475·2.05 ≈ 0.974.
                ukgDK = (fa11 / 10) * kappaD(c)
                ' Type rows are grouped by profile, so with 3 materials, profile 2 with material 1
                ' lands in row 4. The type table must hold TypAnz × MatAnz rows in that order.
                icount = (i - 1) * iAluProfil_MatAnz(lAuswahl) + c
                sAluProfil_Typ(lAuswahl, icount, 6) = Math.Round(ukgDK, 3).ToString("G", CultureInfo.InvariantCulture)
                ukgLH = ((fa11 / 10) * (kappaD(c) + 0.05)) 'darin sind die kleber schon drin. (was eigentlich falsch ist!) 
                sAluProfil_Typ(lAuswahl, icount, 7) = Math.Round(ukgLH, 3).ToString("G", CultureInfo.InvariantCulture)
            Next

        Next

        ' The save runs only after every profile is recomputed, so headers, geometry and type
        ' values of the whole set are written together.
        Alu_Profile_Save(sAppDataFolder & "\alu_profile.rdb")

        MsgBox("Done.")
    End Sub

    ''' <summary>
    ''' Works on U sections with a web of outer height hi and two flanges of outer width bi, all of
    ''' thickness s1. The section is symmetric about the mid-height axis, so Iy and its modulus come
    ''' from a rectangle minus the inner cutout.
    ''' </summary>
    Public Sub Calc_U_Alu()

        Dim l1 As Integer = 0

        Dim lAuswahl As Integer = iAuswahl


        'prepare variables
        Dim aiD As Decimal = CDec(Val(sAluProfil_Mat(lAuswahl, 1, 3)))
        Dim lukg_dkD As Decimal = 0
        Dim lukg_lhD As Decimal = 0

        Dim rtable(0 To 12000, 0 To 20) As String

        For i As Integer = 1 To CInt(Int(iAluProfil_TypAnz(lAuswahl) * iAluProfil_MatAnz(lAuswahl)))
            For c As Integer = 0 To 20
                rtable(i, c) = sAluProfil_Typ(lAuswahl, i, c)
            Next c
        Next i


        Dim id_col As Integer = 4
        iAluProfil_GeoAnz(lAuswahl) = id_col + 11

        l1 = 0
        ' The header rows are the same as in Calc_Ls_UG_Alu, except that the first symbol is hi.
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "1"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Innere Höhe"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "hi"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "mm"
        l1 = 1
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "1"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Innere Breite"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "bi"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "mm"

        l1 = 2
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "46"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Querschnitts-Umfang"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "u"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "mm"
        l1 = 3
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "11"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Querschnittsfläche"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "Aq"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "cm²"
        l1 = 4
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "12"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Längenbezogene Mantelfläche"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "Am'"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "m²/m"
        l1 = 5
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "30"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Abstand des Flächenschwerpunktes"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "ey"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "mm"
        l1 = 6
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "31"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Abstand des Flächenschwerpunktes"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "ez"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "mm"
        l1 = 7
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "15"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Axiales Flächenmoment 2.Grades"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "Iy"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "cm^4"
        l1 = 8
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "16"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Axiales Flächenmoment 2.Grades"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "Iz"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "cm^4"
        l1 = 9
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "23"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Elastisches Widerstandsmoment"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "Wel,y"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "cm³"
        l1 = 10
        sAluProfil_GeoTypUnit(lAuswahl, 0, id_col + l1) = "24"
        sAluProfil_GeoTypUnit(lAuswahl, 1, id_col + l1) = "Elastisches Widerstandsmoment"
        sAluProfil_GeoTypUnit(lAuswahl, 2, id_col + l1) = "Wel,z"
        sAluProfil_GeoTypUnit(lAuswahl, 3, id_col + l1) = "cm³"

        Dim hi As Decimal = 0
        Dim bi As Decimal = 0
        Dim a1 As Decimal = 0

        Dim s1 As Decimal = 0
        Dim t1 As Decimal = 0
        Dim u46 As Decimal = 0
        Dim umf As Decimal = 0
        Dim fa11 As Decimal = 0
        Dim a2 As Decimal = 0
        Dim Am12 As Decimal = 0
        Dim ay30 As Decimal = 0
        Dim az31 As Decimal = 0
        Dim ays As Decimal = 0
        Dim Iy15 As Decimal = 0
        Dim Iz16 As Decimal = 0
        Dim Wz24 As Decimal = 0
        Dim Wz25 As Decimal = 0

        For i As Integer = 1 To iAluProfil_TypAnz(lAuswahl)

            ' Inputs are read and converted as in the L routine: outer height, outer width, wall
            ' thickness.
            hi = CDec(Val(Trim(Replace(sAluProfil_GeoData(lAuswahl, i, 0 + 1), ",", "."))))
            bi = CDec(Val(Trim(Replace(sAluProfil_GeoData(lAuswahl, i, 1 + 1), ",", "."))))
            s1 = CDec(Val(Trim(Replace(sAluProfil_GeoData(lAuswahl, i, 2 + 1), ",", "."))))

            l1 = 0
            ' The inner height loses a thickness at each of the two flanges, while the inner
            ' flange length loses only the web's one.
            t1 = hi - s1 - s1
            If Int(t1) = t1 Then
                sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(t1, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(t1, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            l1 = 1
            u46 = bi - s1
            If Int(u46) = u46 Then
                sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(u46, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(u46, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            l1 = 2
            ' The outline is made of the outer back hi, the inner back hi − 2·s1, two outer flange
            ' faces bi, two inner faces u46 and two flange ends s1, which reduces to this sum. For
            ' 60/30/4: 120 + 60 + 52 = 232 mm.
            umf = (hi + hi + bi + bi + u46 + u46)
            If Int(umf) = umf Then
                sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(umf, 0).ToString("G", CultureInfo.InvariantCulture)
            Else
                sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(umf, 1).ToString("G", CultureInfo.InvariantCulture)
            End If

            l1 = 3
            ' For 60/30/4: (1800 − 52·26) / 100 = 4.48 cm².
            fa11 = (hi * bi - t1 * u46) / 100
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(fa11, 3).ToString("G", CultureInfo.InvariantCulture)

            l1 = 4
            Am12 = (umf * 1000) / (1000 * 1000)
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(Am12, 3).ToString("G", CultureInfo.InvariantCulture)

            ' a1 is the combined thickness of both flanges, and a2 is the mid-height where the
            ' centroid lies by symmetry. a2 goes into the ey column and the horizontal centroid
            ' ay30 goes into ez.
            a1 = s1 + s1
            a2 = hi / 2
            If (a1 * bi) + (t1 * s1) = 0 Then
                ay30 = 0
            Else
                ' This is the centroid distance from the back of the web. Both flanges, 2·s1 × bi,
                ' are centred at bi/2, and the web between them, t1 × s1, is centred at s1/2. For
                ' 60/30/4: (7200 + 832) / 448 / 2 ≈ 8.964 mm.
                ay30 = ((a1 * bi * bi) + (t1 * s1 * s1)) / ((a1 * bi) + (t1 * s1)) / 2
            End If
            ' az31 runs from the centroid to the flange tips and ays to the inner face of the web.
            az31 = bi - ay30
            ays = ay30 - s1

            l1 = 5
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(a2, 3).ToString("G", CultureInfo.InvariantCulture)
            l1 = 6
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(ay30, 3).ToString("G", CultureInfo.InvariantCulture)

            ' The outer rectangle minus the inner cutout, both centred on the mid-height axis, is
            ' divided by 12. For 60/30/4: (6480000 − 3655808) / 12 / 10⁴ ≈ 23.535 cm⁴.
            Iy15 = ((bi * hi * hi * hi) - (u46 * t1 * t1 * t1)) / 12 / 10000
            l1 = 7
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(Iy15, 4).ToString("G", CultureInfo.InvariantCulture)

            ' This uses the same three-strip sum as the L routine: the web of height hi at the
            ' back, the gap t1 inside and the two flanges a1 out to the tips.
            Iz16 = (((hi * ay30 * ay30 * ay30) - (t1 * ays * ays * ays)) + ((a1 * az31 * az31 * az31))) / 3 / 10000
            l1 = 8
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(Iz16, 4).ToString("G", CultureInfo.InvariantCulture)

            If hi = 0 Then
                Wz25 = 0
            Else
                ' This equals Iy divided by hi/2, since (num/12)/(hi/2) = num/(6·hi) in mm³.
                ' Dividing by 1000 gives cm³, so 60/30/4 gives about 7.845 cm³.
                Wz25 = (((bi * hi * hi * hi) - (u46 * t1 * t1 * t1))) / 6 / hi / 1000
            End If
            l1 = 9
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(Wz25, 4).ToString("G", CultureInfo.InvariantCulture)

            If az31 = 0 Then
                Wz24 = 0
            Else
                ' This uses the same mm-to-cm factor of 10 as the moduli in the L routine.
                Wz24 = Iz16 / az31 * 10
            End If
            l1 = 10
            sAluProfil_GeoData(lAuswahl, i, id_col + l1) = Math.Round(Wz24, 4).ToString("G", CultureInfo.InvariantCulture)

            ' Writes one type row per profile and material, grouped by profile, as in
            ' Calc_Ls_UG_Alu.
            For c As Integer = 1 To iAluProfil_MatAnz(lAuswahl)
                ' The material value is read again for each material, whereas the L routine reads
                ' them all into kappaD first. Row positions and the two formulas are the same.
                aiD = CDec(Val(sAluProfil_Mat(lAuswahl, c, 3)))
                lukg_dkD = (fa11 / 10) * aiD
                sAluProfil_Typ(lAuswahl, (i - 1) * iAluProfil_MatAnz(lAuswahl) + c, 6) = Math.Round(lukg_dkD, 3).ToString("G", CultureInfo.InvariantCulture)
                lukg_lhD = ((fa11 / 10) * (aiD + 0.05)) 'darin sind die kleber schon drin. (was eigentlich falsch ist!) 
                sAluProfil_Typ(lAuswahl, (i - 1) * iAluProfil_MatAnz(lAuswahl) + c, 7) = Math.Round(lukg_lhD, 3).ToString("G", CultureInfo.InvariantCulture)
            Next

        Next

        ' As in the L routine, the whole set is saved only once every profile has been recomputed.
        Alu_Profile_Save(sAppDataFolder & "\alu_profile.rdb")

        MsgBox("Done.")
    End Sub

#End Region

End Module

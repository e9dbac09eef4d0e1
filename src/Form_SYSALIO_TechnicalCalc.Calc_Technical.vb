' Computes the cross-section area, surface, volume, mass and weight per metre of a profile bar
' from the dimension text boxes. Calc_Technical first calls Get_Data to copy and parse the box
' contents, then picks a shape routine by iTC_Standard_AqTyp. It derives the metric quantities
' from dTC_Aq_mm2 and dTC_Ua_mm as they stand after that routine, then shows the results or
' reports an input error. All values pass between the methods through form-level fields rather
' than parameters, so Get_Data must run before any parsing of sTC_Dim.
Imports System.Type
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Environment
Imports System.Security.Permissions


Partial Public Class Form_SYSALIO_TechnicalCalc
    Inherits System.Windows.Forms.Form

    Private Sub Calc_Technical()

        ' When bExpired is True the whole calculation is skipped: no results are computed or
        ' cleared and no message appears.
        If bExpired = True Then
        Else

            ' Must come first, because every case below reads sTC_Dim and the later conversions
            ' read dTC_Length_mm and dTC_Rho_kg_dm3, all of which Get_Data fills.
            Get_Data()
            bTC_Input_Error = False
            bDW_AutoCalc_Error = False

            ' Codes 3 and 7, or any value without a case, call no shape routine, so the area and
            ' perimeter fields keep whatever they held before.
            Select Case iTC_Standard_AqTyp

                Case 1
                    ' Commas are turned into points because Val only reads a point as the decimal
                    ' separator, so "12,5" gives 12.5; text that does not start with a number,
                    ' such as "abc", gives 0.
                    Calc_Vkt(Val(Replace(sTC_Dim(1), ",", ".")), iTechCalc_Dec)

                Case 2
                    Calc_Vkt_hohl(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), iTechCalc_Dec)

                Case 4
                    Calc_HPQ_mit_Radien(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), Val(Replace(sTC_Dim(4), ",", ".")), iTechCalc_Dec)

                Case 5  'Flachstahl
                    Calc_Fl(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), iTechCalc_Dec)

                Case 6  'Flacheisen_hohl
                    Calc_Fl_hohl(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), iTechCalc_Dec)

                Case 8
                    Calc_HPR_mit_Radien(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), Val(Replace(sTC_Dim(4), ",", ".")), Val(Replace(sTC_Dim(5), ",", ".")), iTechCalc_Dec)

                Case 9  'Draht
                    Calc_Rd(Val(Replace(sTC_Dim(1), ",", ".")), iTechCalc_Dec)

                Case 10  'Rohr
                    Calc_Rohr(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), iTechCalc_Dec)

                Case 11
                    Calc_Skt(Val(Replace(sTC_Dim(1), ",", ".")), iTechCalc_Dec)

                Case 12 'Halbrund
                    Calc_Halbrund(Val(Replace(sTC_Dim(1), ",", ".")), iTechCalc_Dec)

                Case 13 'Flachhalbrund
                    Calc_Flachhalbrund(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), iTechCalc_Dec)

                Case 14 'Hohlrundprofil
                    Calc_Hohlrundstab(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), iTechCalc_Dec)

                Case 15 'L-Profil gleichschenklig
                    Calc_LS_g(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), iTechCalc_Dec)

                Case 16 'L-Profil gleichschenklig mit Radien
                    Calc_Lg_mit_Radien(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), Val(Replace(sTC_Dim(4), ",", ".")), iTechCalc_Dec)

                Case 17 'L-Profil ungleichschenklig
                    Calc_LS_ug(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), iTechCalc_Dec)

                Case 18 'L-Profil ungleichschenklig mit Radien
                    Calc_Lu_mit_Radien(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), Val(Replace(sTC_Dim(4), ",", ".")), Val(Replace(sTC_Dim(5), ",", ".")), iTechCalc_Dec)

                Case 19 'T-Profil symmetrisch
                    Calc_TS(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), Val(Replace(sTC_Dim(4), ",", ".")), iTechCalc_Dec)

                Case 20 'T-Profil symmetrisch mit Radien
                    Calc_TS_mit_Radien(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), Val(Replace(sTC_Dim(4), ",", ".")), Val(Replace(sTC_Dim(5), ",", ".")), iTechCalc_Dec)

                Case 21 'U-Profil symmetrisch
                    Calc_US(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), Val(Replace(sTC_Dim(4), ",", ".")), iTechCalc_Dec)

                Case 22 'U-Profil symmetrisch mit Radien
                    Calc_US_mit_Radien(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), Val(Replace(sTC_Dim(4), ",", ".")), Val(Replace(sTC_Dim(5), ",", ".")), iTechCalc_Dec)

                Case 23 'Z-Profil symmetrisch
                    Calc_ZS(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), Val(Replace(sTC_Dim(4), ",", ".")), iTechCalc_Dec)

                Case 24 'Z-Profil mit Radien
                    Calc_ZNP(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), Val(Replace(sTC_Dim(4), ",", ".")), Val(Replace(sTC_Dim(5), ",", ".")), Val(Replace(sTC_Dim(6), ",", ".")), iTechCalc_Dec)

                Case 25 'I-Profil
                    Calc_IS(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), Val(Replace(sTC_Dim(4), ",", ".")), iTechCalc_Dec)

                Case 26 'I-Profil mit Radien
                    Calc_IS_R(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), Val(Replace(sTC_Dim(4), ",", ".")), Val(Replace(sTC_Dim(5), ",", ".")), iTechCalc_Dec)

                Case 27 'Ellipse
                    Calc_Ellipse(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), iTechCalc_Dec)

                Case 28 'Hohlellipsenstab
                    Calc_Hohlellipse(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), iTechCalc_Dec)

                Case 29 'Winkel mit Radius
                    Calc_Lg_mit_R1(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), iTechCalc_Dec)

                Case 30 'Winkel ungleichschenklig mit Radius
                    Calc_Lu_mit_R1(Val(Replace(sTC_Dim(1), ",", ".")), Val(Replace(sTC_Dim(2), ",", ".")), Val(Replace(sTC_Dim(3), ",", ".")), Val(Replace(sTC_Dim(4), ",", ".")), iTechCalc_Dec)


            End Select
            ' Whatever bDW_AutoCalc_Error holds after the shape routine replaces the reset value
            ' and decides whether results are shown.
            bTC_Input_Error = bDW_AutoCalc_Error

            ' Worked example for these conversions: 100 mm² and 1000 mm give 0.0001 m² and 1 m, a
            ' volume of 100000 mm³ or 0.1 dm³, a mass of 0.785 kg at 7.85 kg/dm³, and
            ' 100*7.85/1000 = 0.785 kg/m.
            dTC_Aq_m2 = dTC_Aq_mm2 / 1000000
            dTC_Length_m = dTC_Length_mm / 1000
            ' Surface is the perimeter in metres times the length, plus the two end faces.
            dTC_Aoa_m2 = (dTC_Ua_mm / 1000) * dTC_Length_m + 2 * dTC_Aq_m2
            dTC_Volume_mm3 = dTC_Length_mm * dTC_Aq_mm2
            dTC_Volume_dm3 = dTC_Volume_mm3 / 1000000
            dTC_Volume_m3 = dTC_Volume_dm3 / 1000
            dTC_Mass_kg = dTC_Volume_dm3 * dTC_Rho_kg_dm3
            dTC_Mass_g = dTC_Mass_kg * 1000
            dTC_kgm = dTC_Aq_mm2 * dTC_Rho_kg_dm3 / 1000


            ' Copies only the slots from iTC_Standard_Start to iTC_Standard_End, so result texts
            ' outside that range keep their earlier values.
            For i As Integer = iTC_Standard_Start To iTC_Standard_End

                sTC_Results(i) = sDW_Standard_Res(i)

            Next i

            ' On an error nothing new is displayed, and the grid keeps its previous contents
            ' unless Clear_Results runs below.
            If bTC_Input_Error = False Then

                Show_Results()
                Fill_DGV_Results()

            End If

            ' While bTechCalc_Start is True an input error stays silent and the old results are
            ' not cleared.
            If (bTechCalc_Start = False) Then

                If (bTC_Input_Error = True) Then

                    MsgBox(sLX_MSG(97, 2) + vbCrLf + sLX_MSG(97, 3), MsgBoxStyle.Information, sLX_MSG(97, 1))

                    Clear_Results()

                    ' Focus returns to the first dimension box with its text selected, so the user
                    ' can retype it at once.
                    TextBox_Dim1.Focus()
                    TextBox_Dim1.SelectAll()

                Else
                End If
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the seven dimension boxes into sTC_Dim and parses them. Box 7 also serves as the bar
    ''' length in millimetres, and the density is read from the label's text with the same comma
    ''' handling.
    ''' </summary>
    Private Sub Get_Data()
        sTC_Dim(1) = TextBox_Dim1.Text
        sTC_Dim(2) = TextBox_Dim2.Text
        sTC_Dim(3) = TextBox_Dim3.Text
        sTC_Dim(4) = TextBox_Dim4.Text
        sTC_Dim(5) = TextBox_Dim5.Text
        sTC_Dim(6) = TextBox_Dim6.Text
        sTC_Dim(7) = TextBox_Dim7.Text

        dTC_Length_mm = Val(Replace(TextBox_Dim7.Text, ",", "."))
        dTC_Rho_kg_dm3 = Val(Replace(Label_Rho_Text.Text, ",", "."))

        ' The parsed values are stored in the row for the current profile type, so dTC_Dim rows
        ' for other types keep their last values.
        For i As Integer = 1 To 7
            dTC_Dim(iTC_Standard_AqTyp, i) = Val(Replace(sTC_Dim(i), ",", "."))

        Next
    End Sub


End Class

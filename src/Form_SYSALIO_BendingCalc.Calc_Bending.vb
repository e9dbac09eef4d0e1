Partial Public Class Form_SYSALIO_BendingCalc
    Inherits System.Windows.Forms.Form

#Region "Calc_Bending"

    ''' <summary>
    ''' Takes no arguments and returns nothing; it reads form controls and writes class fields, so
    ''' each call recomputes from whatever text is in the boxes at that moment.
    ''' </summary>
    Private Sub Calc_Bending()
        '************************************************************************
        'Aufruf:    -
        '
        'Parameter: -
        '
        'Funktion:  Berechnung Biegung
        '
        'Returnwert:-
        '
        'Klasse/Modul: SYSALIO_BendingCalc
        '
        'Anlage:    04.02.2013
        '************************************************************************
        Check_InpValues()
        ' Picks which text box and message Trg_Err uses; 0 means no error, and every GoTo below
        ' sets a nonzero value first.
        Dim nErrTrg As Integer = 0
        '-----------------------------------------------------------
        dDefCalc_L_mm = Val(Replace(TextBox_Length.Text, ",", "."))
        ' Like the length above, each box swaps commas for points because Val reads only a point
        ' as the decimal separator, whatever the culture, so "12,5" gives 12.5; Val stops at the
        ' first unreadable character and returns 0 when no number leads the text.
        dDefCalc_F_N = Val(Replace(TextBox_Force.Text, ",", "."))
        dDefCalc_q_N_m = Val(Replace(TextBox_q.Text, ",", "."))
        dDefCalc_FPos_mm = Val(Replace(TextBox_ForcePos.Text, ",", "."))
        dDefCalc_XPos_mm = Val(Replace(TextBox_XPos.Text, ",", "."))
        dDefCalc_Dzul = Val(Replace(TextBox_Dzul.Text, ",", "."))
        dDefCalc_kgm = Val(Replace(TextBox_kgm.Text, ",", "."))
        dDefCalc_I_Calc_cm4 = Val(Replace(TextBox_I.Text, ",", "."))
        dDefCalc_W_Calc_cm3 = Val(Replace(TextBox_W.Text, ",", "."))
        dDefCalc_EModul = Val(Replace(TextBox_EModul.Text, ",", "."))
        dDefCalc_Re = Val(Replace(TextBox_SigmaBzul.Text, ",", "."))
        '-----------------------------------------------------------
        dDefCalc_m_kg = (dDefCalc_kgm * dDefCalc_L_mm) / 1000
        ' Self-weight comes from mass per metre times length in metres, e.g. 10 kg/m over 2000 mm
        ' gives 20 kg and 20 * 9.81 = 196.2 N.
        dDefCalc_FG_N = dDefCalc_m_kg * 9.81
        '-----------------------------------------------------------
        dDefCalc_FA_N = 0
        ' All results are zeroed so that values a load case does not set (for example FB or the
        ' X-position values) do not carry over from the previous run into the grid; L1 and L2 are
        ' not reset here and keep their last values.
        dDefCalc_FB_N = 0
        dDefCalc_Eta_G_mm = 0
        dDefCalc_Eta_F_mm = 0
        dDefCalc_Eta_ges_mm = 0
        dDefCalc_Eta_max_mm = 0
        dDefCalc_X_max_mm = 0
        dDefCalc_Mbmax_Nm = 0
        dDefCalc_SigmaBmax_N_mm2 = 0
        dDefCalc_alphaA = 0
        dDefCalc_alphaB = 0
        dDefCalc_alphaXPos = 0
        dDefCalc_Eta_XPos_mm = 0
        dDefCalc_Eta_zul_mm = 0
        '-----------------------------------------------------------
        If dDefCalc_I_Calc_cm4 = 0 Or dDefCalc_W_Calc_cm3 = 0 Or dDefCalc_EModul = 0 Then
        ElseIf dDefCalc_L_mm = 0 Then
            ' This check is reached only when I, W and E are all nonzero; when any of them is zero
            ' the empty first branch skips every calculation and the grid is filled with the
            ' zeroed results.
            nErrTrg = 4
            GoTo Trg_Err
        ElseIf dDefCalc_Dzul = 0 Then
            nErrTrg = 3
            GoTo Trg_Err
        Else
            ' Allowed deflection is length over the entered ratio, e.g. 2000 mm / 300 = 6.67 mm.
            dDefCalc_Eta_zul_mm = dDefCalc_L_mm / dDefCalc_Dzul
            '-----------------------------------------------------------
            Select Case ComboBox_TypeOfStress.SelectedIndex
                ' Simply supported beam: the 5/384 self-weight term and the F*L^3/48 term are the
                ' textbook midspan deflections for a uniform load and a central point load.
                Case 1  ' Beiderseitig freie Auflage (Übl.)
                    '-----------------------------------------------------------
                    dDefCalc_Eta_G_mm = (5 / 384) * dDefCalc_FG_N * dDefCalc_L_mm ^ 3 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 10000
                    dDefCalc_Eta_F_mm = dDefCalc_F_N * dDefCalc_L_mm ^ 3 / 48 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 10000
                    dDefCalc_Eta_ges_mm = dDefCalc_Eta_G_mm + dDefCalc_Eta_F_mm
                    '-----------------------------------------------------------
                    dDefCalc_FA_N = (dDefCalc_FG_N + dDefCalc_F_N) / 2
                    dDefCalc_FB_N = dDefCalc_FA_N
                    '-----------------------------------------------------------
                    dDefCalc_Mbmax_Nm = dDefCalc_F_N * dDefCalc_L_mm / 4 / 1000
                    ' Nm divided by cm3 yields N/mm2 directly, because the factor 1000 from Nm to
                    ' Nmm cancels the factor 1000 from cm3 to mm3.
                    dDefCalc_SigmaBmax_N_mm2 = dDefCalc_Mbmax_Nm / dDefCalc_W_Calc_cm3
                    ' The end slope F*L^2/(16*E*I) is taken through Atan and turned from radians
                    ' into degrees; it uses only the point load, not the self-weight.
                    dDefCalc_alphaA = Math.Atan(((dDefCalc_F_N * dDefCalc_L_mm * dDefCalc_L_mm) / 16 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul) / 10000) * (180 / Math.PI)
                    dDefCalc_alphaB = dDefCalc_alphaA
                    '-----------------------------------------------------------
                Case 2  ' Ausliegen beidseitig
                    ' Point load at FPos measured from support A; a position beyond the span is
                    ' rejected, while a position of 0 or L leaves L1 or L2 at zero.
                    dDefCalc_L1_mm = dDefCalc_FPos_mm
                    If dDefCalc_FPos_mm > dDefCalc_L_mm Then
                        nErrTrg = 1
                        GoTo Trg_Err
                    End If
                    dDefCalc_L2_mm = dDefCalc_L_mm - dDefCalc_L1_mm
                    dDefCalc_Eta_G_mm = (5 / 384) * dDefCalc_FG_N * dDefCalc_L_mm ^ 3 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 10000
                    ' Written as F*L^3/(3EI) scaled by (L1/L)^2*(L2/L)^2, this equals
                    ' F*L1^2*L2^2/(3EIL), the deflection under the load.
                    dDefCalc_Eta_F_mm = dDefCalc_F_N * dDefCalc_L_mm ^ 3 / 3 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 10000 * (dDefCalc_L1_mm / dDefCalc_L_mm) ^ 2 * (dDefCalc_L2_mm / dDefCalc_L_mm) ^ 2
                    dDefCalc_Eta_ges_mm = dDefCalc_Eta_G_mm + dDefCalc_Eta_F_mm
                    If dDefCalc_L1_mm >= dDefCalc_L2_mm Then
                        If dDefCalc_L1_mm > 0 And dDefCalc_L2_mm > 0 Then
                            ' The maximum lies in the longer segment, and X_max is always measured
                            ' from A. With L1 zero or L2 zero these values stay 0, which also
                            ' avoids dividing by zero.
                            dDefCalc_Eta_max_mm = dDefCalc_Eta_F_mm * ((dDefCalc_L_mm + dDefCalc_L2_mm) / 3 / dDefCalc_L2_mm) * Math.Sqrt((dDefCalc_L_mm + dDefCalc_L2_mm) / 3 / dDefCalc_L1_mm)
                            dDefCalc_X_max_mm = dDefCalc_L1_mm * Math.Sqrt((dDefCalc_L_mm + dDefCalc_L2_mm) / 3 / dDefCalc_L1_mm)
                        End If
                    Else
                        If dDefCalc_L1_mm > 0 And dDefCalc_L2_mm > 0 Then
                            dDefCalc_Eta_max_mm = dDefCalc_Eta_F_mm * ((dDefCalc_L_mm + dDefCalc_L1_mm) / 3 / dDefCalc_L1_mm) * Math.Sqrt((dDefCalc_L_mm + dDefCalc_L1_mm) / 3 / dDefCalc_L2_mm)
                            ' Example: L = 3000, L1 = 1000, L2 = 2000 gives X_max = 3000 - 2000 *
                            ' Sqrt(4000/6000) = about 1367 mm.
                            dDefCalc_X_max_mm = dDefCalc_L_mm - dDefCalc_L2_mm * Math.Sqrt((dDefCalc_L_mm + dDefCalc_L1_mm) / 3 / dDefCalc_L2_mm)
                        End If
                    End If
                    '-----------------------------------------------------------
                    dDefCalc_FA_N = dDefCalc_FG_N / 2 + dDefCalc_F_N * dDefCalc_L2_mm / dDefCalc_L_mm
                    ' Half the self-weight goes to each support, and the point load is split by
                    ' lever arms; for F = 900 N at L1 = 1000, L2 = 2000, FA gets 600 N and FB gets
                    ' 300 N of it.
                    dDefCalc_FB_N = dDefCalc_FG_N / 2 + dDefCalc_F_N * dDefCalc_L1_mm / dDefCalc_L_mm
                    '-----------------------------------------------------------
                    dDefCalc_Mbmax_Nm = dDefCalc_F_N * dDefCalc_L_mm * (dDefCalc_L1_mm * dDefCalc_L2_mm / dDefCalc_L_mm ^ 2) / 1000
                    ' The moment under the load is F*L1*L2/L, e.g. 900 * 1000 * 2000 / 3000 / 1000
                    ' = 600 Nm.
                    dDefCalc_SigmaBmax_N_mm2 = dDefCalc_Mbmax_Nm / dDefCalc_W_Calc_cm3
                    '-----------------------------------------------------------
                    If dDefCalc_L1_mm > 0 And dDefCalc_L2_mm > 0 Then
                        ' The end slopes are derived from the deflection under the load, so no
                        ' Atan argument is built when either segment length is zero and both
                        ' angles stay 0.
                        dDefCalc_alphaA = Math.Atan(dDefCalc_Eta_F_mm * (1 / 2 / dDefCalc_L1_mm) * (1 + dDefCalc_L_mm / dDefCalc_L2_mm)) * (180 / Math.PI)
                        dDefCalc_alphaB = Math.Atan(dDefCalc_Eta_F_mm * (1 / 2 / dDefCalc_L2_mm) * (1 + dDefCalc_L_mm / dDefCalc_L1_mm)) * (180 / Math.PI)
                    End If
                    '-----------------------------------------------------------
                Case 3
                    ' Uses the 1/384 uniform and 1/192 central point-load coefficients with a
                    ' moment of F*L/8; no slope angles are computed here, so they remain 0.
                    dDefCalc_Eta_G_mm = dDefCalc_FG_N * dDefCalc_L_mm ^ 3 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 384 / 10000
                    dDefCalc_Eta_F_mm = dDefCalc_F_N * dDefCalc_L_mm ^ 3 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 192 / 10000
                    dDefCalc_Eta_ges_mm = dDefCalc_Eta_G_mm + dDefCalc_Eta_F_mm
                    '-----------------------------------------------------------
                    dDefCalc_FA_N = (dDefCalc_FG_N + dDefCalc_F_N) / 2
                    dDefCalc_FB_N = dDefCalc_FA_N
                    '-----------------------------------------------------------
                    dDefCalc_Mbmax_Nm = dDefCalc_F_N * dDefCalc_L_mm / 8 / 1000
                    dDefCalc_SigmaBmax_N_mm2 = dDefCalc_Mbmax_Nm / dDefCalc_W_Calc_cm3
                    '-----------------------------------------------------------
                Case 4
                    dDefCalc_Eta_G_mm = (dDefCalc_FG_N * dDefCalc_L_mm ^ 3 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 8) / 10000
                    ' From here on the typed force is replaced by the total line load q*L, with L
                    ' in m, and the field keeps that value for the results grid. Only FA is set,
                    ' so FB stays 0.
                    dDefCalc_F_N = dDefCalc_q_N_m * dDefCalc_L_mm / 1000
                    dDefCalc_Eta_F_mm = dDefCalc_F_N * dDefCalc_L_mm ^ 3 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 8 / 10000
                    dDefCalc_Eta_ges_mm = dDefCalc_Eta_G_mm + dDefCalc_Eta_F_mm
                    '-----------------------------------------------------------
                    dDefCalc_FA_N = dDefCalc_FG_N + dDefCalc_F_N
                    '-----------------------------------------------------------
                    dDefCalc_Mbmax_Nm = dDefCalc_F_N * dDefCalc_L_mm / 2 / 1000
                    dDefCalc_SigmaBmax_N_mm2 = dDefCalc_Mbmax_Nm / dDefCalc_W_Calc_cm3
                    ' The slope is q*L^3/(6EI) converted straight to degrees without Atan;
                    ' 10000000 combines the N/m to N/mm factor with the cm4 to mm4 factor.
                    dDefCalc_alphaA = ((dDefCalc_q_N_m * dDefCalc_L_mm ^ 3) / dDefCalc_I_Calc_cm4 / dDefCalc_EModul) / 6 / 10000000 * (180 / Math.PI)
                    '-----------------------------------------------------------
                    If dDefCalc_XPos_mm > dDefCalc_L_mm Then
                        nErrTrg = 2
                        GoTo Trg_Err
                    End If
                    ' Reached only after the XPos check, so a position beyond L stops the run
                    ' after the main results are already stored in the fields but before the grid
                    ' shows them.
                    dDefCalc_Eta_XPos_mm = (dDefCalc_q_N_m * dDefCalc_XPos_mm ^ 2 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 24) * (6 * dDefCalc_L_mm ^ 2 - 4 * dDefCalc_L_mm * dDefCalc_XPos_mm + dDefCalc_XPos_mm ^ 2) / 10000000
                    dDefCalc_alphaXPos = ((dDefCalc_q_N_m * dDefCalc_XPos_mm / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 6) * (3 * dDefCalc_L_mm ^ 2 - 3 * dDefCalc_L_mm * dDefCalc_XPos_mm + dDefCalc_XPos_mm ^ 2) / 10000000) * (180 / Math.PI)
                    '-----------------------------------------------------------
                Case 5
                    ' Self-weight and line load both use the 5/384 uniform-load deflection, and
                    ' the moment is q*L^2/8.
                    dDefCalc_Eta_G_mm = (5 / 384) * dDefCalc_FG_N * dDefCalc_L_mm ^ 3 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 10000

                    dDefCalc_F_N = dDefCalc_q_N_m * dDefCalc_L_mm / 1000

                    dDefCalc_Eta_F_mm = (5 / 384) * dDefCalc_F_N * dDefCalc_L_mm ^ 3 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 10000
                    dDefCalc_Eta_ges_mm = dDefCalc_Eta_G_mm + dDefCalc_Eta_F_mm
                    '-----------------------------------------------------------
                    dDefCalc_FA_N = (dDefCalc_FG_N + dDefCalc_F_N) / 2
                    dDefCalc_FB_N = dDefCalc_FA_N
                    '-----------------------------------------------------------
                    dDefCalc_Mbmax_Nm = dDefCalc_F_N * dDefCalc_L_mm / 8 / 1000
                    dDefCalc_SigmaBmax_N_mm2 = dDefCalc_Mbmax_Nm / dDefCalc_W_Calc_cm3
                    dDefCalc_alphaA = Math.Atan(((dDefCalc_F_N * dDefCalc_L_mm * dDefCalc_L_mm) / 24 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul) / 10000) * (180 / Math.PI)
                    dDefCalc_alphaB = dDefCalc_alphaA
                    '-----------------------------------------------------------
                    If dDefCalc_XPos_mm > dDefCalc_L_mm Then
                        nErrTrg = 2
                        GoTo Trg_Err
                    End If
                    ' Deflection at XPos uses the uniform-load shape q*x*(L^3 - 2*L*x^2 +
                    ' x^3)/(24EI); no slope at XPos is computed in this case.
                    dDefCalc_Eta_XPos_mm = (dDefCalc_q_N_m * dDefCalc_XPos_mm / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 24) * (dDefCalc_L_mm ^ 3 - 2 * dDefCalc_L_mm * dDefCalc_XPos_mm ^ 2 + dDefCalc_XPos_mm ^ 3) / 10000000
                    '-----------------------------------------------------------
                Case 6  ' Beidseitig eingespannt
                    ' Both loads use the 1/384 coefficient and the moment is q*L^2/12; no slope
                    ' angles are computed.
                    dDefCalc_Eta_G_mm = dDefCalc_FG_N * dDefCalc_L_mm ^ 3 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 384 / 10000
                    dDefCalc_F_N = dDefCalc_q_N_m * dDefCalc_L_mm / 1000
                    dDefCalc_Eta_F_mm = dDefCalc_F_N * dDefCalc_L_mm ^ 3 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 384 / 10000
                    dDefCalc_Eta_ges_mm = dDefCalc_Eta_G_mm + dDefCalc_Eta_F_mm
                    '-----------------------------------------------------------
                    dDefCalc_FA_N = (dDefCalc_FG_N + dDefCalc_F_N) / 2
                    dDefCalc_FB_N = dDefCalc_FA_N
                    '-----------------------------------------------------------
                    dDefCalc_Mbmax_Nm = dDefCalc_F_N * dDefCalc_L_mm / 12 / 1000
                    dDefCalc_SigmaBmax_N_mm2 = dDefCalc_Mbmax_Nm / dDefCalc_W_Calc_cm3
                    '-----------------------------------------------------------
                Case Else
                    ' Every index not listed above, including 0 and -1 when nothing is selected,
                    ' lands here: self-weight uses 1/8 and the point load uses F*L^3/(3EI), with a
                    ' single support force FA and a moment of F*L.
                    dDefCalc_Eta_G_mm = dDefCalc_FG_N * dDefCalc_L_mm ^ 3 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 8 / 10000
                    dDefCalc_Eta_F_mm = dDefCalc_F_N * dDefCalc_L_mm ^ 3 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 3 / 10000
                    dDefCalc_Eta_ges_mm = dDefCalc_Eta_G_mm + dDefCalc_Eta_F_mm
                    '-----------------------------------------------------------
                    dDefCalc_FA_N = dDefCalc_FG_N + dDefCalc_F_N
                    '-----------------------------------------------------------
                    dDefCalc_Mbmax_Nm = dDefCalc_F_N * dDefCalc_L_mm / 1000
                    dDefCalc_SigmaBmax_N_mm2 = dDefCalc_Mbmax_Nm / dDefCalc_W_Calc_cm3
                    ' The slope is F*L^2/(2EI) converted to degrees without Atan.
                    dDefCalc_alphaA = dDefCalc_F_N * dDefCalc_L_mm ^ 2 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 2 / 10000 * (180 / Math.PI)
                    '-----------------------------------------------------------
                    If dDefCalc_XPos_mm > dDefCalc_L_mm Then
                        nErrTrg = 2
                        GoTo Trg_Err
                    End If
                    ' Deflection and slope at XPos use the point-load shapes F*x^2*(3L - x)/(6EI)
                    ' and F*x*(2L - x)/(2EI).
                    dDefCalc_Eta_XPos_mm = dDefCalc_F_N * dDefCalc_XPos_mm ^ 2 / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 6 * (3 * dDefCalc_L_mm - dDefCalc_XPos_mm) / 10000
                    dDefCalc_alphaXPos = (dDefCalc_F_N * dDefCalc_XPos_mm / dDefCalc_I_Calc_cm4 / dDefCalc_EModul / 2 * (2 * dDefCalc_L_mm - dDefCalc_XPos_mm) / 10000) * (180 / Math.PI)
                    '-----------------------------------------------------------
            End Select
        End If
' Also reached when I, W or E is zero, in which case the grid shows the zeroed results.
Trg_OK:
        '-----------------------------------------------------------
        Fill_DGV_Results()
        '-----------------------------------------------------------
        If dDefCalc_m_kg > 0 Then
            ' The buttons are enabled only when a positive mass was computed; nothing here
            ' disables them, so they keep their earlier state otherwise.
            Button_Copy.Enabled = True
            Button_Print.Enabled = True
        End If
        '-----------------------------------------------------------
        Exit Sub
        '-----------------------------------------------------------
Trg_Err:
        '-----------------------------------------------------------
        Select Case nErrTrg
            ' For each error code the matching text box gets focus with its text selected, then
            ' sLX_MSG supplies the message text from column 2 and the title from column 1.
            Case 1
                TextBox_ForcePos.Focus()
                TextBox_ForcePos.SelectAll()
                MsgBox(sLX_MSG(66, 2), vbOKOnly + vbCritical, sLX_MSG(66, 1))
            Case 2
                TextBox_XPos.Focus()
                TextBox_XPos.SelectAll()
                MsgBox(sLX_MSG(67, 2), vbOKOnly + vbCritical, sLX_MSG(67, 1))
            Case 3
                TextBox_Dzul.Focus()
                TextBox_Dzul.SelectAll()
                MsgBox(sLX_MSG(68, 2), vbOKOnly + vbCritical, sLX_MSG(68, 1))
            Case 4
                TextBox_Length.Focus()
                TextBox_Length.SelectAll()
                MsgBox(sLX_MSG(65, 2), vbOKOnly + vbCritical, sLX_MSG(65, 1))
            Case Else
        End Select
        '-----------------------------------------------------------
    End Sub

#End Region

End Class

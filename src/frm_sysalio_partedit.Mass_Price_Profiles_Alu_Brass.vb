' Works out a part's mass, unit price and angled cutting losses for the part editor and lets
' profile radio buttons choose which profile row is used. Show_Mass_Price_CutLoss reads the length
' and the two cut angles from text boxes. It takes its source figures from a general bar row in
' diagram view, or from the per-family profile tables in edit view. It writes its results to
' labels and to the shared fields dEMasse, dEMasse_HGW, dEPreis_EUR, dPE_CuttingLoss_Alpha and
' dPE_CuttingLoss_Beta. The Alu, Brass and Cus radio handlers all write the same iAuswahl index,
' then call Show_ProfilData, so the most recently checked button decides the row.
Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#Region "Calculations"

    ''' <summary>
    ''' Recalculates everything from the current form state each time it runs, so it can be called
    ''' repeatedly without side effects building up. It needs iPartEditViewMode, sHAuswahl, iAuswahl
    ''' and the profile tables to be set first.
    ''' </summary>
    Private Sub Show_Mass_Price_CutLoss()

        ' Every figure starts at zero. Any path that skips a table lookup, such as an unmatched
        ' view mode, an unmatched family or a pointer of zero, therefore produces zero mass, zero
        ' price and zero cut loss rather than stale values.
        Dim dMass_kg As Decimal = 0, dMass_kg_HGW As Decimal = 0, dBasicPrice As Decimal = 0, ipPriceUnit As Integer = 0, dPrice_pMT As Decimal = 0, dCutLoss As Decimal = 0, dEPreis_Wert As Decimal = 0

        ' Val parses only the leading numeric part of the text, so an empty or non-numeric length
        ' becomes 0. Every mass and price below then comes out as 0, and the value is stored in
        ' the module field for other code to read.
        mdl_sysalio_dim.dPE_Length_mm = Val(TextBox_Length.Text)
        ' These are Decimal, while Val returns Double, so the angle text is converted on
        ' assignment further down.
        Dim Alpha_Value As Decimal
        Dim Beta_Value As Decimal

        ' The view mode selects both the panel layout and the source of the figures. A mode other
        ' than 0 or 1 leaves the layout unchanged and all figures at zero.
        Select Case iPartEditViewMode
            Case 0 'view diagram
                ' In diagram view the narrower panel holds only the HGW mass label, which is moved
                ' left into the gap left by the hidden plain mass label.
                Panel_EMasse.Width = 240
                Panel_EMasse.BackgroundImage = My.Resources.input_305x22
                Label_EMasse_kg_HGW.Left = 102
                ' dMass_kg is never read in this branch, so the plain mass would always show
                ' 0.000; hiding the label avoids showing that.
                Label_EMasse_kg.Visible = False
                Label_Div_Mass.Visible = False


                ' Profil aus allgemeine Stamm.
                dBasicPrice = Val(sStBar_Profil_Typ(4))
                ipPriceUnit = iStdBar_PriceUnitPointerSYSALIO
                ipPriceUnit = Val(sStBar_Profil_Typ(5))
                ' In the general bar row, column 6 is read as the HGW mass and column 9 as the cut
                ' loss. The edit-view tables place the plain mass in column 6 and the HGW mass in
                ' column 7.
                dMass_kg_HGW = Val(sStBar_Profil_Typ(6))
                dCutLoss = Val(sStBar_Profil_Typ(9))
            Case 1  ' view Edit
                ' The wider panel fits both mass labels side by side, with the divider label shown
                ' between them.
                Panel_EMasse.Width = 400
                Panel_EMasse.BackgroundImage = My.Resources.input_400x22
                Label_EMasse_kg_HGW.Left = 267
                Label_EMasse_kg.Visible = True
                Label_Div_Mass.Visible = True


                ' Each family code reads its own table set with the same column layout: 4 basic
                ' price, 5 price unit, 6 mass, 7 HGW mass, 9 cut loss. Codes other than "2", "4",
                ' "7", "8" and "9" leave every figure at zero.
                Select Case sHAuswahl
                    Case "2" ' Profil kann jedes Profil sein
                        ' Profil aus Stamm Profile (Shearing Profile, Channel Profile, VA-Profile, Aluminum & Brass Profile)

                        If Int(iSProfil_GeoPointer(iAuswahl)) > 0 Then
                            ' The flat row index is (geo pointer - 1) * material count + material
                            ' pointer. For example, geo 3, four materials and material 2 give 2 * 4 +
                            ' 2 = 10. A geo pointer of 0 or less skips this lookup, so the figures
                            ' stay at their zero start and labels, module fields and warnings are
                            ' still updated.
                            Dim iTypRow As Integer = Int(iSProfil_GeoPointer(iAuswahl) - 1) * Int(iSProfil_MatAnz(iAuswahl)) + Int(iSProfil_MatPointer(iAuswahl))
                            dBasicPrice = Val(sSProfil_Typ(iAuswahl, iTypRow, 4))
                            ipPriceUnit = Val(sSProfil_Typ(iAuswahl, iTypRow, 5))
                            dMass_kg = Val(sSProfil_Typ(iAuswahl, iTypRow, 6))
                            dMass_kg_HGW = Val(sSProfil_Typ(iAuswahl, iTypRow, 7))
                            dCutLoss = Val(sSProfil_Typ(iAuswahl, iTypRow, 9))
                        End If

                    Case "4"
                        ' Same flat row index and zero-pointer guard as family "2", applied to the
                        ' sCProfil tables.
                        If Int(iCProfil_GeoPointer(iAuswahl)) > 0 Then
                            Dim iTypRow As Integer = Int(iCProfil_GeoPointer(iAuswahl) - 1) * Int(iCProfil_MatAnz(iAuswahl)) + Int(iCProfil_MatPointer(iAuswahl))
                            dBasicPrice = Val(sCProfil_Typ(iAuswahl, iTypRow, 4))
                            ipPriceUnit = Val(sCProfil_Typ(iAuswahl, iTypRow, 5))
                            dMass_kg = Val(sCProfil_Typ(iAuswahl, iTypRow, 6))
                            dMass_kg_HGW = Val(sCProfil_Typ(iAuswahl, iTypRow, 7))
                            dCutLoss = Val(sCProfil_Typ(iAuswahl, iTypRow, 9))
                        End If

                    Case "7"
                        ' Same lookup pattern against the sVAProfil tables; a geo pointer of 0 or
                        ' below leaves the figures at zero.
                        If Int(iVAProfil_GeoPointer(iAuswahl)) > 0 Then
                            Dim iTypRow As Integer = Int(iVAProfil_GeoPointer(iAuswahl) - 1) * Int(iVAProfil_MatAnz(iAuswahl)) + Int(iVAProfil_MatPointer(iAuswahl))
                            dBasicPrice = Val(sVAProfil_Typ(iAuswahl, iTypRow, 4))
                            ipPriceUnit = Val(sVAProfil_Typ(iAuswahl, iTypRow, 5))
                            dMass_kg = Val(sVAProfil_Typ(iAuswahl, iTypRow, 6))
                            dMass_kg_HGW = Val(sVAProfil_Typ(iAuswahl, iTypRow, 7))
                            dCutLoss = Val(sVAProfil_Typ(iAuswahl, iTypRow, 9))
                        End If
                    Case "8"
                        ' Same lookup pattern against the sAluProfil tables, with iAuswahl set by
                        ' the Alu radio buttons below.
                        If Int(iAluProfil_GeoPointer(iAuswahl)) > 0 Then
                            Dim iTypRow As Integer = Int(iAluProfil_GeoPointer(iAuswahl) - 1) * Int(iAluProfil_MatAnz(iAuswahl)) + Int(iAluProfil_MatPointer(iAuswahl))
                            dBasicPrice = Val(sAluProfil_Typ(iAuswahl, iTypRow, 4))
                            ipPriceUnit = Val(sAluProfil_Typ(iAuswahl, iTypRow, 5))
                            dMass_kg = Val(sAluProfil_Typ(iAuswahl, iTypRow, 6))
                            dMass_kg_HGW = Val(sAluProfil_Typ(iAuswahl, iTypRow, 7))
                            dCutLoss = Val(sAluProfil_Typ(iAuswahl, iTypRow, 9))
                        End If
                    Case "9"
                        ' Same lookup pattern against the sBrassProfil tables, with iAuswahl set
                        ' by the Brass radio buttons below.
                        If Int(iBrassProfil_GeoPointer(iAuswahl)) > 0 Then
                            Dim iTypRow As Integer = Int(iBrassProfil_GeoPointer(iAuswahl) - 1) * Int(iBrassProfil_MatAnz(iAuswahl)) + Int(iBrassProfil_MatPointer(iAuswahl))
                            dBasicPrice = Val(sBrassProfil_Typ(iAuswahl, iTypRow, 4))
                            ipPriceUnit = Val(sBrassProfil_Typ(iAuswahl, iTypRow, 5))
                            dMass_kg = Val(sBrassProfil_Typ(iAuswahl, iTypRow, 6))
                            dMass_kg_HGW = Val(sBrassProfil_Typ(iAuswahl, iTypRow, 7))
                            dCutLoss = Val(sBrassProfil_Typ(iAuswahl, iTypRow, 9))
                        End If

                End Select
                ' Only in edit view, a general cut allowance replaces the table cut loss, whatever
                ' family was looked up. Diagram view always keeps the value from the general bar
                ' row.
                If bUse_CutAdd_General Then
                    dCutLoss = dCutAdd_General
                End If
        End Select


        ' **** Mass mm/kg
        dEMasse = Math.Round(dMass_kg * dPE_Length_mm / 1000D, 3)
        Label_EMasse_kg.Text = dEMasse.ToString("f3")

        ' **** Mass mm/kg (laut Stamm schneiden)
        dEMasse_HGW = Math.Round(dMass_kg_HGW * dPE_Length_mm / 1000D, 3) 'HGW
        ' The same formula is applied to the HGW mass, and this is the mass that every price
        ' branch below uses.
        Label_EMasse_kg_HGW.Text = dEMasse_HGW.ToString("f3")


        dPrice_pMT = 0
        ' A basic price of zero or less, or a price unit with no matching case, leaves the price
        ' at zero. The units form blocks of three (kilogram, metre, piece): 1 to 3 use the price
        ' as is, and 7 to 9, 13 to 15, 19 to 21 and 25 to 27 divide by column 2 of currency rows
        ' 2, 3, 4 and 5.
        If dBasicPrice > 0 Then
            Select Case ipPriceUnit

                Case 1 ' per Kilogram
                    ' For example, HGW mass 1.2, length 2500 mm and basic price 4 give 1.2 × 2.5 ×
                    ' 4 = 12.
                    dPrice_pMT = dMass_kg_HGW * dPE_Length_mm / 1000 * dBasicPrice

                Case 2 ' per Metre
                    ' Same product as unit 1, divided once more by 1000, so the same inputs give
                    ' 0.012.
                    dPrice_pMT = dMass_kg_HGW * dPE_Length_mm / 1000 * dBasicPrice / 1000

                Case 3 ' per Piece
                    ' Depends on length only, not mass: 2500 mm at basic price 4 gives 2.5 × 4 =
                    ' 10.
                    dPrice_pMT = dPE_Length_mm / 1000 * dBasicPrice

                Case 7 ' per Kilogram
                    ' Unit 7 is unit 1 divided by the factor in currency row 2. With a factor of
                    ' 2, the example above gives 12 / 2 = 6.
                    dPrice_pMT = dMass_kg_HGW * dPE_Length_mm / 1000 * dBasicPrice / Val(sCurrencyField(2, 2))

                Case 8 ' per Metre
                    dPrice_pMT = dMass_kg_HGW * dPE_Length_mm / 1000 * dBasicPrice / 1000 / Val(sCurrencyField(2, 2))

                Case 9 ' per Piece
                    dPrice_pMT = dPE_Length_mm / 1000 * dBasicPrice / Val(sCurrencyField(2, 2))

                Case 13 ' per Kilogram
                    ' Units 13 to 15 repeat the kilogram, metre and piece formulas, divided by the
                    ' factor in currency row 3.
                    dPrice_pMT = dMass_kg_HGW * dPE_Length_mm / 1000 * dBasicPrice / Val(sCurrencyField(3, 2))
                Case 14 ' per Metre
                    dPrice_pMT = dMass_kg_HGW * dPE_Length_mm / 1000 * dBasicPrice / 1000 / Val(sCurrencyField(3, 2))
                Case 15 ' per Piece
                    dPrice_pMT = dPE_Length_mm / 1000 * dBasicPrice / Val(sCurrencyField(3, 2))
                Case 19 ' per Kilogram
                    ' Units 19 to 21 repeat the three formulas, divided by the factor in currency
                    ' row 4.
                    dPrice_pMT = dMass_kg_HGW * dPE_Length_mm / 1000 * dBasicPrice / Val(sCurrencyField(4, 2))
                Case 20 ' per Metre
                    dPrice_pMT = dMass_kg_HGW * dPE_Length_mm / 1000 * dBasicPrice / 1000 / Val(sCurrencyField(4, 2))
                Case 21 ' per Piece
                    dPrice_pMT = dPE_Length_mm / 1000 * dBasicPrice / Val(sCurrencyField(4, 2))
                Case 25 ' per Kilogram
                    ' Units 25 to 27 repeat the three formulas, divided by the factor in currency
                    ' row 5.
                    dPrice_pMT = dMass_kg_HGW * dPE_Length_mm / 1000 * dBasicPrice / Val(sCurrencyField(5, 2))
                Case 26 ' per Metre
                    dPrice_pMT = dMass_kg_HGW * dPE_Length_mm / 1000 * dBasicPrice / 1000 / Val(sCurrencyField(5, 2))
                Case 27 ' per Piece
                    dPrice_pMT = dPE_Length_mm / 1000 * dBasicPrice / Val(sCurrencyField(5, 2))
            End Select
        End If

        ' Keeps the price before the display currency factor is applied, unrounded, in the shared
        ' field. The label below shows the converted, rounded value instead.
        dEPreis_EUR = dPrice_pMT


        ' Multiplies by column 2 of the currency row chosen by iCurrencyPointer and rounds to two
        ' places. For example, 12 × 1.1 gives 13.20.
        dEPreis_Wert = Math.Round(CDbl(dPrice_pMT) * Val(sCurrencyField(iCurrencyPointer, 2)), 2)

        Label_EPreis_Wert.Text = dEPreis_Wert.ToString("f2")

        ' Angles are in degrees; Val turns empty or non-numeric text into 0.
        Alpha_Value = Val(TextBox_Alpha.Text)
        Beta_Value = Val(TextBox_Beta.Text)

        ' The cut loss is divided by the cosine of the angle after converting degrees to radians,
        ' so a slanted cut consumes more. At 0° the loss is unchanged, and at 60° it doubles,
        ' because cos 60° = 0.5. A cut loss of 3 at 60° gives 6.000.
        dPE_CuttingLoss_Alpha = CDbl(dCutLoss) / Math.Cos(CDbl(Alpha_Value) * Math.PI / 180)
        dPE_CuttingLoss_Beta = CDbl(dCutLoss) / Math.Cos(CDbl(Beta_Value) * Math.PI / 180)

        ' Shown with three decimals, matching the mass labels.
        Label_ECuttingLoss_Alpha.Text = dPE_CuttingLoss_Alpha.ToString("f3")
        Label_ECuttingLoss_Beta.Text = dPE_CuttingLoss_Beta.ToString("f3")

        ' The warning appears only above 60°, where the cut loss grows past twice its base value;
        ' exactly 60° shows no warning.
        If Alpha_Value > 60 Then
            PictureBox_Warning_Alpha.Visible = True
        Else
            PictureBox_Warning_Alpha.Visible = False
        End If
        ' Same threshold and behaviour for the second angle.
        If Beta_Value > 60 Then
            PictureBox_Warning_Beta.Visible = True
        Else
            PictureBox_Warning_Beta.Visible = False
        End If


    End Sub

#End Region

#End Region


#Region "Form - Profiles"
    ''' <summary>
    ''' CheckedChanged fires both for the button being cleared and for the one being set. The
    ''' Checked test makes only the newly selected button act, so Show_ProfilData runs once per
    ''' selection. The Alu buttons map to indexes 1 to 16.
    ''' </summary>
    Private Sub RadioButtonAlu1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu1.CheckedChanged
        If RadioButtonAlu1.Checked Then
            iAuswahl = 1
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu2.CheckedChanged
        If RadioButtonAlu2.Checked Then
            iAuswahl = 2
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu3.CheckedChanged
        If RadioButtonAlu3.Checked Then
            iAuswahl = 3
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu4.CheckedChanged
        If RadioButtonAlu4.Checked Then
            iAuswahl = 4
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu5.CheckedChanged
        If RadioButtonAlu5.Checked Then
            iAuswahl = 5
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu6.CheckedChanged
        If RadioButtonAlu6.Checked Then
            iAuswahl = 6
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu7.CheckedChanged
        If RadioButtonAlu7.Checked Then
            iAuswahl = 7
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu8.CheckedChanged
        If RadioButtonAlu8.Checked Then
            iAuswahl = 8
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu9.CheckedChanged
        If RadioButtonAlu9.Checked Then
            iAuswahl = 9
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu10.CheckedChanged
        If RadioButtonAlu10.Checked Then
            iAuswahl = 10
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu11.CheckedChanged
        If RadioButtonAlu11.Checked Then
            iAuswahl = 11
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu12.CheckedChanged
        If RadioButtonAlu12.Checked Then
            iAuswahl = 12
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu13.CheckedChanged
        If RadioButtonAlu13.Checked Then
            iAuswahl = 13
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu14.CheckedChanged
        If RadioButtonAlu14.Checked Then
            iAuswahl = 14
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu15.CheckedChanged
        If RadioButtonAlu15.Checked Then
            iAuswahl = 15
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonAlu16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAlu16.CheckedChanged
        If RadioButtonAlu16.Checked Then
            iAuswahl = 16
            Call Show_ProfilData()
        End If
    End Sub

    ' Brass Profil
    Private Sub RadioButtonBrass1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass1.CheckedChanged
        ' The Brass buttons use the same pattern for indexes 1 to 18 and overwrite the same
        ' iAuswahl as the Alu and Cus buttons.
        If RadioButtonBrass1.Checked Then
            iAuswahl = 1
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonBrass2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass2.CheckedChanged
        If RadioButtonBrass2.Checked Then
            iAuswahl = 2
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonBrass3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass3.CheckedChanged
        If RadioButtonBrass3.Checked Then
            iAuswahl = 3
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonBrass4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass4.CheckedChanged
        If RadioButtonBrass4.Checked Then
            iAuswahl = 4
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonBrass5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass5.CheckedChanged
        If RadioButtonBrass5.Checked Then
            iAuswahl = 5
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonBrass6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass6.CheckedChanged
        If RadioButtonBrass6.Checked Then
            iAuswahl = 6
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonBrass7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass7.CheckedChanged
        If RadioButtonBrass7.Checked Then
            iAuswahl = 7
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonBrass8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass8.CheckedChanged
        If RadioButtonBrass8.Checked Then
            iAuswahl = 8
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonBrass9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass9.CheckedChanged
        If RadioButtonBrass9.Checked Then
            iAuswahl = 9
            Call Show_ProfilData()
        End If
    End Sub
    Private Sub RadioButtonBrass10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass10.CheckedChanged
        If RadioButtonBrass10.Checked Then
            iAuswahl = 10
            Call Show_ProfilData()
        End If
    End Sub
    Private Sub RadioButtonBrass11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass11.CheckedChanged
        If RadioButtonBrass11.Checked Then
            iAuswahl = 11
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonBrass12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass12.CheckedChanged
        If RadioButtonBrass12.Checked Then
            iAuswahl = 12
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonBrass13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass13.CheckedChanged
        If RadioButtonBrass13.Checked Then
            iAuswahl = 13
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonBrass14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass14.CheckedChanged
        If RadioButtonBrass14.Checked Then
            iAuswahl = 14
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonBrass15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass15.CheckedChanged
        If RadioButtonBrass15.Checked Then
            iAuswahl = 15
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonBrass16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass16.CheckedChanged
        If RadioButtonBrass16.Checked Then
            iAuswahl = 16
            Call Show_ProfilData()
        End If
    End Sub
    Private Sub RadioButtonBrass17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass17.CheckedChanged
        If RadioButtonBrass17.Checked Then
            iAuswahl = 17
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonBrass18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonBrass18.CheckedChanged
        If RadioButtonBrass18.Checked Then
            iAuswahl = 18
            Call Show_ProfilData()
        End If
    End Sub
    ''' <summary>
    ''' The Cus buttons map to indexes 1 to 26 through the same shared iAuswahl. Show_ProfilData
    ''' then runs with whichever index was set most recently.
    ''' </summary>
    Private Sub RadioButtonCus1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus1.CheckedChanged
        If RadioButtonCus1.Checked Then
            iAuswahl = 1
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus2.CheckedChanged
        If RadioButtonCus2.Checked Then
            iAuswahl = 2
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus3.CheckedChanged
        If RadioButtonCus3.Checked Then
            iAuswahl = 3
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus4.CheckedChanged
        If RadioButtonCus4.Checked Then
            iAuswahl = 4
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus5.CheckedChanged
        If RadioButtonCus5.Checked Then
            iAuswahl = 5
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus6.CheckedChanged
        If RadioButtonCus6.Checked Then
            iAuswahl = 6
            Call Show_ProfilData()
        End If

    End Sub

    Private Sub RadioButtonCus7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus7.CheckedChanged
        If RadioButtonCus7.Checked Then
            iAuswahl = 7
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus8.CheckedChanged
        If RadioButtonCus8.Checked Then
            iAuswahl = 8
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus9.CheckedChanged
        If RadioButtonCus9.Checked Then
            iAuswahl = 9
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus10.CheckedChanged
        If RadioButtonCus10.Checked Then
            iAuswahl = 10
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus11.CheckedChanged
        If RadioButtonCus11.Checked Then
            iAuswahl = 11
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus12.CheckedChanged
        If RadioButtonCus12.Checked Then
            iAuswahl = 12
            Call Show_ProfilData()
        End If

    End Sub

    Private Sub RadioButtonCus13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus13.CheckedChanged
        If RadioButtonCus13.Checked Then
            iAuswahl = 13
            Call Show_ProfilData()
        End If

    End Sub

    Private Sub RadioButtonCus14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus14.CheckedChanged
        If RadioButtonCus14.Checked Then
            iAuswahl = 14
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus15.CheckedChanged
        If RadioButtonCus15.Checked Then
            iAuswahl = 15
            Call Show_ProfilData()
        End If
    End Sub

    Private Sub RadioButtonCus16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus16.CheckedChanged
        If RadioButtonCus16.Checked Then
            iAuswahl = 16
            Call Show_ProfilData()
        End If

    End Sub

    Private Sub RadioButtonCus17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus17.CheckedChanged
        If RadioButtonCus17.Checked Then
            iAuswahl = 17
            Call Show_ProfilData()
        End If

    End Sub

    Private Sub RadioButtonCus18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus18.CheckedChanged
        If RadioButtonCus18.Checked Then
            iAuswahl = 18
            Call Show_ProfilData()
        End If

    End Sub

    Private Sub RadioButtonCus19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus19.CheckedChanged
        If RadioButtonCus19.Checked Then
            iAuswahl = 19
            Call Show_ProfilData()
        End If

    End Sub

    Private Sub RadioButtonCus20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus20.CheckedChanged
        If RadioButtonCus20.Checked Then
            iAuswahl = 20
            Call Show_ProfilData()
        End If

    End Sub

    Private Sub RadioButtonCus21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus21.CheckedChanged
        If RadioButtonCus21.Checked Then
            iAuswahl = 21
            Call Show_ProfilData()
        End If

    End Sub

    Private Sub RadioButtonCus22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus22.CheckedChanged
        If RadioButtonCus22.Checked Then
            iAuswahl = 22
            Call Show_ProfilData()
        End If

    End Sub

    Private Sub RadioButtonCus23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus23.CheckedChanged
        If RadioButtonCus23.Checked Then
            iAuswahl = 23
            Call Show_ProfilData()
        End If

    End Sub

    Private Sub RadioButtonCus24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus24.CheckedChanged
        If RadioButtonCus24.Checked Then
            iAuswahl = 24
            Call Show_ProfilData()
        End If

    End Sub

    Private Sub RadioButtonCus25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus25.CheckedChanged
        If RadioButtonCus25.Checked Then
            iAuswahl = 25
            Call Show_ProfilData()
        End If

    End Sub

    ''' <summary>
    ''' Highest index in any group; tables read through iAuswahl need room for index 26 when this
    ''' button is used.
    ''' </summary>
    Private Sub RadioButtonCus26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCus26.CheckedChanged
        If RadioButtonCus26.Checked Then
            iAuswahl = 26
            Call Show_ProfilData()
        End If

    End Sub


#End Region

End Class

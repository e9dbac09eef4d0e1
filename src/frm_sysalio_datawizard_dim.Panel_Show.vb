' Lays out the dimension-entry rows of the data wizard form from shared arrays filled before it
' runs. Panel_Show walks rows 1 to 30 in order, and row k is built only when iDW_GeoAnz exceeds k,
' so iDW_GeoAnz is one more than the number of rows shown. For each row it reads a type code,
' fills the caption and unit label from sDW_GeoTypUnit or sTechnical_Values, shows the row panel
' and stores the code in iDW_Dim_Typ. It then decides whether the row's picture box marks the
' value as auto-calculated and locks its text box, first by type code and, from row 2 on, by the
' standard-test-object settings.
Partial Public Class frm_sysalio_datawizard_dim
    Inherits System.Windows.Forms.Form

#Region "vArbeitsverzeichnis/Dimensionierung/GUI: Eingabe der Dimensionen abhängig vom Prüfling"
    ''' <summary>
    ''' Must run after sDW_GeoTypUnit, sTechnical_Values, iDW_GeoAnz, iDW_AutoCalc and the
    ''' iDW_Standard and iDW_AqTyp settings are filled, because every row reads them and none of
    ''' them is checked here. Row panels are only ever shown, never hidden, so a row at or beyond
    ''' iDW_GeoAnz keeps whatever Visible state its panel already had. An out-of-range index into
    ''' any of these arrays raises IndexOutOfRangeException, and the rows after it are then not
    ''' built.
    ''' </summary>
    Private Sub Panel_Show()
        ' Shared by all rows. Each block assigns it from its own sDW_GeoTypUnit column before
        ' reading it, so no row sees the previous row's code.
        Dim idimension As Integer = 0

        ' Row 1 needs iDW_GeoAnz of at least 2, so a value of 1 or less builds no row at all.
        ' Unlike rows 2 to 30, row 1 has no standard-test-object override, so only the type-code
        ' rule decides whether it is locked.
        If iDW_GeoAnz > 1 Then
            'LL 1
            With TextBox_Dim1
                'Geometriebreite
                .Width = 95

                ' Column k of sDW_GeoTypUnit describes row k: entry 0 holds the type code as text,
                ' and entries 1 to 3 hold the caption parts and the unit. Val reads the leading
                ' number, so '12 mm' gives 12. The Double it returns is converted to Integer, so a
                ' fraction such as '3.6' becomes 4.
                idimension = Val(Trim(sDW_GeoTypUnit(0, 1)))

                ' Code 1 takes the caption and unit from the row's own column. Code 2 shows a
                ' caption with no unit. Any other code is used as an index into sTechnical_Values.
                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        ' The caption is entry 1 and entry 2 joined by one space, with a trailing
                        ' colon. Entry 3 goes to the unit label beside the box.
                        Me.Label_Dim1.Text = sDW_GeoTypUnit(1, 1) & " " & sDW_GeoTypUnit(2, 1) & ":"
                        ULabel_Dim1.Text = sDW_GeoTypUnit(3, 1)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim1.Text = sDW_GeoTypUnit(1, 1) & ":"
                        ' Only this branch hides the unit label, widens the box from 95 to 150 and
                        ' left-aligns it. The other branches never set the unit label's Visible or
                        ' the box's TextAlign, so those keep their previous values.
                        Me.ULabel_Dim1.Visible = False
                        TextBox_Dim1.Width = 150
                        TextBox_Dim1.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        ' For other codes the code itself is the first index into
                        ' sTechnical_Values: entries 1 and 2 form the caption and entry 3 the
                        ' unit. For example, code 12 reads sTechnical_Values(12, 1) to (12, 3).
                        ' Val returns 0 for text that does not start with a number, so such text
                        ' also lands in this branch.
                        Me.Label_Dim1.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim1.Text = sTechnical_Values(idimension, 3)
                End Select

                ' The panel is shown in every branch. Right after this, iDW_Dim_Typ(1) receives
                ' the same code and keeps it after the method ends.
                Me.Panel_Dim1.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(1) = idimension

            End With

            'AutoCalc
            With PictureBox1
                ' Starting hidden means only the type match below can show the marker for row 1.
                ' The text box is only ever disabled in this part, never re-enabled, so a box
                ' disabled by an earlier call stays disabled.
                .visible = False
                ' The tooltip text is set whether or not the marker ends up visible.
                ToolTip1.SetToolTip(PictureBox1, sLX_DataWizard_Dim(5))

                ' Two codes can lock a row: code 12 goes with flag iDW_AutoCalc(1) and code 46
                ' with iDW_AutoCalc(2). A flag equal to 1 shows the marker and disables typing,
                ' while any other flag value or code leaves the marker hidden. Example: code 46
                ' with iDW_AutoCalc(2) = 1 locks the row, but code 46 with only iDW_AutoCalc(1) =
                ' 1 does not.
                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox1.Visible = True
                            TextBox_Dim1.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox1.Visible = True
                            TextBox_Dim1.Enabled = False
                        End If
                End Select
            End With

        End If 'Ende LL 1

        ' Row 2 is built from iDW_GeoAnz = 3 upward. It repeats the row 1 steps with column 2 of
        ' sDW_GeoTypUnit and the controls ending in 2, and it is the first row that also applies
        ' the standard-test-object override after the type rule.
        If iDW_GeoAnz > 2 Then 'LL 2
            With TextBox_Dim2
                'Geometriebreite
                .Width = 95

                ' Same column lookup as row 1, now for column 2. The result replaces row 1's code
                ' in idimension.
                idimension = Val(Trim(sDW_GeoTypUnit(0, 2)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim2.Text = sDW_GeoTypUnit(1, 2) & " " & sDW_GeoTypUnit(2, 2) & ":"
                        ULabel_Dim2.Text = sDW_GeoTypUnit(3, 2)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim2.Text = sDW_GeoTypUnit(1, 2) & ":"
                        ' A code-2 row hides its unit label here, and nothing in this method shows
                        ' it again.
                        Me.ULabel_Dim2.Visible = False
                        TextBox_Dim2.Width = 150
                        TextBox_Dim2.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim2.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim2.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim2.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(2) = idimension

            End With


            'AutoCalc
            With PictureBox2
                .visible = False
                ToolTip1.SetToolTip(PictureBox2, sLX_DataWizard_Dim(5))

                ' Uses row 2's own code. This only sets a first lock state, which the
                ' standard-test-object check below may overwrite.
                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox2.Visible = True
                            TextBox_Dim2.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox2.Visible = True
                            TextBox_Dim2.Enabled = False
                        End If
                End Select

                'Standardprüfling dann reseten/ansonsten so lassen
                If iDW_Standard_Start < 3 And iDW_Standard_AqTyp > 0 Then
                    ' Reached only when iDW_Standard_Start is below 3 and iDW_Standard_AqTyp is
                    ' positive, and it then overrides the type rule. If iDW_AqTyp_AutoCalcEnd is
                    ' at most 2, the row is unlocked and the marker hidden. Otherwise the marker
                    ' is shown and the box locked, even when the code is neither 12 nor 46.
                    ' Example: Start 1, AqTyp 1 and AutoCalcEnd 4 lock row 2, while AutoCalcEnd 2
                    ' unlocks it.
                    If iDW_AqTyp_AutoCalcEnd < 3 Then
                        'reseten
                        .Visible = False
                        ' This is the only way a box is enabled again in this method, so a row
                        ' locked by an earlier call is freed only through this branch.
                        TextBox_Dim2.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim2.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 2

        ' Row 3 needs iDW_GeoAnz of at least 4. Rows 2 to 30 share one standard-case rule: when
        ' iDW_Standard_AqTyp > 0, row k is affected only if iDW_Standard_Start ≤ k, and it is
        ' locked when k < iDW_AqTyp_AutoCalcEnd and unlocked otherwise. Example: Start 3,
        ' AutoCalcEnd 5 and iDW_GeoAnz 8 lock rows 3 and 4 and unlock rows 5 to 7, while rows 1
        ' and 2 are left to the type rule.
        If iDW_GeoAnz > 3 Then 'LL 3
            With TextBox_Dim3
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 3)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim3.Text = sDW_GeoTypUnit(1, 3) & " " & sDW_GeoTypUnit(2, 3) & ":"
                        ULabel_Dim3.Text = sDW_GeoTypUnit(3, 3)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim3.Text = sDW_GeoTypUnit(1, 3) & ":"
                        Me.ULabel_Dim3.Visible = False
                        TextBox_Dim3.Width = 150
                        TextBox_Dim3.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        ' A default-branch code must be a valid first index of sTechnical_Values,
                        ' with entries 1 to 3 present for that index.
                        Me.Label_Dim3.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim3.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim3.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(3) = idimension

            End With


            'AutoCalc
            With PictureBox3
                .visible = False
                ToolTip1.SetToolTip(PictureBox3, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox3.Visible = True
                            TextBox_Dim3.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox3.Visible = True
                            TextBox_Dim3.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 4 And iDW_Standard_AqTyp > 0 Then
                    ' For row 3 both thresholds are 4. A Start of 3 or less brings the row into
                    ' scope; then an AutoCalcEnd of 3 or less unlocks it, and 4 or more locks it.
                    If iDW_AqTyp_AutoCalcEnd < 4 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim3.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim3.Enabled = False
                    End If
                End If

            End With
        End If 'Ende LL 3

        ' Row 4 appears from iDW_GeoAnz = 5. A value of 5 therefore shows exactly rows 1 to 4, and
        ' the checks for rows 5 to 30 all fail without touching their controls.
        If iDW_GeoAnz > 4 Then 'LL 4
            With TextBox_Dim4

                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 4)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim4.Text = sDW_GeoTypUnit(1, 4) & " " & sDW_GeoTypUnit(2, 4) & ":"
                        ULabel_Dim4.Text = sDW_GeoTypUnit(3, 4)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim4.Text = sDW_GeoTypUnit(1, 4) & ":"
                        Me.ULabel_Dim4.Visible = False
                        TextBox_Dim4.Width = 150
                        TextBox_Dim4.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim4.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim4.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim4.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(4) = idimension
            End With


            'AutoCalc
            With PictureBox4
                .visible = False
                ToolTip1.SetToolTip(PictureBox4, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox4.Visible = True
                            TextBox_Dim4.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox4.Visible = True
                            TextBox_Dim4.Enabled = False
                        End If
                End Select


                'Standardprüfling
                If iDW_Standard_Start < 5 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 5. Example: Start 2, AqTyp 3 and AutoCalcEnd 4 give 2 < 5, so the
                    ' row is in scope, and 4 < 5, so it is unlocked. The marker is hidden and the
                    ' box enabled even if code 12 with iDW_AutoCalc(1) = 1 had just locked it.
                    If iDW_AqTyp_AutoCalcEnd < 5 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim4.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim4.Enabled = False
                    End If
                End If

            End With
        End If 'Ende LL 4

        If iDW_GeoAnz > 5 Then 'LL 5
            With TextBox_Dim5

                'Geometriebreite
                .Width = 95

                ' Val stops at the first character that is not part of a number, so an entry such
                ' as '46;x' still selects the lock check for code 46.
                idimension = Val(Trim(sDW_GeoTypUnit(0, 5)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim5.Text = sDW_GeoTypUnit(1, 5) & " " & sDW_GeoTypUnit(2, 5) & ":"
                        ULabel_Dim5.Text = sDW_GeoTypUnit(3, 5)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim5.Text = sDW_GeoTypUnit(1, 5) & ":"
                        Me.ULabel_Dim5.Visible = False
                        TextBox_Dim5.Width = 150
                        TextBox_Dim5.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim5.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim5.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim5.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(5) = idimension
            End With


            'AutoCalc
            With PictureBox5
                .visible = False
                ToolTip1.SetToolTip(PictureBox5, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox5.Visible = True
                            TextBox_Dim5.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox5.Visible = True
                            TextBox_Dim5.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 6 And iDW_Standard_AqTyp > 0 Then
                    ' With Start 4, AqTyp 2 and AutoCalcEnd 7, row 5 falls in the locked range: 4
                    ' < 6, and 7 is not below 6, so the marker shows and the box is disabled.
                    If iDW_AqTyp_AutoCalcEnd < 6 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim5.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim5.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 5

        ' Row 6 needs iDW_GeoAnz above 6. Each block reads only its own column and controls, so
        ' the rows share nothing except the idimension variable, which is reassigned first.
        If iDW_GeoAnz > 6 Then 'LL 6
            With TextBox_Dim6

                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 6)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim6.Text = sDW_GeoTypUnit(1, 6) & " " & sDW_GeoTypUnit(2, 6) & ":"
                        ULabel_Dim6.Text = sDW_GeoTypUnit(3, 6)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim6.Text = sDW_GeoTypUnit(1, 6) & ":"
                        Me.ULabel_Dim6.Visible = False
                        TextBox_Dim6.Width = 150
                        TextBox_Dim6.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim6.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim6.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim6.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(6) = idimension
            End With


            'AutoCalc
            With PictureBox6
                .visible = False
                ToolTip1.SetToolTip(PictureBox6, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox6.Visible = True
                            TextBox_Dim6.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox6.Visible = True
                            TextBox_Dim6.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 7 And iDW_Standard_AqTyp > 0 Then
                    ' iDW_AqTyp_AutoCalcEnd works as an exclusive upper bound. With AutoCalcEnd 6,
                    ' row 6 is unlocked because 6 < 7, while row 5 with the same settings is
                    ' locked because 6 is not below 6.
                    If iDW_AqTyp_AutoCalcEnd < 7 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim6.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim6.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 6

        ' Row 7 appears from iDW_GeoAnz = 8.
        If iDW_GeoAnz > 7 Then 'LL 7
            With TextBox_Dim7

                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 7)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim7.Text = sDW_GeoTypUnit(1, 7) & " " & sDW_GeoTypUnit(2, 7) & ":"
                        ULabel_Dim7.Text = sDW_GeoTypUnit(3, 7)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim7.Text = sDW_GeoTypUnit(1, 7) & ":"
                        Me.ULabel_Dim7.Visible = False
                        TextBox_Dim7.Width = 150
                        TextBox_Dim7.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        ' If sTechnical_Values has no entry at this code, for example a code above
                        ' its upper bound, the lookup throws and rows 7 to 30 are not built.
                        Me.Label_Dim7.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim7.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim7.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(7) = idimension
            End With


            'AutoCalc
            With PictureBox7
                .visible = False
                ToolTip1.SetToolTip(PictureBox7, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox7.Visible = True
                            TextBox_Dim7.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox7.Visible = True
                            TextBox_Dim7.Enabled = False
                        End If
                End Select
                'Standardprüfling
                If iDW_Standard_Start < 8 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 8. A Start of 8 or more leaves row 7 to the type rule alone,
                    ' whatever AutoCalcEnd holds. The whole check is also skipped when
                    ' iDW_Standard_AqTyp is 0 or negative.
                    If iDW_AqTyp_AutoCalcEnd < 8 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim7.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim7.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 7

        ' Row 8 is reached once iDW_GeoAnz is 9 or more, and sDW_GeoTypUnit must then have at
        ' least column 8.
        If iDW_GeoAnz > 8 Then 'LL 8
            With TextBox_Dim8

                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 8)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim8.Text = sDW_GeoTypUnit(1, 8) & " " & sDW_GeoTypUnit(2, 8) & ":"
                        ULabel_Dim8.Text = sDW_GeoTypUnit(3, 8)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim8.Text = sDW_GeoTypUnit(1, 8) & ":"
                        ' The unit label is hidden here and never shown again in this method. A
                        ' row that once had a code-2 layout therefore keeps its unit label hidden
                        ' if a later call gives it a code-1 entry.
                        Me.ULabel_Dim8.Visible = False
                        TextBox_Dim8.Width = 150
                        TextBox_Dim8.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim8.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim8.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim8.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(8) = idimension
            End With


            'AutoCalc
            With PictureBox8
                .visible = False
                ToolTip1.SetToolTip(PictureBox8, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox8.Visible = True
                            TextBox_Dim8.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox8.Visible = True
                            TextBox_Dim8.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 9 And iDW_Standard_AqTyp > 0 Then
                    ' Example: Start 8, AqTyp 1 and AutoCalcEnd 8 give 8 < 9, so the row is in
                    ' scope, and 8 < 9 again, so it is unlocked. Whenever AutoCalcEnd is not above
                    ' Start, every row from the start row up is unlocked.
                    If iDW_AqTyp_AutoCalcEnd < 9 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim8.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim8.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 8

        ' Row 9 appears from iDW_GeoAnz = 10.
        If iDW_GeoAnz > 9 Then 'LL 9
            With TextBox_Dim9

                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 9)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim9.Text = sDW_GeoTypUnit(1, 9) & " " & sDW_GeoTypUnit(2, 9) & ":"
                        ULabel_Dim9.Text = sDW_GeoTypUnit(3, 9)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim9.Text = sDW_GeoTypUnit(1, 9) & ":"
                        Me.ULabel_Dim9.Visible = False
                        TextBox_Dim9.Width = 150
                        TextBox_Dim9.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim9.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim9.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim9.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(9) = idimension
            End With


            'AutoCalc
            With PictureBox9
                .visible = False
                ToolTip1.SetToolTip(PictureBox9, sLX_DataWizard_Dim(5))

                ' iDW_AutoCalc(1) is checked only for code 12 and iDW_AutoCalc(2) only for code
                ' 46. Both flags are read again for each row, so one flag locks every shown row
                ' that carries its code.
                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox9.Visible = True
                            TextBox_Dim9.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox9.Visible = True
                            TextBox_Dim9.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 10 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 10. Start 1, AqTyp 2 and AutoCalcEnd 12 lock row 9, and likewise
                    ' every shown row from 2 to 11.
                    If iDW_AqTyp_AutoCalcEnd < 10 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim9.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim9.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 9

        ' Row 10 needs iDW_GeoAnz of 11 or more. It follows the same steps as the earlier rows
        ' with column 10 and the controls ending in 10.
        If iDW_GeoAnz > 10 Then 'LL 10
            With TextBox_Dim10
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 10)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim10.Text = sDW_GeoTypUnit(1, 10) & " " & sDW_GeoTypUnit(2, 10) & ":"
                        ULabel_Dim10.Text = sDW_GeoTypUnit(3, 10)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim10.Text = sDW_GeoTypUnit(1, 10) & ":"
                        Me.ULabel_Dim10.Visible = False
                        TextBox_Dim10.Width = 150
                        TextBox_Dim10.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        ' For a code such as 7, the caption becomes sTechnical_Values(7, 1), a
                        ' space, sTechnical_Values(7, 2) and a colon, and the unit label gets
                        ' sTechnical_Values(7, 3).
                        Me.Label_Dim10.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim10.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim10.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(10) = idimension
            End With


            'AutoCalc
            With PictureBox10
                .visible = False
                ToolTip1.SetToolTip(PictureBox10, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox10.Visible = True
                            TextBox_Dim10.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox10.Visible = True
                            TextBox_Dim10.Enabled = False
                        End If
                End Select
                'Standardprüfling
                If iDW_Standard_Start < 11 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 11. Start 10 brings row 10 into scope, while Start 11 leaves it
                    ' out. With Start 10 and AutoCalcEnd 11, row 10 is the only locked row in the
                    ' standard range.
                    If iDW_AqTyp_AutoCalcEnd < 11 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim10.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim10.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 10


        ' Row 11 appears from iDW_GeoAnz = 12.
        If iDW_GeoAnz > 11 Then 'LL 11
            With TextBox_Dim11
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 11)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim11.Text = sDW_GeoTypUnit(1, 11) & " " & sDW_GeoTypUnit(2, 11) & ":"
                        ULabel_Dim11.Text = sDW_GeoTypUnit(3, 11)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim11.Text = sDW_GeoTypUnit(1, 11) & ":"
                        Me.ULabel_Dim11.Visible = False
                        TextBox_Dim11.Width = 150
                        TextBox_Dim11.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim11.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim11.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim11.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(11) = idimension
            End With


            'AutoCalc
            With PictureBox11
                ' Hiding the marker first clears the visual mark from an earlier call. The box
                ' itself stays disabled unless the standard-case branch below enables it.
                .visible = False
                ToolTip1.SetToolTip(PictureBox11, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox11.Visible = True
                            TextBox_Dim11.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox11.Visible = True
                            TextBox_Dim11.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 12 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 12. Example: Start 5, AqTyp 1 and AutoCalcEnd 15 give 5 < 12, and
                    ' 15 is not below 12, so row 11 is locked.
                    If iDW_AqTyp_AutoCalcEnd < 12 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim11.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim11.Enabled = False
                    End If
                End If

            End With
        End If 'Ende LL 11


        ' Row 12 is built when iDW_GeoAnz is at least 13. The lock rule below compares the type
        ' code read from column 12 with 12 and 46, not the row number.
        If iDW_GeoAnz > 12 Then ' LL 12
            With TextBox_Dim12
                'Geometriebreite
                .Width = 95
                idimension = Val(Trim(sDW_GeoTypUnit(0, 12)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim12.Text = sDW_GeoTypUnit(1, 12) & " " & sDW_GeoTypUnit(2, 12) & ":"
                        ULabel_Dim12.Text = sDW_GeoTypUnit(3, 12)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim12.Text = sDW_GeoTypUnit(1, 12) & ":"
                        Me.ULabel_Dim12.Visible = False
                        TextBox_Dim12.Width = 150
                        TextBox_Dim12.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim12.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim12.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim12.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(12) = idimension
            End With


            'AutoCalc
            With PictureBox12
                .visible = False
                ToolTip1.SetToolTip(PictureBox12, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox12.Visible = True
                            TextBox_Dim12.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox12.Visible = True
                            TextBox_Dim12.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 13 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 13. Start 12 and AutoCalcEnd 13: 12 < 13 brings the row into
                    ' scope, and 13 is not below 13, so it is locked.
                    If iDW_AqTyp_AutoCalcEnd < 13 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim12.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim12.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 12


        ' Row 13 needs iDW_GeoAnz above 13.
        If iDW_GeoAnz > 13 Then  'LL 13
            With TextBox_Dim13
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 13)))

                Select Case idimension
                    ' Case Is = 1 tests the same thing as Case 1. A code-1 row needs entries 1 to
                    ' 3 of its column, since all three are written to the labels.
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim13.Text = sDW_GeoTypUnit(1, 13) & " " & sDW_GeoTypUnit(2, 13) & ":"
                        ULabel_Dim13.Text = sDW_GeoTypUnit(3, 13)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim13.Text = sDW_GeoTypUnit(1, 13) & ":"
                        Me.ULabel_Dim13.Visible = False
                        TextBox_Dim13.Width = 150
                        TextBox_Dim13.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim13.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim13.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim13.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(13) = idimension
            End With


            'AutoCalc
            With PictureBox13
                .visible = False
                ToolTip1.SetToolTip(PictureBox13, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox13.Visible = True
                            TextBox_Dim13.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox13.Visible = True
                            TextBox_Dim13.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 14 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 14. When AqTyp is 0 the standard case is off for every row, so the
                    ' type rule alone decides the lock. Here, for example, Start 1 and AutoCalcEnd
                    ' 20 then change nothing.
                    If iDW_AqTyp_AutoCalcEnd < 14 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim13.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim13.Enabled = False
                    End If
                End If
            End With

        End If 'Ende LL 13


        ' Row 14 appears once iDW_GeoAnz reaches 15.
        If iDW_GeoAnz > 14 Then 'LL 14
            'Geo Breite
            With TextBox_Dim14
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 14)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim14.Text = sDW_GeoTypUnit(1, 14) & " " & sDW_GeoTypUnit(2, 14) & ":"
                        ULabel_Dim14.Text = sDW_GeoTypUnit(3, 14)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim14.Text = sDW_GeoTypUnit(1, 14) & ":"
                        Me.ULabel_Dim14.Visible = False
                        TextBox_Dim14.Width = 150
                        ' Left alignment is set only for code-2 rows, so other rows keep their
                        ' previous alignment.
                        TextBox_Dim14.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim14.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim14.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim14.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(14) = idimension
            End With


            'AutoCalc
            With PictureBox14
                .visible = False
                ToolTip1.SetToolTip(PictureBox14, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox14.Visible = True
                            TextBox_Dim14.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox14.Visible = True
                            TextBox_Dim14.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 15 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 15. Example: Start 14, AqTyp 4 and AutoCalcEnd 30 lock row 14 and
                    ' every shown row after it up to 29.
                    If iDW_AqTyp_AutoCalcEnd < 15 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim14.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim14.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 14


        ' Row 15 needs iDW_GeoAnz of 16 or more, and sDW_GeoTypUnit must then have column 15, or
        ' the lookup below throws.
        If iDW_GeoAnz > 15 Then 'LL 15
            'Geo Breite
            With TextBox_Dim15
                'Geometriebreite
                .Width = 95

                ' The code read here drives three things in turn: which labels are filled, what
                ' iDW_Dim_Typ(15) holds, and which auto-calc flag, if any, is checked.
                idimension = Val(Trim(sDW_GeoTypUnit(0, 15)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim15.Text = sDW_GeoTypUnit(1, 15) & " " & sDW_GeoTypUnit(2, 15) & ":"
                        ULabel_Dim15.Text = sDW_GeoTypUnit(3, 15)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim15.Text = sDW_GeoTypUnit(1, 15) & ":"
                        Me.ULabel_Dim15.Visible = False
                        TextBox_Dim15.Width = 150
                        TextBox_Dim15.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim15.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim15.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim15.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(15) = idimension
            End With


            'AutoCalc
            With PictureBox15
                .visible = False
                ToolTip1.SetToolTip(PictureBox15, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox15.Visible = True
                            TextBox_Dim15.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox15.Visible = True
                            TextBox_Dim15.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 16 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 16. Start 15 and AutoCalcEnd 16 lock row 15 and unlock row 16, so
                    ' AutoCalcEnd names the first row that is free again.
                    If iDW_AqTyp_AutoCalcEnd < 16 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim15.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim15.Enabled = False
                    End If
                End If
            End With

        End If 'Ende LL 15

        ' Row 16 appears from iDW_GeoAnz = 17.
        If iDW_GeoAnz > 16 Then 'LL 16
            'Geo Breite
            With TextBox_Dim16
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 16)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim16.Text = sDW_GeoTypUnit(1, 16) & " " & sDW_GeoTypUnit(2, 16) & ":"
                        ULabel_Dim16.Text = sDW_GeoTypUnit(3, 16)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim16.Text = sDW_GeoTypUnit(1, 16) & ":"
                        Me.ULabel_Dim16.Visible = False
                        TextBox_Dim16.Width = 150
                        TextBox_Dim16.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim16.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim16.Text = sTechnical_Values(idimension, 3)
                End Select

                ' The panel is shown before the lock rule runs, so a row whose box ends up
                ' disabled is still visible with its caption.
                Me.Panel_Dim16.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(16) = idimension
            End With

            'AutoCalc
            With PictureBox16
                .visible = False
                ToolTip1.SetToolTip(PictureBox16, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox16.Visible = True
                            TextBox_Dim16.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox16.Visible = True
                            TextBox_Dim16.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 17 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 17. Example: with Start 20 and AqTyp 1, 20 is not below 17, so the
                    ' standard case leaves row 16 alone and it keeps the result of the type rule.
                    If iDW_AqTyp_AutoCalcEnd < 17 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim16.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim16.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 16


        ' Row 17 is built when iDW_GeoAnz is at least 18.
        If iDW_GeoAnz > 17 Then 'LL 17
            'Geo Breite
            With TextBox_Dim17
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 17)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim17.Text = sDW_GeoTypUnit(1, 17) & " " & sDW_GeoTypUnit(2, 17) & ":"
                        ULabel_Dim17.Text = sDW_GeoTypUnit(3, 17)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim17.Text = sDW_GeoTypUnit(1, 17) & ":"
                        Me.ULabel_Dim17.Visible = False
                        TextBox_Dim17.Width = 150
                        TextBox_Dim17.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim17.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim17.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim17.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(17) = idimension
            End With


            'AutoCalc
            With PictureBox17
                .visible = False
                ToolTip1.SetToolTip(PictureBox17, sLX_DataWizard_Dim(5))

                ' Codes other than 12 and 46, including codes 1 and 2, never lock a row through
                ' the type rule.
                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox17.Visible = True
                            TextBox_Dim17.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox17.Visible = True
                            TextBox_Dim17.Enabled = False
                        End If
                End Select


                'Standardprüfling
                If iDW_Standard_Start < 18 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 18. Start 17, AqTyp 2 and AutoCalcEnd 17: the row is in scope, and
                    ' 17 < 18, so it is unlocked.
                    If iDW_AqTyp_AutoCalcEnd < 18 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim17.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim17.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 17

        ' Row 18 needs iDW_GeoAnz of 19 or more.
        If iDW_GeoAnz > 18 Then 'LL 18
            'Geo Breite
            With TextBox_Dim18
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 18)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim18.Text = sDW_GeoTypUnit(1, 18) & " " & sDW_GeoTypUnit(2, 18) & ":"
                        ULabel_Dim18.Text = sDW_GeoTypUnit(3, 18)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim18.Text = sDW_GeoTypUnit(1, 18) & ":"
                        Me.ULabel_Dim18.Visible = False
                        ' The width of 150 replaces the 95 set at the start of the block. Each
                        ' call sets 95 first, so a row that changes from code 2 to another code
                        ' gets its narrow width back.
                        TextBox_Dim18.Width = 150
                        TextBox_Dim18.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim18.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim18.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim18.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(18) = idimension
            End With


            'AutoCalc
            With PictureBox18
                .visible = False
                ToolTip1.SetToolTip(PictureBox18, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox18.Visible = True
                            TextBox_Dim18.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox18.Visible = True
                            TextBox_Dim18.Enabled = False
                        End If
                End Select


                'Standardprüfling
                If iDW_Standard_Start < 19 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 19. Example: with Start 3 and AutoCalcEnd 19, 18 is below 19, so
                    ' row 18 is the last locked row and row 19 the first unlocked one.
                    If iDW_AqTyp_AutoCalcEnd < 19 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim18.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim18.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 18


        ' Row 19 appears from iDW_GeoAnz = 20.
        If iDW_GeoAnz > 19 Then 'LL 19
            'Geo Breite
            With TextBox_Dim19
                'Geometriebreite
                .Width = 95

                ' An entry that starts with a minus sign gives a negative code. That code falls to
                ' the default branch and indexes sTechnical_Values below zero, which throws
                ' IndexOutOfRangeException.
                idimension = Val(Trim(sDW_GeoTypUnit(0, 19)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim19.Text = sDW_GeoTypUnit(1, 19) & " " & sDW_GeoTypUnit(2, 19) & ":"
                        ULabel_Dim19.Text = sDW_GeoTypUnit(3, 19)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim19.Text = sDW_GeoTypUnit(1, 19) & ":"
                        Me.ULabel_Dim19.Visible = False
                        TextBox_Dim19.Width = 150
                        TextBox_Dim19.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim19.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim19.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim19.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(19) = idimension
            End With


            'AutoCalc
            With PictureBox19
                .visible = False
                ToolTip1.SetToolTip(PictureBox19, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox19.Visible = True
                            TextBox_Dim19.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox19.Visible = True
                            TextBox_Dim19.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 20 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 20. Start 19, AqTyp 1 and AutoCalcEnd 25: 19 < 20 brings the row
                    ' into scope, and 25 is not below 20, so row 19 is locked.
                    If iDW_AqTyp_AutoCalcEnd < 20 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim19.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim19.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 19


        ' Row 20 needs iDW_GeoAnz of 21 or more.
        If iDW_GeoAnz > 20 Then 'LL 20
            'Geo Breite
            With TextBox_Dim20
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 20)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim20.Text = sDW_GeoTypUnit(1, 20) & " " & sDW_GeoTypUnit(2, 20) & ":"
                        ULabel_Dim20.Text = sDW_GeoTypUnit(3, 20)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim20.Text = sDW_GeoTypUnit(1, 20) & ":"
                        Me.ULabel_Dim20.Visible = False
                        TextBox_Dim20.Width = 150
                        TextBox_Dim20.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim20.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim20.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim20.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(20) = idimension
            End With


            'AutoCalc
            With PictureBox20
                .visible = False
                ' Every row built here gets the same tooltip text from entry 5 of
                ' sLX_DataWizard_Dim, so changing that entry affects every marker this method sets
                ' up.
                ToolTip1.SetToolTip(PictureBox20, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox20.Visible = True
                            TextBox_Dim20.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox20.Visible = True
                            TextBox_Dim20.Enabled = False
                        End If
                End Select
                'Standardprüfling
                If iDW_Standard_Start < 21 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 21. With Start 21 this row is outside the standard range, since 21
                    ' is not below 21.
                    If iDW_AqTyp_AutoCalcEnd < 21 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim20.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim20.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 20


        ' Row 21 is built from iDW_GeoAnz = 22.
        If iDW_GeoAnz > 21 Then 'LL 21
            'Geo Breite
            With TextBox_Dim21
                'Geometriebreite
                .Width = 95

                ' Row 21 reads column 21, and its code replaces row 20's code in idimension before
                ' any use.
                idimension = Val(Trim(sDW_GeoTypUnit(0, 21)))


                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim21.Text = sDW_GeoTypUnit(1, 21) & " " & sDW_GeoTypUnit(2, 21) & ":"
                        ULabel_Dim21.Text = sDW_GeoTypUnit(3, 21)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim21.Text = sDW_GeoTypUnit(1, 21) & ":"
                        Me.ULabel_Dim21.Visible = False
                        TextBox_Dim21.Width = 150
                        TextBox_Dim21.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim21.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim21.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim21.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(21) = idimension
            End With


            'AutoCalc
            With PictureBox21
                .visible = False
                ToolTip1.SetToolTip(PictureBox21, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox21.Visible = True
                            TextBox_Dim21.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox21.Visible = True
                            TextBox_Dim21.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 22 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 22. Example: Start 2, AqTyp 1 and AutoCalcEnd 10 bring row 21 into
                    ' scope, but 10 < 22, so it is unlocked. With these settings only rows 2 to 9
                    ' are locked.
                    If iDW_AqTyp_AutoCalcEnd < 22 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim21.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim21.Enabled = False
                    End If
                End If
            End With

        End If 'Ende LL 21

        ' Row 22 needs iDW_GeoAnz above 22.
        If iDW_GeoAnz > 22 Then 'LL 22
            'Geo Breite
            With TextBox_Dim22
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 22)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim22.Text = sDW_GeoTypUnit(1, 22) & " " & sDW_GeoTypUnit(2, 22) & ":"
                        ULabel_Dim22.Text = sDW_GeoTypUnit(3, 22)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim22.Text = sDW_GeoTypUnit(1, 22) & ":"
                        Me.ULabel_Dim22.Visible = False
                        TextBox_Dim22.Width = 150
                        TextBox_Dim22.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        ' For codes other than 1 and 2, the labels come from sTechnical_Values,
                        ' and entries 1 to 3 of column 22 are not read at all.
                        Me.Label_Dim22.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim22.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim22.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(22) = idimension
            End With


            'AutoCalc
            With PictureBox22
                .visible = False
                ToolTip1.SetToolTip(PictureBox22, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox22.Visible = True
                            TextBox_Dim22.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox22.Visible = True
                            TextBox_Dim22.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 23 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 23. Start 22 and AutoCalcEnd 24 lock rows 22 and 23, and every row
                    ' from 24 on is unlocked.
                    If iDW_AqTyp_AutoCalcEnd < 23 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim22.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim22.Enabled = False
                    End If
                End If
            End With

        End If 'Ende LL 22


        ' Row 23 appears from iDW_GeoAnz = 24.
        If iDW_GeoAnz > 23 Then 'LL 23
            'Geo Breite
            With TextBox_Dim23
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 23)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim23.Text = sDW_GeoTypUnit(1, 23) & " " & sDW_GeoTypUnit(2, 23) & ":"
                        ULabel_Dim23.Text = sDW_GeoTypUnit(3, 23)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim23.Text = sDW_GeoTypUnit(1, 23) & ":"
                        Me.ULabel_Dim23.Visible = False
                        TextBox_Dim23.Width = 150
                        TextBox_Dim23.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim23.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim23.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim23.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(23) = idimension
            End With


            'AutoCalc
            With PictureBox23
                .visible = False
                ToolTip1.SetToolTip(PictureBox23, sLX_DataWizard_Dim(5))

                ' Example: code 12 with iDW_AutoCalc(1) = 1 locks row 23 here. Code 12 with
                ' iDW_AutoCalc(1) = 0 leaves the box as it was.
                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox23.Visible = True
                            TextBox_Dim23.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox23.Visible = True
                            TextBox_Dim23.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 24 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 24. A Start of 0 or below brings every row from 2 up into the
                    ' standard range, because it is below every threshold.
                    If iDW_AqTyp_AutoCalcEnd < 24 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim23.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim23.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 23


        ' Row 24 is built once iDW_GeoAnz is 25 or more.
        If iDW_GeoAnz > 24 Then  'LL 24
            'Geo Breite
            With TextBox_Dim24
                'Geometriebreite
                .Width = 95

                ' Text that Val cannot read as a number gives code 0, which takes the default
                ' caption branch.
                idimension = Val(Trim(sDW_GeoTypUnit(0, 24)))
                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim24.Text = sDW_GeoTypUnit(1, 24) & " " & sDW_GeoTypUnit(2, 24) & ":"
                        ULabel_Dim24.Text = sDW_GeoTypUnit(3, 24)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim24.Text = sDW_GeoTypUnit(1, 24) & ":"
                        Me.ULabel_Dim24.Visible = False
                        TextBox_Dim24.Width = 150
                        TextBox_Dim24.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim24.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim24.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim24.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(24) = idimension
            End With


            'AutoCalc
            With PictureBox24
                .visible = False
                ToolTip1.SetToolTip(PictureBox24, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox24.Visible = True
                            TextBox_Dim24.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox24.Visible = True
                            TextBox_Dim24.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 25 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 25. Example: Start 24, AqTyp 1 and AutoCalcEnd 0 give 0 < 25, so
                    ' row 24 is unlocked. An AutoCalcEnd of 0 unlocks every row in the standard
                    ' range.
                    If iDW_AqTyp_AutoCalcEnd < 25 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim24.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim24.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 24

        ' Row 25 needs iDW_GeoAnz of 26 or more.
        If iDW_GeoAnz > 25 Then 'LL 25
            'Geo Breite
            With TextBox_Dim25
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 25)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim25.Text = sDW_GeoTypUnit(1, 25) & " " & sDW_GeoTypUnit(2, 25) & ":"
                        ULabel_Dim25.Text = sDW_GeoTypUnit(3, 25)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim25.Text = sDW_GeoTypUnit(1, 25) & ":"
                        Me.ULabel_Dim25.Visible = False
                        TextBox_Dim25.Width = 150
                        TextBox_Dim25.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim25.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim25.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim25.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(25) = idimension
            End With


            'AutoCalc
            With PictureBox25
                ' The marker for row 25 is hidden before any rule runs. Only a type match, or the
                ' standard-case lock below, makes it visible again.
                .visible = False
                ToolTip1.SetToolTip(PictureBox25, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox25.Visible = True
                            TextBox_Dim25.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox25.Visible = True
                            TextBox_Dim25.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 26 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 26. Start 25 and AutoCalcEnd 26 lock only row 25 within the
                    ' standard range.
                    If iDW_AqTyp_AutoCalcEnd < 26 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim25.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim25.Enabled = False
                    End If
                End If
            End With

        End If 'Ende LL 25


        ' Row 26 appears from iDW_GeoAnz = 27.
        If iDW_GeoAnz > 26 Then 'LL 26
            'Geo Breite
            With TextBox_Dim26
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 26)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        ' Code-1 rows keep the unit label's previous visibility, so entry 3 of
                        ' column 26 is seen only if that label is still visible.
                        Me.Label_Dim26.Text = sDW_GeoTypUnit(1, 26) & " " & sDW_GeoTypUnit(2, 26) & ":"
                        ULabel_Dim26.Text = sDW_GeoTypUnit(3, 26)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim26.Text = sDW_GeoTypUnit(1, 26) & ":"
                        Me.ULabel_Dim26.Visible = False
                        TextBox_Dim26.Width = 150
                        TextBox_Dim26.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim26.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim26.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim26.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(26) = idimension
            End With


            'AutoCalc
            With PictureBox26
                .visible = False
                ToolTip1.SetToolTip(PictureBox26, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox26.Visible = True
                            TextBox_Dim26.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox26.Visible = True
                            TextBox_Dim26.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 27 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 27. Example: Start 10, AqTyp 5 and AutoCalcEnd 27 give 26 < 27, so
                    ' row 26 is locked, and row 27 would be the first unlocked row.
                    If iDW_AqTyp_AutoCalcEnd < 27 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim26.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim26.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 26


        ' Row 27 is built when iDW_GeoAnz is at least 28.
        If iDW_GeoAnz > 27 Then 'LL 27
            'Geo Breite
            With TextBox_Dim27
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 27)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim27.Text = sDW_GeoTypUnit(1, 27) & " " & sDW_GeoTypUnit(2, 27) & ":"
                        ULabel_Dim27.Text = sDW_GeoTypUnit(3, 27)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim27.Text = sDW_GeoTypUnit(1, 27) & ":"
                        Me.ULabel_Dim27.Visible = False
                        TextBox_Dim27.Width = 150
                        TextBox_Dim27.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim27.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim27.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim27.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(27) = idimension
            End With


            'AutoCalc
            With PictureBox27
                .visible = False
                ToolTip1.SetToolTip(PictureBox27, sLX_DataWizard_Dim(5))

                ' This runs even when the standard case below will overwrite its result. Row 27's
                ' final state follows that order: type rule first, standard case last.
                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox27.Visible = True
                            TextBox_Dim27.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox27.Visible = True
                            TextBox_Dim27.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 28 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 28. Start 27, AqTyp 1 and AutoCalcEnd 28: 27 < 28 brings the row
                    ' into scope, and 28 is not below 28, so it is locked.
                    If iDW_AqTyp_AutoCalcEnd < 28 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim27.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim27.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 27


        ' Row 28 needs iDW_GeoAnz above 28.
        If iDW_GeoAnz > 28 Then 'LL 28
            'Geo Breite
            With TextBox_Dim28
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 28)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim28.Text = sDW_GeoTypUnit(1, 28) & " " & sDW_GeoTypUnit(2, 28) & ":"
                        ULabel_Dim28.Text = sDW_GeoTypUnit(3, 28)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim28.Text = sDW_GeoTypUnit(1, 28) & ":"
                        Me.ULabel_Dim28.Visible = False
                        TextBox_Dim28.Width = 150
                        TextBox_Dim28.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim28.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim28.Text = sTechnical_Values(idimension, 3)
                End Select

                ' Once shown, the row stays visible, since no path in this method hides
                ' Panel_Dim28.
                Me.Panel_Dim28.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(28) = idimension
            End With


            'AutoCalc
            With PictureBox28
                .visible = False
                ToolTip1.SetToolTip(PictureBox28, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox28.Visible = True
                            TextBox_Dim28.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox28.Visible = True
                            TextBox_Dim28.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 29 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 29. Example: with Start 28 and AutoCalcEnd 35, 35 is not below 29,
                    ' so row 28 is locked. An AutoCalcEnd above 30 locks every shown row from
                    ' Start up to 30.
                    If iDW_AqTyp_AutoCalcEnd < 29 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim28.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim28.Enabled = False
                    End If
                End If

            End With

        End If 'Ende LL 28


        ' Row 29 appears from iDW_GeoAnz = 30.
        If iDW_GeoAnz > 29 Then 'LL 29
            'Geo Breite
            With TextBox_Dim29
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 29)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim29.Text = sDW_GeoTypUnit(1, 29) & " " & sDW_GeoTypUnit(2, 29) & ":"
                        ULabel_Dim29.Text = sDW_GeoTypUnit(3, 29)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim29.Text = sDW_GeoTypUnit(1, 29) & ":"
                        Me.ULabel_Dim29.Visible = False
                        TextBox_Dim29.Width = 150
                        TextBox_Dim29.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        ' As in every row, a default-branch code must be a valid first index of
                        ' sTechnical_Values, with entries 1 to 3 present.
                        Me.Label_Dim29.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim29.Text = sTechnical_Values(idimension, 3)
                End Select

                Me.Panel_Dim29.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(29) = idimension
            End With


            'AutoCalc
            With PictureBox29
                .visible = False
                ToolTip1.SetToolTip(PictureBox29, sLX_DataWizard_Dim(5))

                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox29.Visible = True
                            TextBox_Dim29.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox29.Visible = True
                            TextBox_Dim29.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 30 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 30. Start 29, AqTyp 1 and AutoCalcEnd 29 unlock row 29, since 29 <
                    ' 30.
                    If iDW_AqTyp_AutoCalcEnd < 30 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim29.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim29.Enabled = False
                    End If
                End If
            End With

        End If 'Ende LL 29

        ' Row 30 is the last row this method can build and needs iDW_GeoAnz of 31 or more. A
        ' larger iDW_GeoAnz shows no further rows.
        If iDW_GeoAnz > 30 Then 'LL 30
            'Geo Breite
            With TextBox_Dim30
                'Geometriebreite
                .Width = 95

                idimension = Val(Trim(sDW_GeoTypUnit(0, 30)))

                Select Case idimension
                    Case Is = 1 '1=Länge;Breite;Höhe
                        Me.Label_Dim30.Text = sDW_GeoTypUnit(1, 30) & " " & sDW_GeoTypUnit(2, 30) & ":"
                        ULabel_Dim30.Text = sDW_GeoTypUnit(3, 30)
                    Case Is = 2 '2=Nennweite DN
                        Me.Label_Dim30.Text = sDW_GeoTypUnit(1, 30) & ":"
                        Me.ULabel_Dim30.Visible = False
                        TextBox_Dim30.Width = 150
                        TextBox_Dim30.TextAlign = HorizontalAlignment.Left
                    Case Else 'andere Dimensionen(steht in Variable "idimension")
                        Me.Label_Dim30.Text = sTechnical_Values(idimension, 1) & " " & sTechnical_Values(idimension, 2) & ":"
                        Me.ULabel_Dim30.Text = sTechnical_Values(idimension, 3)
                End Select

                ' Right after this, index 30 of iDW_Dim_Typ is written, the highest index set
                ' here, so that array needs an upper bound of at least 30 when iDW_GeoAnz exceeds
                ' 30.
                Me.Panel_Dim30.Visible = True

                'Geo-Typ
                iDW_Dim_Typ(30) = idimension
            End With


            'AutoCalc
            With PictureBox30
                .visible = False
                ToolTip1.SetToolTip(PictureBox30, sLX_DataWizard_Dim(5))

                ' This is the last use of the type rule. Row 30's code alone decides whether its
                ' marker shows before the standard case runs.
                Select Case idimension
                    Case 12
                        If iDW_AutoCalc(1) = 1 Then
                            PictureBox30.Visible = True
                            TextBox_Dim30.Enabled = False
                        End If
                    Case 46
                        If iDW_AutoCalc(2) = 1 Then
                            PictureBox30.Visible = True
                            TextBox_Dim30.Enabled = False
                        End If
                End Select

                'Standardprüfling
                If iDW_Standard_Start < 31 And iDW_Standard_AqTyp > 0 Then
                    ' Threshold 31. With Start 30 and AqTyp 1, an AutoCalcEnd of 31 or more locks
                    ' row 30, and 30 or less unlocks it.
                    If iDW_AqTyp_AutoCalcEnd < 31 Then
                        'reseten
                        .Visible = False
                        TextBox_Dim30.Enabled = True
                    Else
                        'Visible und checked
                        .Visible = True
                        TextBox_Dim30.Enabled = False
                    End If
                End If
            End With

        End If 'Ende LL 30

    End Sub
#End Region
End Class

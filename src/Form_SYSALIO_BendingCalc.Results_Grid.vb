' Rebuilds the results table of the bending calculation form from values already held in the
' form's dDefCalc_* fields, with captions taken from the sLX_DeltaLCalc and sLX_DefCalc text
' arrays. Fill_DGV_Results clears the grid's columns, adds three fixed columns (caption, value,
' unit), and then picks a row layout from ComboBox_TypeOfStress.SelectedIndex. Each row's number
' is rounded to iDefCalc_Dec places. Deflection and stress values above their limits are marked
' red by fixed row index, so those indices depend on the exact order of the Rows.Add calls in each
' case. Decimal points then become commas and column sorting is turned off. The dDefCalc_* results
' and iDefCalc_Dec must be set before this runs, because the grid only shows them.
Partial Public Class Form_SYSALIO_BendingCalc
    Inherits System.Windows.Forms.Form

#Region "Subs und Funktionen: nur für die PreCutOptimizer-Biegerechung"

#Region "Datengrid füllen"

    ''' <summary>
    ''' Datengrid definieren und füllen
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Fill_DGV_Results()

        'Zellformatierung definieren
        Dim oDefaultCellStyleRed As New DataGridViewCellStyle()
        ' A cell given this style is pale red when not selected and full red when selected, so a
        ' flagged value stays red in both states; one style object is shared by every flagged cell
        ' in this call.
        oDefaultCellStyleRed.BackColor = Color.FromArgb(249, 164, 168)
        oDefaultCellStyleRed.SelectionBackColor = Color.Red

        ' Every grid call below runs against DataGridView_Results, and the whole table is rebuilt
        ' on each call rather than updated in place.
        With DataGridView_Results

            'eine Zeile als default festlegen
            .RowCount = 1
            ' Setting ColumnCount to zero drops the previous columns, so the three Columns.Add
            ' calls start from an empty header set and the first Rows.Add in each case can land at
            ' row index 0, which every hard-coded highlight index below assumes.
            .ColumnCount = 0

            'grid aktualisieren
            .Refresh()

            'Zeilenhöhe
            .RowTemplate.Height = 20

            '3 Spalten definieren
            'C0: Bezeichnung
            .Columns.Add("C0", sLX_DeltaLCalc(6))
            ' C0 holds the caption text, so it gets the widest column and is left-aligned.
            .Columns("C0").MinimumWidth = 50
            .Columns("C0").Width = 255
            .Columns("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            'C1: Wert
            .Columns.Add("C1", sLX_DeltaLCalc(7))
            ' C1 holds the rounded number; right alignment keeps the last digits of values with
            ' the same number of decimals in line.
            .Columns("C1").MinimumWidth = 50
            .Columns("C1").Width = 81
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            'C2: Einheit
            .Columns.Add("C2", sLX_DeltaLCalc(8))
            ' C2 holds the unit text written as the third argument of each Rows.Add.
            .Columns("C2").MinimumWidth = 40
            .Columns("C2").Width = 43  'Damit Einheit in Zeile C1 der Farbwechsel mit angezeigt wird
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            'Zeilen definieren
            Select Case ComboBox_TypeOfStress.SelectedIndex

                ' Stress case 1 builds twelve rows: 0 mass, 1–3 the three forces, 4 allowed
                ' deflection, 5–7 the three deflections, 8 bending moment, 9 bending stress, 10–11
                ' the two angles; the highlight indices 5, 6, 7 and 9 below refer to this order.
                Case 1 'Biegung 1-fach gelagert mit Einzellast mittig
                    ' Each value is rounded with Math.Round, whose default for Double is
                    ' round-half-to-even, then printed with the invariant "G" format, which always
                    ' uses a dot; for example 12.3456 with iDefCalc_Dec = 2 gives "12.35", and a
                    ' very small result can come out in exponent form such as "1.5E-05".
                    .Rows.Add(sLX_DefCalc(23), Math.Round(dDefCalc_m_kg, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "kg")
                    .Rows.Add(sLX_DefCalc(24), Math.Round(dDefCalc_FG_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")
                    .Rows.Add(sLX_DefCalc(25), Math.Round(dDefCalc_FA_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")
                    .Rows.Add(sLX_DefCalc(26), Math.Round(dDefCalc_FB_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")

                    ' The allowed deflection row is both shown to the user and used as the limit
                    ' for the three deflection checks that follow.
                    .Rows.Add(sLX_DefCalc(42), Math.Round(dDefCalc_Eta_zul_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(20), Math.Round(dDefCalc_Eta_G_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(21), Math.Round(dDefCalc_Eta_F_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(22), Math.Round(dDefCalc_Eta_ges_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")

                    .Rows.Add(sLX_DefCalc(29), Math.Round(dDefCalc_Mbmax_Nm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "Nm")
                    .Rows.Add(sLX_DefCalc(30), Math.Round(dDefCalc_SigmaBmax_N_mm2, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N/mm²")

                    .Rows.Add(sLX_DefCalc(27), Math.Round(dDefCalc_alphaA, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "°")
                    .Rows.Add(sLX_DefCalc(28), Math.Round(dDefCalc_alphaB, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "°")

                    ' The checks use a strict greater-than, so a deflection exactly equal to the
                    ' limit is not marked; for example, with a limit of 2 mm, 2.0 stays plain and
                    ' 2.01 turns red. The comparison uses the unrounded fields, so a value that
                    ' rounds to the limit can still be flagged.
                    If dDefCalc_Eta_G_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 5).Selected = True
                        .Item("C1", 5).Style = oDefaultCellStyleRed
                    End If

                    ' Row 6 is the second deflection row in this layout; it is checked against the
                    ' same allowed deflection as row 5.
                    If dDefCalc_Eta_F_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 6).Selected = True
                        .Item("C1", 6).Style = oDefaultCellStyleRed
                    End If

                    ' Row 7 holds the total deflection in this layout and is flagged against the
                    ' same limit.
                    If dDefCalc_Eta_ges_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 7).Selected = True
                        .Item("C1", 7).Style = oDefaultCellStyleRed
                    End If

                    'Position rot darstellen, wenn dDefCalc_SigmaBmax_N_mm2 dDefCalc_Re überschreitet
                    If dDefCalc_SigmaBmax_N_mm2 > dDefCalc_Re Then
                        ' Row 9 is the bending stress row in case 1, which comes after the moment
                        ' row at index 8.
                        .Item("C1", 9).Selected = True
                        .Item("C1", 9).Style = oDefaultCellStyleRed
                    End If

                ' Case 2 puts an extra first row (dDefCalc_L2_mm) in front of the usual ones,
                ' which moves every later row down by one; it also replaces the total deflection
                ' with dDefCalc_Eta_max_mm and adds its position dDefCalc_X_max_mm, giving
                ' fourteen rows in all.
                Case 2 '1-Fach gelagert mit Einzellast variabel 
                    .Rows.Add(sLX_DefCalc(32), Math.Round(dDefCalc_L2_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(23), Math.Round(dDefCalc_m_kg, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "kg")
                    .Rows.Add(sLX_DefCalc(24), Math.Round(dDefCalc_FG_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")
                    .Rows.Add(sLX_DefCalc(25), Math.Round(dDefCalc_FA_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")
                    .Rows.Add(sLX_DefCalc(26), Math.Round(dDefCalc_FB_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")

                    .Rows.Add(sLX_DefCalc(42), Math.Round(dDefCalc_Eta_zul_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(20), Math.Round(dDefCalc_Eta_G_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    ' The second deflection row here uses caption 34 instead of 21, while the
                    ' value is still dDefCalc_Eta_F_mm.
                    .Rows.Add(sLX_DefCalc(34), Math.Round(dDefCalc_Eta_F_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(35), Math.Round(dDefCalc_Eta_max_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    ' This position row is inserted between the deflection block and the moment
                    ' row, so the bending moment is at index 10 and the bending stress at index
                    ' 11.
                    .Rows.Add(sLX_DefCalc(33), Math.Round(dDefCalc_X_max_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")

                    .Rows.Add(sLX_DefCalc(29), Math.Round(dDefCalc_Mbmax_Nm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "Nm")
                    .Rows.Add(sLX_DefCalc(30), Math.Round(dDefCalc_SigmaBmax_N_mm2, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N/mm²")

                    .Rows.Add(sLX_DefCalc(27), Math.Round(dDefCalc_alphaA, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "°")
                    .Rows.Add(sLX_DefCalc(28), Math.Round(dDefCalc_alphaB, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "°")

                    ' Because of the leading L2 row, the deflection values sit at indices 6, 7 and
                    ' 8 rather than 5, 6 and 7.
                    If dDefCalc_Eta_G_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 6).Selected = True
                        .Item("C1", 6).Style = oDefaultCellStyleRed
                    End If

                    If dDefCalc_Eta_F_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 7).Selected = True
                        .Item("C1", 7).Style = oDefaultCellStyleRed
                    End If

                    ' In this case the third deflection check compares dDefCalc_Eta_max_mm, the
                    ' value shown in row 8, not dDefCalc_Eta_ges_mm.
                    If dDefCalc_Eta_max_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 8).Selected = True
                        .Item("C1", 8).Style = oDefaultCellStyleRed
                    End If

                    'Position rot darstellen, wenn dDefCalc_SigmaBmax_N_mm2 dDefCalc_Re überschreitet
                    If dDefCalc_SigmaBmax_N_mm2 > dDefCalc_Re Then
                        ' Index 11 is the bending stress row once the L2 row at the top and the
                        ' position row at index 9 are counted.
                        .Item("C1", 11).Selected = True
                        .Item("C1", 11).Style = oDefaultCellStyleRed
                    End If

                ' Case 3 uses the first ten rows of case 1 in the same order but leaves out the
                ' two angle rows, so the highlight indices 5, 6, 7 and 9 stay unchanged.
                Case 3 '1-Fach gelagert mit Streckenlast
                    .Rows.Add(sLX_DefCalc(23), Math.Round(dDefCalc_m_kg, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "kg")
                    .Rows.Add(sLX_DefCalc(24), Math.Round(dDefCalc_FG_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")
                    .Rows.Add(sLX_DefCalc(25), Math.Round(dDefCalc_FA_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")
                    .Rows.Add(sLX_DefCalc(26), Math.Round(dDefCalc_FB_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")

                    .Rows.Add(sLX_DefCalc(42), Math.Round(dDefCalc_Eta_zul_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(20), Math.Round(dDefCalc_Eta_G_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(21), Math.Round(dDefCalc_Eta_F_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(22), Math.Round(dDefCalc_Eta_ges_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")

                    .Rows.Add(sLX_DefCalc(29), Math.Round(dDefCalc_Mbmax_Nm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "Nm")
                    .Rows.Add(sLX_DefCalc(30), Math.Round(dDefCalc_SigmaBmax_N_mm2, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N/mm²")

                    ' Same indices as case 1, since the rows before the stress row are identical.
                    If dDefCalc_Eta_G_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 5).Selected = True
                        .Item("C1", 5).Style = oDefaultCellStyleRed
                    End If

                    If dDefCalc_Eta_F_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 6).Selected = True
                        .Item("C1", 6).Style = oDefaultCellStyleRed
                    End If

                    If dDefCalc_Eta_ges_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 7).Selected = True
                        .Item("C1", 7).Style = oDefaultCellStyleRed
                    End If

                    'Position rot darstellen, wenn dDefCalc_SigmaBmax_N_mm2 dDefCalc_Re überschreitet
                    If dDefCalc_SigmaBmax_N_mm2 > dDefCalc_Re Then
                        .Item("C1", 9).Selected = True
                        .Item("C1", 9).Style = oDefaultCellStyleRed
                    End If

                ' Case 4 has no dDefCalc_FB_N row, so everything after the first force row moves
                ' up by one; the flagged rows are therefore 4, 5, 6 and 8 instead of 5, 6, 7 and
                ' 9.
                Case 4 '2-Fach gelagert mit Streckenlast und negativem Moment 
                    .Rows.Add(sLX_DefCalc(23), Math.Round(dDefCalc_m_kg, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "kg")
                    .Rows.Add(sLX_DefCalc(24), Math.Round(dDefCalc_FG_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")
                    .Rows.Add(sLX_DefCalc(25), Math.Round(dDefCalc_FA_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")

                    .Rows.Add(sLX_DefCalc(42), Math.Round(dDefCalc_Eta_zul_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(20), Math.Round(dDefCalc_Eta_G_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    ' Caption 36 labels the second deflection here, in place of caption 21 used in
                    ' cases 1 and 3.
                    .Rows.Add(sLX_DefCalc(36), Math.Round(dDefCalc_Eta_F_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(22), Math.Round(dDefCalc_Eta_ges_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")

                    .Rows.Add(sLX_DefCalc(29), Math.Round(dDefCalc_Mbmax_Nm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "Nm")
                    .Rows.Add(sLX_DefCalc(30), Math.Round(dDefCalc_SigmaBmax_N_mm2, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N/mm²")

                    ' This case shows one angle under caption 40 and then adds a deflection and an
                    ' angle at a position (dDefCalc_Eta_XPos_mm, dDefCalc_alphaXPos) as rows 10
                    ' and 11; these trailing rows are never flagged.
                    .Rows.Add(sLX_DefCalc(40), Math.Round(dDefCalc_alphaA, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "°")
                    .Rows.Add(sLX_DefCalc(38), Math.Round(dDefCalc_Eta_XPos_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(39), Math.Round(dDefCalc_alphaXPos, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "°")

                    ' Index 4 is the first deflection row because the row for dDefCalc_FB_N is
                    ' missing in this layout.
                    If dDefCalc_Eta_G_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 4).Selected = True
                        .Item("C1", 4).Style = oDefaultCellStyleRed
                    End If

                    If dDefCalc_Eta_F_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 5).Selected = True
                        .Item("C1", 5).Style = oDefaultCellStyleRed
                    End If

                    If dDefCalc_Eta_ges_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 6).Selected = True
                        .Item("C1", 6).Style = oDefaultCellStyleRed
                    End If

                    'Position rot darstellen, wenn dDefCalc_SigmaBmax_N_mm2 dDefCalc_Re überschreitet
                    If dDefCalc_SigmaBmax_N_mm2 > dDefCalc_Re Then
                        ' Index 8 is the bending stress row here: moment at 7, stress at 8.
                        .Item("C1", 8).Selected = True
                        .Item("C1", 8).Style = oDefaultCellStyleRed
                    End If

                ' Case 5 keeps all four force rows, so the flagged indices go back to 5, 6, 7 and
                ' 9; it adds both angle rows and then a single positional deflection row at index
                ' 12.
                Case 5 '2-Fach gelagert mit Streckenlast und Last mittig
                    .Rows.Add(sLX_DefCalc(23), Math.Round(dDefCalc_m_kg, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "kg")
                    .Rows.Add(sLX_DefCalc(24), Math.Round(dDefCalc_FG_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")
                    .Rows.Add(sLX_DefCalc(25), Math.Round(dDefCalc_FA_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")
                    .Rows.Add(sLX_DefCalc(26), Math.Round(dDefCalc_FB_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")

                    .Rows.Add(sLX_DefCalc(42), Math.Round(dDefCalc_Eta_zul_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(20), Math.Round(dDefCalc_Eta_G_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    ' Case 5 uses caption 36 for the second deflection, like case 4, while keeping
                    ' the case 1 captions for the other rows.
                    .Rows.Add(sLX_DefCalc(36), Math.Round(dDefCalc_Eta_F_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(22), Math.Round(dDefCalc_Eta_ges_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")

                    .Rows.Add(sLX_DefCalc(29), Math.Round(dDefCalc_Mbmax_Nm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "Nm")
                    .Rows.Add(sLX_DefCalc(30), Math.Round(dDefCalc_SigmaBmax_N_mm2, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N/mm²")

                    .Rows.Add(sLX_DefCalc(27), Math.Round(dDefCalc_alphaA, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "°")
                    .Rows.Add(sLX_DefCalc(28), Math.Round(dDefCalc_alphaB, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "°")

                    ' The positional deflection is appended last, after both angle rows, so it
                    ' does not move any of the flagged indices.
                    .Rows.Add(sLX_DefCalc(38), Math.Round(dDefCalc_Eta_XPos_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")

                    If dDefCalc_Eta_G_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 5).Selected = True
                        .Item("C1", 5).Style = oDefaultCellStyleRed
                    End If

                    If dDefCalc_Eta_F_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 6).Selected = True
                        .Item("C1", 6).Style = oDefaultCellStyleRed
                    End If

                    If dDefCalc_Eta_ges_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 7).Selected = True
                        .Item("C1", 7).Style = oDefaultCellStyleRed
                    End If

                    'Position rot darstellen, wenn dDefCalc_SigmaBmax_N_mm2 dDefCalc_Re überschreitet
                    If dDefCalc_SigmaBmax_N_mm2 > dDefCalc_Re Then
                        .Item("C1", 9).Selected = True
                        .Item("C1", 9).Style = oDefaultCellStyleRed
                    End If

                ' Case 6 shows the same ten rows as case 3 (with caption 36 for the second
                ' deflection), so the same indices 5, 6, 7 and 9 are flagged.
                Case 6 'XYSchwingen
                    .Rows.Add(sLX_DefCalc(23), Math.Round(dDefCalc_m_kg, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "kg")
                    .Rows.Add(sLX_DefCalc(24), Math.Round(dDefCalc_FG_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")
                    .Rows.Add(sLX_DefCalc(25), Math.Round(dDefCalc_FA_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")
                    .Rows.Add(sLX_DefCalc(26), Math.Round(dDefCalc_FB_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")

                    .Rows.Add(sLX_DefCalc(42), Math.Round(dDefCalc_Eta_zul_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(20), Math.Round(dDefCalc_Eta_G_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(36), Math.Round(dDefCalc_Eta_F_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(22), Math.Round(dDefCalc_Eta_ges_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")

                    .Rows.Add(sLX_DefCalc(29), Math.Round(dDefCalc_Mbmax_Nm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "Nm")
                    .Rows.Add(sLX_DefCalc(30), Math.Round(dDefCalc_SigmaBmax_N_mm2, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N/mm²")

                    If dDefCalc_Eta_G_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 5).Selected = True
                        .Item("C1", 5).Style = oDefaultCellStyleRed
                    End If

                    If dDefCalc_Eta_F_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 6).Selected = True
                        .Item("C1", 6).Style = oDefaultCellStyleRed
                    End If

                    If dDefCalc_Eta_ges_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 7).Selected = True
                        .Item("C1", 7).Style = oDefaultCellStyleRed
                    End If

                    ' Row 9 is the bending stress row, checked against dDefCalc_Re just as in the
                    ' other layouts.
                    If dDefCalc_SigmaBmax_N_mm2 > dDefCalc_Re Then
                        .Item("C1", 9).Selected = True
                        .Item("C1", 9).Style = oDefaultCellStyleRed
                    End If

                ' Case Else handles every index not listed above: 0, −1 when the combo box has no
                ' selection, and any index above 6. It builds the same twelve-row layout as case
                ' 4, so its highlight indices are 4, 5, 6 and 8.
                Case Else
                    .Rows.Add(sLX_DefCalc(23), Math.Round(dDefCalc_m_kg, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "kg")
                    .Rows.Add(sLX_DefCalc(24), Math.Round(dDefCalc_FG_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")
                    .Rows.Add(sLX_DefCalc(25), Math.Round(dDefCalc_FA_N, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N")

                    .Rows.Add(sLX_DefCalc(42), Math.Round(dDefCalc_Eta_zul_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(20), Math.Round(dDefCalc_Eta_G_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(21), Math.Round(dDefCalc_Eta_F_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(22), Math.Round(dDefCalc_Eta_ges_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")

                    .Rows.Add(sLX_DefCalc(29), Math.Round(dDefCalc_Mbmax_Nm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "Nm")
                    .Rows.Add(sLX_DefCalc(30), Math.Round(dDefCalc_SigmaBmax_N_mm2, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "N/mm²")

                    ' Only one angle row appears here, under caption 40 as in case 4, followed by
                    ' the two positional rows at indices 10 and 11.
                    .Rows.Add(sLX_DefCalc(40), Math.Round(dDefCalc_alphaA, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "°")

                    .Rows.Add(sLX_DefCalc(38), Math.Round(dDefCalc_Eta_XPos_mm, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "mm")
                    .Rows.Add(sLX_DefCalc(39), Math.Round(dDefCalc_alphaXPos, iDefCalc_Dec).ToString("G", Globalization.CultureInfo.InvariantCulture), "°")

                    ' With no dDefCalc_FB_N row, the three deflections sit at indices 4, 5 and 6.
                    If dDefCalc_Eta_G_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 4).Selected = True
                        .Item("C1", 4).Style = oDefaultCellStyleRed
                    End If

                    If dDefCalc_Eta_F_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 5).Selected = True
                        .Item("C1", 5).Style = oDefaultCellStyleRed
                    End If

                    If dDefCalc_Eta_ges_mm > dDefCalc_Eta_zul_mm Then
                        .Item("C1", 6).Selected = True
                        .Item("C1", 6).Style = oDefaultCellStyleRed
                    End If

                    'Position rot darstellen, wenn dDefCalc_SigmaBmax_N_mm2 dDefCalc_Re überschreitet
                    If dDefCalc_SigmaBmax_N_mm2 > dDefCalc_Re Then
                        ' Index 8 is the bending stress row: the moment is at 7 and the stress at
                        ' 8.
                        .Item("C1", 8).Selected = True
                        .Item("C1", 8).Style = oDefaultCellStyleRed
                    End If
            End Select

            'Zeile 1 selectiert lassen
            If .RowCount > 0 Then
                ' Selecting the first caption cell after the flagged cells were selected sets the
                ' selection at the top-left of the table. The RowCount check guards the indexer
                ' when no rows exist.
                .Item("C0", 0).Selected = True
            End If

            'alle Punkte durch Kommata ersetzen
            For iRow As Integer = 1 To .RowCount
                ' Every value produced above has a dot as its decimal separator, so this turns it
                ' into the comma shown to the user; for example "12.35" becomes "12,35" and
                ' "1.5E-05" becomes "1,5E-05". The loop runs from 1 to RowCount and subtracts one,
                ' so it covers row indices 0 to RowCount − 1, and Cells(1) is column C1.
                .Rows(iRow - 1).Cells(1).Value = Replace(.Rows(iRow - 1).Cells(1).Value, ".", ",")
            Next

            ' Header clicks cannot reorder the rows, so the table keeps the fixed order built by
            ' the Select Case, which matches the captions and the flagged positions.
            .Columns("C0").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C1").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns("C2").SortMode = DataGridViewColumnSortMode.NotSortable

        End With

    End Sub


#End Region

#End Region
End Class

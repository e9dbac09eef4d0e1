' Edits the material part of the data wizard. Materials sit in 1-based rows of sDW_Mat, and
' sDW_Typ holds one price row per type/material pair, stored as consecutive blocks of iDW_MatAnz
' rows per type. Adding or removing a material rewrites both arrays together and then rebuilds the
' grids through Fill_DGV_Mat and Fill_DGV_HZ, so the sDW_Typ block size must match iDW_MatAnz.
' Calc recomputes prices from the geometry column whose unit code is 11, scaled by each material's
' factor in column 8. The remaining handlers track the selected material and jump the dimension
' and HZ grids to their first or last row.
Partial Public Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

    Private Sub DataGridView_Mat_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView_Mat.SelectionChanged

        ' Selection events raised while the grid is being filled are ignored, so refilling does
        ' not overwrite the tracked row.
        If bFillMode = False Then

            ' Only the first selected row counts; with nothing selected the row stays -1 and
            ' iDW_Mat_Index becomes 0.
            iDW_Mat_CurrentRow = -1
            For i = 0 To DataGridView_Mat.RowCount - 1
                If DataGridView_Mat.Rows(i).Selected = True Then
                    iDW_Mat_CurrentRow = i
                    Exit For
                End If
            Next
            ' Grid rows are 0-based and sDW_Mat rows are 1-based, so grid row 2 maps to material
            ' 3.
            iDW_Mat_Index = iDW_Mat_CurrentRow + 1
        End If
    End Sub

    Private Sub Button_Mat_Add_Click(sender As Object, e As EventArgs) Handles Button_Mat_Add.Click
        Button_Focus.Focus()
        iMaterialEditor_Mode = 2
        frm_sysalio_material_select.ShowDialog()

        ' A nonzero table number means the selection dialog picked a material; otherwise nothing
        ' is added.
        If iDW_MatAddTableNo <> 0 Then
            Call Material_Add()
            Call Button_Manager_Dim()
            Call Button_Manager_SaveDB()
        End If
    End Sub

    Private Sub Button_Mat_Remove_Click(sender As Object, e As EventArgs) Handles Button_Mat_Remove.Click
        Button_Focus.Focus()
        ' The confirmation text shows columns 2, 3 and 4 of the selected material in place of the
        ' #1 placeholder.
        Dim ret As MsgBoxResult = MsgBox(sLX_MSG(152, 2).Replace("#1", "« " & sDW_Mat(iDW_Mat_Index, 2) & " / " & sDW_Mat(iDW_Mat_Index, 3) & " / " & sDW_Mat(iDW_Mat_Index, 4) & " »"), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, sLX_MSG(152, 1))

        If ret = MsgBoxResult.Ok Then

            Dim sTemp(12000, 20) As String
            Dim i As Integer
            Dim ii As Integer

            If iDW_MatAnz > 0 Then
                For z = 1 To Int(iDW_TypAnz * iDW_MatAnz)
                    For s = 0 To 20
                        sTemp(z, s) = sDW_Typ(z, s)
                    Next
                Next
            End If

            ' Shifts later materials up one row over the removed one; removing the last material
            ' needs no shift.
            If iDW_Mat_Index <> iDW_MatAnz Then
                For z = iDW_Mat_Index To iDW_MatAnz - 1
                    For s = 0 To 40
                        sDW_Mat(z, s) = sDW_Mat(z + 1, s)
                    Next
                Next
            End If

            ' i walks the old sDW_Typ rows and ii the kept rows, dropping one row per type block.
            ' With 2 types, 3 materials and material 2 removed, old rows 1, 3, 4 and 6 become rows
            ' 1 to 4.
            i = 0
            ii = 0
            For y = 1 To iDW_TypAnz
                For z = 1 To iDW_MatAnz
                    If z = iDW_Mat_Index Then
                        i = i + 1
                    Else
                        i = i + 1
                        ii = ii + 1
                        For s = 0 To 20
                            sDW_Typ(ii, s) = sDW_Typ(i, s)
                        Next
                    End If
                Next
            Next
            ' The count is lowered only after compaction, because the loop above needs the old
            ' block size.
            iDW_MatAnz = iDW_MatAnz - 1

            Call Fill_DGV_Mat()
            Call Fill_DGV_HZ()
            Call Button_Manager_Dim()
            Call Button_Manager_SaveDB()
        End If
    End Sub

    Private Sub Material_Add()

        'Icon für Berechnung aktiv-------------
        PictureBox_TrafficLight.Image = My.Resources.trafficlight_red
        PictureBox_TrafficLight.Refresh()
        Me.Cursor = Cursors.WaitCursor

        Dim bHGW2val = False
        bHGW2val = RadioButton_HGW2.Checked

        Dim dPreisFaktor As Decimal = 0.0
        Dim dPreisFaktor2 As Decimal = 0.0
        Dim dPreis As Decimal = 0.0
        Dim dDate As Date
        dDate = Now().ToLongDateString

        Dim sTemp(12000, 20) As String
        Dim i As Integer
        Dim ii As Integer

        ' Snapshot of sDW_Typ in the old layout, read back below while the blocks are widened by
        ' one row.
        If iDW_MatAnz > 0 Then
            For z = 1 To Int(iDW_TypAnz * iDW_MatAnz)
                For s = 0 To 20
                    sTemp(z, s) = sDW_Typ(z, s)
                Next
            Next
        End If

        ' Source column y goes to column y+1, so the new material row is shifted one column to the
        ' right of the sMat or sCMat row.
        iDW_MatAnz = iDW_MatAnz + 1
        For y = 0 To 40
            Select Case iDW_MatAddTableNo
                Case 1 : sDW_Mat(iDW_MatAnz, y + 1) = sMat(iDW_MatAddIndex, y)
                Case Else : sDW_Mat(iDW_MatAnz, y + 1) = sCMat(iDW_MatAddIndex, y)
            End Select
        Next

        ' For the first material no sDW_Typ rows are built here.
        If iDW_MatAnz <> 1 Then
            dPreisFaktor = Val(sDW_Mat(1, 8))
            dPreisFaktor2 = Val(sDW_Mat(iDW_MatAnz, 8))
            Dim iGeo_m2 As Integer = 0
            For z = 1 To iDW_GeoAnz
                ' The geometry column whose unit code in row 0 is 11 drives the area-based price;
                ' if several match, the last one wins.
                If Val(Trim(sDW_GeoTypUnit(0, z))) = 11 Then
                    iGeo_m2 = z
                End If
            Next

            i = 0
            For y = 1 To iDW_TypAnz
                For z = 1 To iDW_MatAnz - 1
                    i = i + 1
                    For s = 0 To 20
                        ' iDW_MatAnz is already incremented, so the old block size is iDW_MatAnz -
                        ' 1 and type y's old rows start at (y-1) times that.
                        sDW_Typ(i, s) = sTemp(Int((y - 1) * (iDW_MatAnz - 1)) + z, s)
                    Next
                Next
                i = i + 1
                sDW_Typ(i, 0) = "A"
                ' Column 1 joins the type's geometry name with the material column whose number
                ' comes from the material's field 5, plus one.
                sDW_Typ(i, 1) = sDW_GeoData(y, 0) & " - " & sDW_Mat(iDW_MatAnz, sDW_Mat(iDW_MatAnz, 5) + 1)
                For z = 2 To 20
                    Select Case z
                        Case 3 : sDW_Typ(i, 3) = "-"
                        Case 6
                            If iGeo_m2 = 0 Then
                                ' Without an area column, the first material's price for this type
                                ' is scaled by the factor ratio: price 12, factors 1.5 and 2,
                                ' gives 16.
                                dPreis = (CDec(Val(sTemp(Int((y - 1) * (iDW_MatAnz - 1)) + 1, 6))) * dPreisFaktor2) / dPreisFaktor
                                dPreis = Math.Round(dPreis, 3)
                            Else
                                ' With an area column the price is area/10 times the new
                                ' material's factor: "25,0" with factor 1.2 gives 3.0. Prices
                                ' under 1 keep four decimals.
                                dPreis = (CDec(Val(Replace(Trim(sDW_GeoData(y, iGeo_m2)), ",", "."))) / 10) * dPreisFaktor2
                                If dPreis < 1 Then
                                    dPreis = Math.Round(dPreis, 4)
                                Else
                                    dPreis = Math.Round(dPreis, 3)
                                End If
                            End If
                            ' Stored with a dot, because Val reads only a dot as the decimal
                            ' separator.
                            sDW_Typ(i, z) = Replace(dPreis.ToString, ",", ".")
                        Case 7
                            ' With HGW2 checked, column 7 copies the first material's value for
                            ' this type; otherwise it equals the new price.
                            If bHGW2val = True Then
                                sDW_Typ(i, 7) = sTemp(Int((y - 1) * (iDW_MatAnz - 1)) + 1, 7)
                            Else
                                sDW_Typ(i, 7) = sDW_Typ(i, 6)
                            End If
                        Case 15 : sDW_Typ(i, 15) = dDate
                        ' Other columns copy the row just written above, which is the last old
                        ' material of the same type.
                        Case Else : sDW_Typ(i, z) = sDW_Typ(i - 1, z)
                    End Select
                Next
            Next
        End If

        Call Fill_DGV_Mat()
        Call Fill_DGV_HZ()

        'Icon für Berechnung inaktiv-------------
        PictureBox_TrafficLight.Image = My.Resources.trafficlight_green
        PictureBox_TrafficLight.Refresh()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Button_Calc_Click(sender As Object, e As EventArgs) Handles Button_Calc.Click
        Button_Focus.Focus()
        Call Calc()
    End Sub

    Private Sub Calc()
        'sDW_Typ-Zeile aktualisieren
        bDW_Fill_DGV_Dim_Calc = True
        Call Fill_DGV_Dim()

        Button_SaveDB.Enabled = True

        Dim iGeo_m2 As Integer = 0
        For z = 1 To iDW_GeoAnz
            If Val(Trim(sDW_GeoTypUnit(0, z))) = 11 Then
                iGeo_m2 = z
            End If
        Next

        ' Without an area column only the dimension refresh above happens.
        If iGeo_m2 <> 0 Then
            If (iDW_MatAnz = 0) Or (iDW_TypAnz = 0) Then Exit Sub
            Dim dFaktor As Decimal = 0.0
            Dim dPreis As Decimal = 0.0
            Dim iZaehler As Integer
            Dim iTyp As Integer
            Dim iMat As Integer

            iZaehler = 0
            ' iZaehler follows the same type-major order as sDW_Typ, so pair (type 2, material 1)
            ' with 3 materials is row 4.
            For iTyp = 1 To iDW_TypAnz
                For iMat = 1 To iDW_MatAnz
                    iZaehler = iZaehler + 1
                    ' Commas are replaced because Val stops at a comma; "1,5" would otherwise read
                    ' as 1.
                    dFaktor = Val(Replace(sDW_Mat(iMat, 8), ",", "."))
                    dPreis = Val(Replace(sDW_GeoData(iTyp, iGeo_m2), ",", "."))
                    ' Unlike Material_Add, this always rounds to three decimals.
                    dPreis = Math.Round((dFaktor * dPreis) / 10, 3)
                    sDW_Typ(iZaehler, 6) = Replace(dPreis.ToString, ",", ".")
                    ' Column 7 is filled from the new price only when it is empty or zero, so
                    ' values entered by hand survive recalculation.
                    If Val(sDW_Typ(iZaehler, 7)) = 0 Then
                        sDW_Typ(iZaehler, 7) = sDW_Typ(iZaehler, 6)
                    End If
                Next
            Next

            'sDW_HZ-Zeile aktualisieren
            Call Fill_DGV_HZ()
        End If
    End Sub

    Private Sub Button_Dim_GoUp_Click(sender As Object, e As EventArgs) Handles Button_Dim_GoUp.Click
        Button_Focus.Focus()
        With (DataGridView_Dim)
            If .Rows.Count > 1 Then
                .Rows(0).Selected = True
                iDW_Dim_CurrentRow = 0
                bDW_Dim_ListPosEditor = True
                Call Button_Manager_DimPos()
                .FirstDisplayedScrollingRowIndex = 0
                .Refresh()
            End If
        End With
    End Sub

    Private Sub Button_Dim_GoDown_Click(sender As Object, e As EventArgs) Handles Button_Dim_GoDown.Click
        Button_Focus.Focus()
        With (DataGridView_Dim)
            If .Rows.Count > 1 Then
                .Rows(.Rows.Count - 1).Selected = True
                ' The current row is taken from the type count, matching one dimension grid row
                ' per type.
                iDW_Dim_CurrentRow = iDW_TypAnz - 1
                bDW_Dim_ListPosEditor = True
                Call Button_Manager_DimPos()
                .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
                .Refresh()
            End If
        End With
    End Sub

    Private Sub Button_HZ_GoUp_Click(sender As Object, e As EventArgs) Handles Button_HZ_GoUp.Click
        Button_Focus.Focus()
        With (DataGridView_HZ)
            If .Rows.Count > 1 Then
                .Rows(0).Selected = True
                .FirstDisplayedScrollingRowIndex = 0
                .Refresh()
            End If
        End With
    End Sub

    Private Sub Button_HZ_GoDown_Click(sender As Object, e As EventArgs) Handles Button_HZ_GoDown.Click
        Button_Focus.Focus()
        With (DataGridView_HZ)
            If .Rows.Count > 1 Then
                .Rows(.Rows.Count - 1).Selected = True
                .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
                .Refresh()
            End If
        End With
    End Sub

End Class

' Rebuilds the offcut list grid from the shared two-dimensional array sSYSALIO_OffCutList, whose
' first iOffCutList_Count entries are read and partly rewritten in place. Fill_DGV_OffCutList
' recreates all columns, and for each entry it renumbers the entry, normalises its field 7,
' computes field 12 as a percentage and accumulates totals into dOffCutList_Summe_mG and
' dOffCutList_Summe_GP. It then adds one row per entry. After the rows exist it inserts an image
' column and, if enabled, calls DGV_OffCutList_ShowSum, which appends a bold totals row. The
' CellFormatting handler supplies the pictures for that image column on demand, keyed by the value
' in hidden column C2.
Option Explicit On
Imports sysalio.mdl_basic_ezb
Imports sysalio.mdl_basic_math
Imports sysalio.mdl_basic_ini
Imports sysalio.mdl_sysalio_dim
Imports sysalio.mdl_sysalio_init
Imports sysalio.mdl_sysalio_edit
Imports sysalio.mdl_sysalio_db
Imports sysalio.mdl_sysalio_ini
Imports sysalio.mdl_sysalio_plot
Imports sysalio.mdl_sysalio_labels
Imports sysalio.mdl_string
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Runtime
Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

# Region "List Forwarding - Sub Menu"

    Public Sub Fill_DGV_OffCutList()

        ' Scratch buffers shared by the loop. sBuf holds the integer part of a number so its cell
        ' text can be left-padded with blanks to a fixed width of iStLen characters.
        Dim sProfK2 As String = ""
        Dim sProfK4 As String = ""
        Dim sColHead As String = ""
        Dim s10ZERO As String = "0000000000000000"
        Dim s40BLANK As String = "                                        "
        Dim iStLen As Integer = 10
        Dim sBuf As String = ""

        ' Totals are reset here because the loop below only adds to them, so a repeated call would
        ' otherwise keep growing them.
        dOffCutList_Summe_mG = 0
        dOffCutList_Summe_GP = 0


        With DataGridView_OffcutList

            ' Both rows and columns are dropped so the grid is rebuilt from scratch on every call;
            ' the column order below must match the positional value arrays passed to Rows.Add.
            .RowCount = 0
            .ColumnCount = 0
            ' No Refresh here: Mono's grid would paint from its old horizontal scroll column and fail.

            .RowTemplate.Height = 34

            .Columns.Add("C0", sLX_DGV_OffcutList_Columns(0))
            .Columns("C0").Width = iOffCutList_ColWidth(0)
            .Columns("C0").MinimumWidth = 40
            .Columns("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If bOffCutList_ColVisible(0) = False Then
                .Columns("C0").Visible = False
            End If

            ' Captions are taken from sLX_DGV_OffcutList_Columns by their own index, which is not
            ' always the column suffix: C11 uses caption 12 and C12 uses caption 13, while widths
            ' and visibility flags use the suffix.
            .Columns.Add("C11", sLX_DGV_OffcutList_Columns(12))
            .Columns("C11").Width = iOffCutList_ColWidth(11)
            .Columns("C11").MinimumWidth = 40
            .Columns("C11").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If bOffCutList_ColVisible(11) = False Then
                .Columns("C11").Visible = False
            End If

            ' Hidden columns C1, C2, C4 and C5 carry entry fields 1, 3, 4 and 5 so they travel
            ' with each row without being shown; C2 later selects the picture for image column C3.
            .Columns.Add("C1", "")
            .Columns("C1").Visible = False

            .Columns.Add("C2", "")
            .Columns("C2").Visible = False

            .Columns.Add("C4", "")
            .Columns("C4").Visible = False

            .Columns.Add("C5", "")
            .Columns("C5").Visible = False

            .Columns.Add("C6", sLX_DGV_OffcutList_Columns(6))
            .Columns("C6").Width = iOffCutList_ColWidth(6)
            .Columns("C6").MinimumWidth = 40
            .Columns("C6").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            If bOffCutList_ColVisible(6) = False Then
                .Columns("C6").Visible = False
            End If

            .Columns.Add("C7", sLX_DGV_OffcutList_Columns(7))
            .Columns("C7").Width = iOffCutList_ColWidth(7)
            .Columns("C7").MinimumWidth = 40
            .Columns("C7").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If bOffCutList_ColVisible(7) = False Then
                .Columns("C7").Visible = False
            End If

            ' When the unit is shown inside every cell, the header omits it; otherwise the header
            ' carries the unit in brackets. C10 uses the current currency symbol and C12 uses
            ' percent in the same way.
            If bOffCutList_ColUnitVisible(8) = True Then
                sColHead = sLX_DGV_OffcutList_Columns(8)
            Else
                sColHead = sLX_DGV_OffcutList_Columns(8) & " [" & sUnit_Length & "]"
            End If
            .Columns.Add("C8", sColHead)
            .Columns("C8").Width = iOffCutList_ColWidth(8)
            .Columns("C8").MinimumWidth = 40
            .Columns("C8").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            If bOffCutList_ColUnitVisible(9) = True Then
                sColHead = sLX_DGV_OffcutList_Columns(9)
            Else
                sColHead = sLX_DGV_OffcutList_Columns(9) & " [" & sUnit_Mass & "]"
            End If
            .Columns.Add("C9", sColHead)
            .Columns("C9").Width = iOffCutList_ColWidth(9)
            .Columns("C9").MinimumWidth = 40
            .Columns("C9").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bOffCutList_ColVisible(9) = False Then
                .Columns("C9").Visible = False
            End If

            If bOffCutList_ColUnitVisible(10) = True Then
                sColHead = sLX_DGV_OffcutList_Columns(10)
            Else
                sColHead = sLX_DGV_OffcutList_Columns(10) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
            End If
            .Columns.Add("C10", sColHead)
            .Columns("C10").Width = iOffCutList_ColWidth(10)
            .Columns("C10").MinimumWidth = 50
            .Columns("C10").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bOffCutList_ColVisible(10) = False Then
                .Columns("C10").Visible = False
            End If

            If bOffCutList_ColUnitVisible(12) = True Then
                sColHead = sLX_DGV_OffcutList_Columns(13)
            Else
                sColHead = sLX_DGV_OffcutList_Columns(13) & " [%]"
            End If
            .Columns.Add("C12", sColHead)
            .Columns("C12").Width = iOffCutList_ColWidth(12)
            .Columns("C12").MinimumWidth = 40
            .Columns("C12").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If bOffCutList_ColVisible(12) = False Then
                .Columns("C12").Visible = False
            End If

            ' Placeholder columns C13 to C20 stay hidden and receive no values from the Rows.Add
            ' calls below.
            For COUNTER = 13 To 20
                .Columns.Add("C" & COUNTER.ToString, "")
                .Columns("C" & COUNTER.ToString).Visible = False
            Next

            Dim joc_P As String = ""
            ' The image column is only configured here; it is inserted at index 3 after all data
            ' rows are added, and only when there is at least one entry.
            Dim bCol_P As New DataGridViewImageColumn

            With bCol_P
                .Name = "C3"
                .HeaderText = ""
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

            End With
            For i As Integer = 1 To iOffCutList_Count

                ' Field 0 becomes the 1-based entry number, zero-padded to the digit count of
                ' iOffCutList_Count, e.g. count 120 and i = 7 give "007".
                sSYSALIO_OffCutList(i, 0) = s10ZERO.Substring(0, iOffCutList_Count.ToString.Length - i.ToString.Length) & i.ToString

                ' Called for every entry before its fields 9 and 10 are read for the totals and
                ' the cell texts.
                Mass_Price_Actualizer(3, i)


                ' Commas are turned into dots because Val only accepts a dot as decimal separator;
                ' otherwise "1,5" would count as 1.
                dOffCutList_Summe_mG += Val(Replace(sSYSALIO_OffCutList(i, 9), ",", "."))
                dOffCutList_Summe_GP += Val(Replace(sSYSALIO_OffCutList(i, 10), ",", "."))


                ' Finds the first type index ii whose four key values equal entry fields 1, 2, 4
                ' and 5; iPT stays 1 when none matches.
                Dim iDummi As Integer = Val(sSYSALIO_OffCutList(i, 7))
                Dim iPT As Integer = 1
                For ii = 1 To iCL_ProfilTyp_Anz
                    If sSYSALIO_OffCutList(i, 1) = iCL_ProfilTyp_Field(ii, 0) AndAlso
                       sSYSALIO_OffCutList(i, 2) = iCL_ProfilTyp_Field(ii, 1) AndAlso
                       sSYSALIO_OffCutList(i, 4) = iCL_ProfilTyp_Field(ii, 2) AndAlso
                       sSYSALIO_OffCutList(i, 5) = iCL_ProfilTyp_Field(ii, 3) Then
                        iPT = ii
                        Exit For
                    End If
                Next
                ' Field 7 must hold at least one character. A field not yet starting with "#" is
                ' rewritten once as "# " plus iPT padded to the digit count of iCL_ProfilTyp_Anz,
                ' " - ", then its old number padded to four digits. For example, Anz = 12, iPT = 3
                ' and "25" give "# 03 - 0025". The "#" prefix keeps later refills from rewriting
                ' it again.
                If sSYSALIO_OffCutList(i, 7).Substring(0, 1) <> "#" Then _
                    sSYSALIO_OffCutList(i, 7) = "# " & s10ZERO.Substring(0, iCL_ProfilTyp_Anz.ToString.Length - iPT.ToString.Length) & iPT.ToString & " - " & s10ZERO.Substring(0, 4 - iDummi.ToString.Length) & iDummi.ToString

                ' The integer part is padded to iStLen characters, e.g. "1234.5" has integer part
                ' "1234", so six blanks are prefixed, giving right-aligned text for values up to
                ' ten integer digits.
                sBuf = Math.Floor(Val(sSYSALIO_OffCutList(i, 8))).ToString
                sCellText_OCL(8) = s40BLANK.Substring(0, iStLen - sBuf.Length) & sSYSALIO_OffCutList(i, 8)
                If bOffCutList_ColUnitVisible(8) = True Then
                    sCellText_OCL(8) += " " & sUnit_Length
                End If

                Dim dCL_Lieferlaenge As Decimal = mdl_sysalio_dim.dCL_Lieferlaenge(iPT)
                Dim dSYSALIO_OffCutList_8 As Decimal = Val(Replace(sSYSALIO_OffCutList(i, 8), ",", "."))
                Dim dDummi As Decimal = 0
                Dim dABS_Laenge As Decimal = 0
                Dim iMat As Integer = Val(sSYSALIO_OffCutList(i, 2))
                Dim [iS] As Integer = Val(sSYSALIO_OffCutList(i, 4))
                Dim iR As Integer = Val(sSYSALIO_OffCutList(i, 5))
                Dim iP As Integer = 0
                ' Field 1 selects which family of profile tables to read. Field 2 indexes the
                ' material, and fields 4 and 5 give a group and a position that are flattened to
                ' iP, e.g. group 3, per-group count 5 and position 2 give iP = 12.
                Select Case sSYSALIO_OffCutList(i, 1)

                    Case "2"
                        iP = Int([iS] - 1) * (Int(iSProfil_MatAnz(iMat))) + iR
                        dABS_Laenge = Val(Replace(sSProfil_Typ(iMat, iP, 10), ",", "."))
                        sProfK2 = sSProfil_BezK(iMat, 1)
                        sProfK4 = sSProfil_BezK(iMat, iSProfil_BezK_No(iMat))
                        ' The shown name is field 6 with the material's first designation replaced
                        ' by the one chosen by its _BezK_No index; any other field 1 value shows
                        ' field 6 unchanged.
                        joc_P = Replace(sSYSALIO_OffCutList(i, 6), sProfK2, sProfK4)
                    Case "4"
                        iP = Int([iS] - 1) * (Int(iCProfil_MatAnz(iMat))) + iR
                        dABS_Laenge = Val(Replace(sCProfil_Typ(iMat, iP, 10), ",", "."))
                        sProfK2 = sCProfil_BezK(iMat, 1)
                        sProfK4 = sCProfil_BezK(iMat, iCProfil_BezK_No(iMat))
                        joc_P = Replace(sSYSALIO_OffCutList(i, 6), sProfK2, sProfK4)

                    Case "7"
                        iP = Int([iS] - 1) * (Int(iVAProfil_MatAnz(iMat))) + iR
                        dABS_Laenge = Val(Replace(sVAProfil_Typ(iMat, iP, 10), ",", "."))
                        sProfK2 = sVAProfil_BezK(iMat, 1)
                        sProfK4 = sVAProfil_BezK(iMat, iVAProfil_BezK_No(iMat))
                        joc_P = Replace(sSYSALIO_OffCutList(i, 6), sProfK2, sProfK4)

                    Case "8"
                        iP = Int([iS] - 1) * (Int(iAluProfil_MatAnz(iMat))) + iR
                        dABS_Laenge = Val(Replace(sAluProfil_Typ(iMat, iP, 10), ",", "."))
                        sProfK2 = sAluProfil_BezK(iMat, 1)
                        sProfK4 = sAluProfil_BezK(iMat, iAluProfil_BezK_No(iMat))
                        joc_P = Replace(sSYSALIO_OffCutList(i, 6), sProfK2, sProfK4)

                    Case "9"
                        iP = Int([iS] - 1) * (Int(iBrassProfil_MatAnz(iMat))) + iR
                        dABS_Laenge = Val(Replace(sBrassProfil_Typ(iMat, iP, 10), ",", "."))
                        sProfK2 = sBrassProfil_BezK(iMat, 1)
                        sProfK4 = sBrassProfil_BezK(iMat, iBrassProfil_BezK_No(iMat))
                        joc_P = Replace(sSYSALIO_OffCutList(i, 6), sProfK2, sProfK4)

                    Case Else

                        joc_P = sSYSALIO_OffCutList(i, 6)
                End Select
                If bUse_EndAdd Then
                    dDummi = 100 - (((dSYSALIO_OffCutList_8 - dABS_Laenge) * 100) / dCL_Lieferlaenge)
                Else
                    dDummi = 100 - ((dSYSALIO_OffCutList_8 * 100) / dCL_Lieferlaenge)
                End If
                ' Field 12 is stored as 100 minus the entry length as a percentage of the type's
                ' delivery length, e.g. 1500 of 6000 gives "75.00". Decimal division means a zero
                ' delivery length for the type throws.
                dDummi = 100 - ((dSYSALIO_OffCutList_8 * 100) / dCL_Lieferlaenge)
                sSYSALIO_OffCutList(i, 12) = dDummi.ToString("f2")

                sBuf = Math.Floor(Val(sSYSALIO_OffCutList(i, 12))).ToString
                sCellText_OCL(12) = s40BLANK.Substring(0, iStLen - sBuf.Length) & sSYSALIO_OffCutList(i, 12)
                If bOffCutList_ColUnitVisible(12) = True Then
                    sCellText_OCL(12) += " %"
                End If


                sBuf = Math.Floor(Val(sSYSALIO_OffCutList(i, 9))).ToString
                sCellText_OCL(9) = s40BLANK.Substring(0, iStLen - sBuf.Length) & sSYSALIO_OffCutList(i, 9)
                If bOffCutList_ColUnitVisible(9) = True Then
                    sCellText_OCL(9) += " " & sUnit_Mass
                End If

                sBuf = Math.Floor(Val(sSYSALIO_OffCutList(i, 10))).ToString
                sCellText_OCL(10) = s40BLANK.Substring(0, iStLen - sBuf.Length) & sSYSALIO_OffCutList(i, 10)
                If bOffCutList_ColUnitVisible(10) = True Then
                    sCellText_OCL(10) += " " & sCurrencyField(iCurrencyPointer, 1)
                End If

                ' Values are positional and match the column order at this moment, before C3 is
                ' inserted, so field 3 lands in C2 and field 11 in C11.
                .Rows.Add(New Object() {sSYSALIO_OffCutList(i, 0), sSYSALIO_OffCutList(i, 11),
                                sSYSALIO_OffCutList(i, 1), sSYSALIO_OffCutList(i, 3), sSYSALIO_OffCutList(i, 4), sSYSALIO_OffCutList(i, 5),
                                joc_P, sSYSALIO_OffCutList(i, 7),
                                sCellText_OCL(8), sCellText_OCL(9), sCellText_OCL(10), sCellText_OCL(12)})


            Next

            ' Totals are formatted with three decimals for mass and two for price into the shared
            ' sCellText_OCL slots, which DGV_OffCutList_ShowSum reads next.
            If iOffCutList_Count >= 1 Then

                sCellText_OCL(9) = dOffCutList_Summe_mG.ToString("f3")
                If bOffCutList_ColUnitVisible(9) = True Then
                    sCellText_OCL(9) = dOffCutList_Summe_mG.ToString("f3") & " " & sUnit_Mass
                End If

                sCellText_OCL(10) = dOffCutList_Summe_GP.ToString("f2")
                If bOffCutList_ColUnitVisible(10) = True Then
                    sCellText_OCL(10) = dOffCutList_Summe_GP.ToString("f2") & " " & sCurrencyField(iCurrencyPointer, 1)
                End If

                ' Inserting at index 3 adds an empty cell to every existing row and shifts C2 and
                ' all later columns one place right.
                DataGridView_OffcutList.Columns.Insert(3, bCol_P)
                If Not bOffCutList_ColVisible(3) Then
                    DataGridView_OffcutList.Columns("C3").Visible = False
                End If
                ' The totals row is skipped when the rebuild comes from a column header click.
                If bOffCutList_ShowSum And Not bOffCutList_DGVColHeadClick Then
                    DGV_OffCutList_ShowSum()
                End If

            End If

        End With

    End Sub
    ''' <summary>
    ''' Appends a totals row only when the mass or price column is visible, bolds its visible C0, C9
    ''' and C10 cells, then scrolls to the first visible column and selects row 0.
    ''' </summary>
    Private Sub DGV_OffCutList_ShowSum()

        With DataGridView_OffcutList
            Dim sdgvstyle As New DataGridViewCellStyle
            sdgvstyle.Font = New Font(DefaultFont, FontStyle.Bold)


            If .Columns("C9").Visible = True Or .Columns("C10").Visible = True Then
                ' With C3 now at index 3, value 4 ("201") lands in C2, so the image column of this
                ' row shows the picture for key "201", and values 10 and 11 land in C9 and C10.
                .Rows.Add(New Object() {"∑:", " ", " ", " ", "201", " ", " ", " ", " ", " ", sCellText_OCL(9), sCellText_OCL(10)})

                If .Columns("C0").Visible = True Then
                    ' Data rows occupy indexes 0 to iOffCutList_Count - 1, so the totals row sits
                    ' at index iOffCutList_Count.
                    .Item("C0", iOffCutList_Count).Selected = True
                    .Item("C0", iOffCutList_Count).Style = sdgvstyle
                End If
            End If

            If .Columns("C9").Visible = True Then
                .Item("C9", iOffCutList_Count).Selected = True
                .Item("C9", iOffCutList_Count).Style = sdgvstyle
            End If
            If .Columns("C10").Visible = True Then
                .Item("C10", iOffCutList_Count).Selected = True
                .Item("C10", iOffCutList_Count).Style = sdgvstyle
            End If


            ' Scrolls the grid back to the first visible column of row 0 after the rebuild.
            For i = 0 To .Columns.Count
                If .Columns(i).Visible = True Then
                    If .Rows.Count <= 0 Then Exit For
                    .FirstDisplayedCell = .Rows(0).Cells(i)
                    Exit For
                End If
            Next

            If .Rows.Count > 0 Then .Rows(0).Selected = True
        End With

    End Sub


    ''' <summary>
    ''' Fills image column 3 on each paint from the hidden C2 value of the same row. Header cells
    ''' (row index -1) are left alone. The test compares as text, so "201" or "5" pass while letters
    ''' fall through to EmptyBitmap.
    ''' </summary>
    Private Sub DataGridView_OffcutList_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles DataGridView_OffcutList.CellFormatting

        If e.RowIndex > -1 Then
            If e.ColumnIndex = 3 Then
                Dim sDummi As Object = DataGridView_OffcutList.Rows(e.RowIndex).Cells("C2").Value
                If sDummi >= "0" AndAlso sDummi <= "999" Then
                    e.Value = P_Bitmap(DataGridView_OffcutList.Rows(e.RowIndex).Cells("C2").Value)
                Else
                    e.Value = EmptyBitmap
                End If
            End If
        End If

    End Sub


#End Region


End Class

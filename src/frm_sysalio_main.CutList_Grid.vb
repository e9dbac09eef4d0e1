' Fills the cut-list grid from the 1-based table sSYSALIO_CutList, one row per part, and draws
' icons in two image columns. Fill_DGV_CutList rebuilds the column layout and writes each row,
' padding numeric cells and adding units where the flags ask for them. It inserts the two image
' columns after the rows and calls DGV_CutList_ShowSum to add a bold totals row.
' DataGridView_CutList_CellFormatting then shows, in those image columns, bitmaps chosen from
' hidden code columns. sCellText_CL is shared: it holds each cell text while a row is built, and
' afterwards carries the totals to DGV_CutList_ShowSum.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Deployment.Application
Imports System.Data.OleDb


Partial Public Class frm_sysalio_main

    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

#Region "FillDataGridViews"

    ''' <summary>
    ''' Rebuilds every column, then adds one row per entry 1 to iCutList_Count of the 1-based
    ''' sSYSALIO_CutList. After that it adds the icon columns and, if enabled, the totals row.
    ''' </summary>
    Sub Fill_DGV_CutList()

        ' sBez_K_old, sBez_K_new and sPos_old carry the designation swap for the current part from
        ' the Select Case below into Rows.Add; Case Else sets only sPos_old.
        Dim sBez_K_old As String = ""
        Dim sBez_K_new As String = ""
        Dim sPos_old As String = ""
        Dim sDummi As String

        Label_SB_Stopwatch.ForeColor = Color.White

        '###################################################################################################

        'erst einmal löschen
        sDummi = ""
        Dim sLengthUnit As String = ""
        ' sFill and iMaxLength pad numeric cells on the left so the integer part fills 10
        ' characters: for "123.5", Floor gives 123, three digits, so seven spaces go in front. An
        ' integer part longer than 10 characters makes the Substring length negative, and
        ' Substring then throws.
        Dim sFill As String = "                                        "
        Dim iMaxLength As Integer = 10

        ' Highlight style for the length cell of rows whose field 1 is "XXXXX"; all such cells
        ' share this one instance.
        Dim cls As DataGridViewCellStyle = New DataGridViewCellStyle()

        cls.BackColor = Color.FromArgb(249, 164, 168) 'Schwachrot
        cls.SelectionBackColor = Color.Tomato

        With DataGridView_CutList
            ' Dropping all rows and columns makes every call start from the same 23-column layout,
            ' so column indices and Rows.Add positions stay in step with the add order below.
            .RowCount = 0
            .ColumnCount = 0
            ' No Refresh here: Mono's grid would paint from its old horizontal scroll column and fail.
            .RowTemplate.Height = 34


            ' Columns are added in a fixed order that differs from their numeric names. Rows.Add
            ' fills them by position, and CellFormatting depends on indices 4 and 13 once the
            ' image columns are inserted, so moving any Add means changing both places.
            .Columns.Add("C0", sLX_DGV_CutList_Columns(0))
            .Columns("C0").Width = iCutList_ColWidth(0)
            .Columns("C0").MinimumWidth = 56
            .Columns("C0").DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            If bCutList_ColVisible(0) = False Then .Columns("C0").Visible = False
            .Columns.Add("C22", sLX_DGV_CutList_Columns(28))
            .Columns("C22").Width = iCutList_ColWidth(22)
            .Columns("C22").MinimumWidth = 40
            .Columns("C22").DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            If bCutList_ColVisible(22) = False Then .Columns("C22").Visible = False
            ' Hidden columns keep raw field values on each row; CellFormatting reads the code in
            ' C6 to pick the C7 icon and the code in C15 to pick the C16 icon.
            .Columns.Add("C5", "") : .Columns("C5").Visible = False
            .Columns.Add("C6", "") : .Columns("C6").Visible = False
            .Columns.Add("C8", "") : .Columns("C8").Visible = False
            .Columns.Add("C9", "") : .Columns("C9").Visible = False
            .Columns.Add("C10", sLX_DGV_CutList_Columns(10))
            .Columns("C10").Width = iCutList_ColWidth(10)
            .Columns("C10").MinimumWidth = 40
            .Columns("C10").DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            If bCutList_ColVisible(10) = False Then .Columns("C10").Visible = False
            .Columns.Add("C1", sLX_DGV_CutList_Columns(1))
            .Columns("C1").Width = iCutList_ColWidth(1)
            .Columns("C1").MinimumWidth = 40
            .Columns("C1").DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            If bCutList_ColVisible(1) = False Then .Columns("C1").Visible = False
            ' When the unit flag is set, the loop puts the unit into each cell and the header
            ' stays bare; otherwise the header carries the unit in brackets and the cells hold
            ' only the number. C11 gets no visibility check, so it stays shown.
            If bCutList_ColUnitVisible(11) = True Then sLengthUnit = sLX_DGV_CutList_Columns(11) Else sLengthUnit = sLX_DGV_CutList_Columns(11) & " [" & sUnit_Length & "]"
            .Columns.Add("C11", sLengthUnit)

            .Columns("C11").Width = iCutList_ColWidth(11)
            .Columns("C11").MinimumWidth = 40
            .Columns("C11").DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight

            .Columns.Add("C12", "") : .Columns("C12").Visible = False
            .Columns.Add("C13", "") : .Columns("C13").Visible = False
            If bCutList_ColUnitVisible(14) = True Then sLengthUnit = sLX_DGV_CutList_Columns(14) Else sLengthUnit = sLX_DGV_CutList_Columns(14) & " [" & sUnit_Length & "]"
            .Columns.Add("C14", sLengthUnit)
            .Columns("C14").Width = iCutList_ColWidth(14)
            .Columns("C14").MinimumWidth = 40
            .Columns("C14").DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            If bCutList_ColVisible(14) = False Then .Columns("C14").Visible = False
            .Columns.Add("C15", "") : .Columns("C15").Visible = False
            If bCutList_ColUnitVisible(17) = True Then sLengthUnit = sLX_DGV_CutList_Columns(17) Else sLengthUnit = sLX_DGV_CutList_Columns(17) & " [°]"
            .Columns.Add("C17", sLengthUnit)
            .Columns("C17").Width = iCutList_ColWidth(17)
            .Columns("C17").MinimumWidth = 40
            .Columns("C17").DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            If bCutList_ColVisible(17) = False Then .Columns("C17").Visible = False
            If bCutList_ColUnitVisible(18) = True Then sLengthUnit = sLX_DGV_CutList_Columns(18) Else sLengthUnit = sLX_DGV_CutList_Columns(18) & " [°]"
            .Columns.Add("C18", sLengthUnit)
            .Columns("C18").Width = iCutList_ColWidth(18)
            .Columns("C18").MinimumWidth = 40
            .Columns("C18").DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            If bCutList_ColVisible(18) = False Then .Columns("C18").Visible = False
            ' The bracketed complement that the loop adds to angle cells needs the wider minimum.
            If bCutList_Show_AlphaBetaAlt = True Then
                .Columns("C17").MinimumWidth = 80
                .Columns("C18").MinimumWidth = 80
            End If
            .Columns.Add("C2", sLX_DGV_CutList_Columns(2))
            .Columns("C2").Width = iCutList_ColWidth(2)
            .Columns("C2").MinimumWidth = 40
            .Columns("C2").DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            If bCutList_ColVisible(2) = False Then .Columns("C2").Visible = False
            .Columns.Add("C3", sLX_DGV_CutList_Columns(3))
            .Columns("C3").Width = iCutList_ColWidth(3)
            .Columns("C3").MinimumWidth = 40
            .Columns("C3").DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            If bCutList_ColVisible(3) = False Then .Columns("C3").Visible = False
            .Columns.Add("C4", sLX_DGV_CutList_Columns(4))
            .Columns("C4").Width = iCutList_ColWidth(4)
            .Columns("C4").MinimumWidth = 40
            .Columns("C4").DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            If bCutList_ColVisible(4) = False Then .Columns("C4").Visible = False
            If bCutList_ColUnitVisible(19) = True Then sLengthUnit = sLX_DGV_CutList_Columns(19) Else sLengthUnit = sLX_DGV_CutList_Columns(19) & " [" & sUnit_Mass & "]"
            .Columns.Add("C19", sLengthUnit)
            .Columns("C19").Width = iCutList_ColWidth(19)
            .Columns("C19").MinimumWidth = 40
            .Columns("C19").DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            If bCutList_ColVisible(19) = False Then .Columns("C19").Visible = False
            If bCutList_ColUnitVisible(20) = True Then sLengthUnit = sLX_DGV_CutList_Columns(20) Else sLengthUnit = sLX_DGV_CutList_Columns(20) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
            .Columns.Add("C20", sLengthUnit)
            .Columns("C20").Width = iCutList_ColWidth(20)
            .Columns("C20").MinimumWidth = 50
            .Columns("C20").DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            If bCutList_ColVisible(20) = False Then .Columns("C20").Visible = False

            .Columns.Add("C21", sLX_DGV_CutList_Columns(21))
            .Columns("C21").Width = iCutList_ColWidth(21)
            .Columns("C21").MinimumWidth = 40
            .Columns("C21").DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            If bCutList_ColVisible(21) = False Then .Columns("C21").Visible = False
            'neu 23 u 24; an Position 7 u 16 aufnehmen

            .Columns.Add("C23", "") : .Columns("C23").Visible = False
            .Columns.Add("C24", "") : .Columns("C24").Visible = False

            ' Both image columns are created here but inserted only after the rows exist, and only
            ' when the list is not empty; their cells get bitmaps from
            ' DataGridView_CutList_CellFormatting, not from Rows.Add.
            Dim dgvicCol1 As New DataGridViewImageColumn()

            dgvicCol1.Name = "C7"
            dgvicCol1.HeaderText = ""
            dgvicCol1.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

            Dim dgvicCol2 As New DataGridViewImageColumn()

            dgvicCol2.Name = "C16"
            dgvicCol2.HeaderText = sLX_DGV_CutList_Columns(16)
            dgvicCol2.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

            For icounter = 1 To iCutList_Count
                ' Runs for each part before any of its fields are read, so the row shows what
                ' sSYSALIO_CutList holds after this call.
                Mass_Price_Actualizer(2, icounter)

                ' Val reads up to the first character it cannot parse, so "12,5" yields 12. Only
                ' the digit count of the integer part matters for the padding, and the cell keeps
                ' the original string.
                Dim temp As Double = Math.Floor(Val(sSYSALIO_CutList(icounter, 11)))
                sDummi = temp.ToString
                sCellText_CL(11) = sFill.Substring(0, iMaxLength - sDummi.Length) & sSYSALIO_CutList(icounter, 11)
                If bCutList_ColUnitVisible(11) = True Then sCellText_CL(11) = sCellText_CL(11) & " " & sUnit_Length

                sCellText_CL(14) = sSYSALIO_CutList(icounter, 14)
                If bCutList_ColUnitVisible(14) = True Then sCellText_CL(14) = sCellText_CL(14) & " " & sUnit_Length

                temp = Math.Floor(Val(sSYSALIO_CutList(icounter, 17)))
                sDummi = temp.ToString
                sCellText_CL(17) = sFill.Substring(0, iMaxLength - sDummi.Length) & sSYSALIO_CutList(icounter, 17)
                If bCutList_ColUnitVisible(17) = True Then sCellText_CL(17) = sCellText_CL(17) & "°"
                temp = Math.Floor(Val(sSYSALIO_CutList(icounter, 18)))
                sDummi = temp.ToString
                sCellText_CL(18) = sFill.Substring(0, iMaxLength - sDummi.Length) & sSYSALIO_CutList(icounter, 18)
                If bCutList_ColUnitVisible(18) = True Then sCellText_CL(18) = sCellText_CL(18) & "°"
                ' Appends the complement, 90 minus the angle, in brackets. Commas become points
                ' first so Val also reads the decimal part. Example: "30" shows as the padded "30°
                ' [60°]" when units are shown.
                If bCutList_Show_AlphaBetaAlt Then
                    dAlphaAlt = 0
                    dAlphaAlt = 90 - Val(Replace(sSYSALIO_CutList(icounter, 17), ",", "."))
                    sCellText_CL(17) = sCellText_CL(17) & "  [" & dAlphaAlt.ToString
                    If bCutList_ColUnitVisible(17) = True Then
                        sCellText_CL(17) = sCellText_CL(17) & "°]"
                    Else
                        sCellText_CL(17) = sCellText_CL(17) & "]"
                    End If

                    dBetaAlt = 0
                    dBetaAlt = 90 - Val(Replace(sSYSALIO_CutList(icounter, 18), ",", "."))
                    sCellText_CL(18) = sCellText_CL(18) & "  [" & dBetaAlt.ToString
                    If bCutList_ColUnitVisible(18) = True Then
                        sCellText_CL(18) = sCellText_CL(18) & "°]"
                    Else
                        sCellText_CL(18) = sCellText_CL(18) & "]"
                    End If
                End If

                ' A field-15 code of "000" replaces both angle cells with a dash, overriding the
                ' padding and complement built above.
                If sSYSALIO_CutList(icounter, 15) = "000" Then
                    sCellText_CL(17) = "-"
                    sCellText_CL(18) = "-"
                End If

                temp = Math.Floor(Val(sSYSALIO_CutList(icounter, 19)))
                sDummi = temp.ToString
                sCellText_CL(19) = sFill.Substring(0, iMaxLength - sDummi.Length) & sSYSALIO_CutList(icounter, 19)
                If bCutList_ColUnitVisible(19) = True Then sCellText_CL(19) = sCellText_CL(19) & " " & sUnit_Mass
                temp = Math.Floor(Val(sSYSALIO_CutList(icounter, 20)))
                sDummi = temp.ToString
                sCellText_CL(20) = sFill.Substring(0, iMaxLength - sDummi.Length) & sSYSALIO_CutList(icounter, 20)
                If bCutList_ColUnitVisible(20) = True Then sCellText_CL(20) = sCellText_CL(20) & " " & sCurrencyField(iCurrencyPointer, 1)

                ' For part types 2, 4, 7, 8 and 9, field 6 indexes that type's designation table.
                ' Column 1 holds the text searched for in the position field 10, and the column
                ' given by the matching BezK_No entry holds its replacement. Other types show
                ' field 10 unchanged.
                Select Case Val(sSYSALIO_CutList(icounter, 5))
                    Case 2
                        sBez_K_old = sSProfil_BezK(Val(sSYSALIO_CutList(icounter, 6)), 1)
                        sBez_K_new = sSProfil_BezK(sSYSALIO_CutList(icounter, 6), iSProfil_BezK_No(Val(sSYSALIO_CutList(icounter, 6))))
                        sPos_old = Replace(sSYSALIO_CutList(icounter, 10), sBez_K_old, sBez_K_new)
                    Case 4
                        sBez_K_old = sCProfil_BezK(Val(sSYSALIO_CutList(icounter, 6)), 1)
                        sBez_K_new = sCProfil_BezK(sSYSALIO_CutList(icounter, 6), iCProfil_BezK_No(Val(sSYSALIO_CutList(icounter, 6))))
                        sPos_old = Replace(sSYSALIO_CutList(icounter, 10), sBez_K_old, sBez_K_new)
                    Case 7
                        sBez_K_old = sVAProfil_BezK(Val(sSYSALIO_CutList(icounter, 6)), 1)
                        sBez_K_new = sVAProfil_BezK(sSYSALIO_CutList(icounter, 6), iVAProfil_BezK_No(Val(sSYSALIO_CutList(icounter, 6))))
                        sPos_old = Replace(sSYSALIO_CutList(icounter, 10), sBez_K_old, sBez_K_new)
                    Case 8
                        sBez_K_old = sAluProfil_BezK(Val(sSYSALIO_CutList(icounter, 6)), 1)
                        sBez_K_new = sAluProfil_BezK(sSYSALIO_CutList(icounter, 6), iAluProfil_BezK_No(Val(sSYSALIO_CutList(icounter, 6))))
                        sPos_old = Replace(sSYSALIO_CutList(icounter, 10), sBez_K_old, sBez_K_new)
                    Case 9
                        sBez_K_old = sBrassProfil_BezK(Val(sSYSALIO_CutList(icounter, 6)), 1)
                        sBez_K_new = sBrassProfil_BezK(sSYSALIO_CutList(icounter, 6), iBrassProfil_BezK_No(Val(sSYSALIO_CutList(icounter, 6))))
                        sPos_old = Replace(sSYSALIO_CutList(icounter, 10), sBez_K_old, sBez_K_new)
                    Case Else
                        sPos_old = sSYSALIO_CutList(icounter, 10)
                End Select

                ' The 23 values follow the column add order exactly: C6 receives field 7, C10 the
                ' adjusted position text, and C11, C14 and C17 to C20 the computed texts.
                .Rows.Add(sSYSALIO_CutList(icounter, 0), sSYSALIO_CutList(icounter, 22), sSYSALIO_CutList(icounter, 5), sSYSALIO_CutList(icounter, 7), sSYSALIO_CutList(icounter, 8), sSYSALIO_CutList(icounter, 9), sPos_old, sSYSALIO_CutList(icounter, 1), sCellText_CL(11), sSYSALIO_CutList(icounter, 12), sSYSALIO_CutList(icounter, 13), sCellText_CL(14), sSYSALIO_CutList(icounter, 15), sCellText_CL(17), sCellText_CL(18), sSYSALIO_CutList(icounter, 2), sSYSALIO_CutList(icounter, 3), sSYSALIO_CutList(icounter, 4), sCellText_CL(19), sCellText_CL(20), sSYSALIO_CutList(icounter, 21), sSYSALIO_CutList(icounter, 23), sSYSALIO_CutList(icounter, 24))
                ' The row index is icounter - 1 because the list is 1-based and grid rows are
                ' 0-based.
                If sSYSALIO_CutList(icounter, 1) = "XXXXX" Then

                    If .Columns("C11").Visible = True Then
                        ' selects the one row
                        .Item("C11", icounter - 1).Selected = True
                        .Item("C11", icounter - 1).Style = cls
                    End If
                End If
            Next

            ' For an empty list this block is skipped, so the grid then has neither the icon
            ' columns nor a totals row.
            If iCutList_Count >= 1 Then
                ' The totals are kept in sCellText_CL(19) and sCellText_CL(20) because
                ' DGV_CutList_ShowSum reads them from there. They must be set before it runs.
                ' The parts-list totals are for one set; the cut list holds iPartsList_Faktor sets.
                sCellText_CL(19) = (dPartsList_TotalMass_kg_HGW * iPartsList_Faktor).ToString("f3")
                ' Example: 2.5 kg with iPartsList_Faktor 4 gives "10.000", plus the mass unit when
                ' cells show units; the decimal separator comes from the current culture.
                If bCutList_ColUnitVisible(19) Then sCellText_CL(19) = (dPartsList_TotalMass_kg_HGW * iPartsList_Faktor).ToString("f3") & " " & sUnit_Mass

                sCellText_CL(20) = (dPartsList_TotalPrice * iPartsList_Faktor).ToString("f2")

                If bCutList_ColUnitVisible(20) Then sCellText_CL(20) = (dPartsList_TotalPrice * iPartsList_Faktor).ToString("f2") & " " & sCurrencyField(iCurrencyPointer, 1)

                ' Inserting at 4 puts C7 right after C6. Inserting at 13 then puts C16 just before
                ' C15, because C7 has already moved the later columns one place.
                ' DataGridView_CutList_CellFormatting tests exactly these indices.
                DataGridView_CutList.Columns.Insert(4, dgvicCol1)
                DataGridView_CutList.Columns.Insert(13, dgvicCol2)
                If bCutList_ColVisible(7) = False Then DataGridView_CutList.Columns("C7").Visible = False
                If bCutList_ColVisible(16) = False Then DataGridView_CutList.Columns("C16").Visible = False
                '###################################################################################################

                If bCutList_ShowSum And Not bCutList_DGVColHeadClick Then
                    ' The totals row is left out while bCutList_DGVColHeadClick is set.
                    DGV_CutList_ShowSum()
                End If
            End If

        End With

    End Sub


    ''' <summary>
    ''' Adds the totals row at index iCutList_Count, just below the parts, using the totals
    ''' Fill_DGV_CutList left in sCellText_CL(19) and (20). It then scrolls to the first visible
    ''' column. It needs the image columns already inserted, because its values are placed by
    ''' position.
    ''' </summary>
    Private Sub DGV_CutList_ShowSum()

        With DataGridView_CutList

            Dim clsSum As DataGridViewCellStyle = New DataGridViewCellStyle()

            clsSum.Font = New Font(Control.DefaultFont, FontStyle.Bold)

            ' The row is added only when a total column is shown; the two styling checks below can
            ' only pass when this branch has run.
            If .Columns("C19").Visible = True Or .Columns("C20").Visible = True Then
                ' With C7 and C16 in place, "201" lands in C6 and "999" in C15, which
                ' CellFormatting uses to pick this row's icons; the totals land in C19 and C20.
                .Rows.Add("∑:", " ", " ", "201", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", "999", " ", " ", " ", " ", " ", sCellText_CL(19), sCellText_CL(20), " ")

                If .Columns("C0").Visible = True Then
                    ' The bold style is set on the target cell itself: a grid that was never shown
                    ' has no current cell.
                    .Item("C0", iCutList_Count).Selected = True
                    .Item("C0", iCutList_Count).Style = clsSum
                End If
            End If

            If .Columns("C19").Visible = True Then
                .Item("C19", iCutList_Count).Selected = True
                .Item("C19", iCutList_Count).Style = clsSum
            End If

            If .Columns("C20").Visible = True Then
                .Item("C20", iCutList_Count).Selected = True
                .Item("C20", iCutList_Count).Style = clsSum
            End If


            ' Makes the first visible column of row 0 the first displayed cell, so the view starts
            ' at the left edge of the shown columns; the loop stops at that column.
            For irw = 0 To .Columns.Count
                If .Columns(irw).Visible = True Then
                    If .Rows.Count > 0 Then
                        .FirstDisplayedCell = .Rows(0).Cells(irw)
                    End If
                    Exit For
                End If
            Next
            If .Rows.Count > 0 Then .Rows(0).Selected = True

        End With

    End Sub

    ''' <summary>
    ''' Runs for each cell as it is painted. For data rows it replaces the value of column 4 (C7) or
    ''' column 13 (C16) with a bitmap chosen from the same row's hidden code cell, C6 or C15.
    ''' </summary>
    Private Sub DataGridView_CutList_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) _
      Handles DataGridView_CutList.CellFormatting

        ' g has no type, so the comparisons below are late-bound on whatever the cell holds.
        Dim g

        If e.RowIndex > -1 Then
            If e.ColumnIndex = 4 Then
                g = DataGridView_CutList.Rows(e.RowIndex).Cells("C6").Value
                ' For the string codes stored here the range check compares text, not numbers: "5"
                ' and "12" both fall between "0" and "999", while an empty or alphabetic value
                ' gets EmptyBitmap.
                If (g >= "0" AndAlso
                        g <= "999") Then
                    e.Value = P_Bitmap(DataGridView_CutList.Rows(e.RowIndex).Cells("C6").Value)
                Else
                    e.Value = EmptyBitmap
                End If
            End If
        End If

        If e.RowIndex > -1 Then
            If e.ColumnIndex = 13 Then
                g = DataGridView_CutList.Rows(e.RowIndex).Cells("C15").Value
                ' The C15 range starts at "000", so the "000" code that blanks the angle cells
                ' still gets a G_Bitmap icon.
                If (g >= "000" AndAlso
                        g <= "999") Then
                    e.Value = G_Bitmap(DataGridView_CutList.Rows(e.RowIndex).Cells("C15").Value)
                Else
                    e.Value = EmptyBitmap
                End If
            End If
        End If

    End Sub

#End Region

End Class

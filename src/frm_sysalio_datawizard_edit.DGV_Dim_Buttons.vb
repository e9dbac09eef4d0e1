' Keeps the dimension list of the data wizard in step with two parallel tables: sDW_GeoData, one
' geometry row per dimension (1-based, columns 0 to 30), and sDW_Typ, a flat table where dimension
' d owns the iDW_MatAnz consecutive rows starting at (d-1)*iDW_MatAnz+1. Insert, add, edit and
' remove each set iDataWizard_Dim_Mode, open frm_sysalio_datawizard_dim modally where a mode is
' set, and act only if bDW_Dim_Changed comes back true (remove asks for confirmation instead).
' They then rebuild both grids with Fill_DGV_Dim and Fill_DGV_HZ, reset the mode to 0 and call
' Button_Manager_SaveDB. SelectionChanged keeps iDW_Dim_CurrentRow (0-based) and iDW_Dim_Index
' (1-based), which the other handlers read.
Partial Public Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ignored while bFillMode is set, so rebuilding the grid does not overwrite the tracked
    ''' position.
    ''' </summary>
    Private Sub DataGridView_Dim_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView_Dim.SelectionChanged
        If Not bFillMode Then

            ' Stays -1 when no row is selected, which makes iDW_Dim_Index 0; Dim_Edit later maps 0
            ' to 1.
            iDW_Dim_CurrentRow = -1
            Dim j As Integer

            For j = 0 To DataGridView_Dim.RowCount - 1
                If DataGridView_Dim.Rows(j).Selected = True Then
                    iDW_Dim_CurrentRow = j
                    Exit For
                End If
            Next j

            ' Converts the 0-based grid row to the 1-based index used by sDW_GeoData, e.g. row 2
            ' gives index 3.
            iDW_Dim_Index = iDW_Dim_CurrentRow + 1

            ' Up is disabled on the first row and Down on the last; with no selection (-1) both
            ' stay enabled unless the grid is empty, where -1 equals RowCount-1.
            If bDW_Dim_ListPosEditor Then
                Button_DimPos_Up.Enabled = True
                If iDW_Dim_CurrentRow = 0 Then
                    Button_DimPos_Up.Enabled = False
                End If

                Button_DimPos_Down.Enabled = True
                If iDW_Dim_CurrentRow = DataGridView_Dim.RowCount - 1 Then
                    Button_DimPos_Down.Enabled = False
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' The header row reports -1 and is ignored. Row 0 forces index 1, while other rows rely on the
    ''' index SelectionChanged has already stored.
    ''' </summary>
    Private Sub DataGridView_Dim_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_Dim.CellDoubleClick
        If e.RowIndex <> -1 Then
            If e.RowIndex = 0 Then
                iDW_Dim_Index = 1
            End If
            Dim_Edit()
        End If
    End Sub

    ''' <summary>
    ''' Splits the remaining width equally: the dimension columns C1 to C(iDW_GeoAnz-1) share the
    ''' width minus 210, and the eleven columns C3 to C13 of DataGridView_HZ share the width minus
    ''' 350.
    ''' </summary>
    Private Sub frm_sysalio_datawizard_edit_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd
        Dim sColumn As String = ""
        Dim axis As Integer

        For axis = 1 To iDW_GeoAnz - 1
            sColumn = "C" & axis.ToString
            ' Int truncates, e.g. width 1210 with iDW_GeoAnz 5 gives (1210-210)/4 = 250 per
            ' column. With iDW_GeoAnz 1 the loop never runs, so no division by zero occurs.
            DataGridView_Dim.Columns(sColumn).Width = CInt(Int((DataGridView_Dim.Width - 210) / (iDW_GeoAnz - 1)))
        Next axis
        DataGridView_Dim.Refresh()

        For axis = 3 To 13
            sColumn = "C" & axis.ToString
            DataGridView_HZ.Columns(sColumn).Width = CInt(Int((DataGridView_HZ.Width - 350) / 11))
        Next axis
        DataGridView_HZ.Refresh()

        ' The client size is remembered only after the wizard has passed step 2.
        If iDW_LastStep > 2 Then
            iDW_LastWidth = Me.ClientSize.Width
            iDW_LastHeight = Me.ClientSize.Height
        End If

    End Sub

    ''' <summary>
    ''' Checked gives equal fixed widths and tall headers; unchecked lets the grid size every column
    ''' to its content once.
    ''' </summary>
    Private Sub CheckBox_ColumnSize_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_ColumnSize.CheckedChanged
        If CheckBox_ColumnSize.Checked = True Then
            DataGridView_Dim.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            Dim sColumn As String = ""
            Dim axis As Integer

            For axis = 1 To iDW_GeoAnz - 1
                sColumn = "C" & axis.ToString
                DataGridView_Dim.Columns(sColumn).Width = CInt(Int((DataGridView_Dim.Width - 210) / (iDW_GeoAnz - 1)))
            Next axis
            DataGridView_Dim.ColumnHeadersHeight = 96
        Else
            DataGridView_Dim.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            DataGridView_Dim.ColumnHeadersHeight = 48
        End If
        ' Switching back to None right after AllCells keeps the widths just computed but freezes
        ' them, so the user can resize columns by hand.
        DataGridView_Dim.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView_Dim.AllowUserToResizeColumns = True
    End Sub

    ''' <summary>
    ''' Inserts a new dimension before the selected row, so the selected row and all rows after it
    ''' move down by one in both tables.
    ''' </summary>
    Private Sub Button_Dim_Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Dim_Insert.Click
        Button_Focus.Focus()

        ' Empty names become "-". The short name is only left-trimmed, so trailing spaces in it
        ' are kept.
        If Trim(TextBox_HZ.Text) = "" Then
            TextBox_HZ.Text = "-"
        End If

        sDW_Bez = Trim(TextBox_HZ.Text)

        If Trim(TextBox_HZ_short.Text) = "" Then
            TextBox_HZ_short.Text = "-"
        End If

        sDW_BezK = LTrim(TextBox_HZ_short.Text)

        ' Round-tripping through the long date string drops the time part, so the stamp is today's
        ' date at midnight.
        Dim dNow As Date = CDate(Now.ToLongDateString)
        Dim sName As String = ""
        Dim sSize As String = ""
        Dim dAC_qm As Decimal = 0
        Dim dAC_lfmQM As Decimal = 0
        Dim sAC_kgm As String = "0"
        Dim bSizeLookUp As Boolean = True

        iDataWizard_Dim_Mode = 1

        frm_sysalio_datawizard_dim.ShowDialog()
        If bDW_Dim_Changed Then
            iDW_TypAnz += 1
            ' The new entry takes the selected row's 1-based position.
            iDW_Dim_Index = iDW_Dim_CurrentRow + 1
            ' Moves geometry rows down from the end. The copy into iDW_Dim_Index itself is
            ' overwritten next. Example: 3 rows, index 2 → row 4←3, 3←2.
            For i As Integer = iDW_TypAnz To iDW_Dim_Index Step -1
                For x = 0 To 30
                    sDW_GeoData(i, x) = sDW_GeoData(i - 1, x)
                Next x
            Next i
            For x = 0 To 30
                sDW_GeoData(iDW_Dim_Index, x) = sDW_Dim_GeoDataTmp(x)
            Next x

            ' iType is the first sDW_Typ row of the new dimension's block, and iTypeMax is the
            ' first row of the block that is now last.
            Dim iType As Integer = (iDW_Dim_Index - 1) * iDW_MatAnz + 1
            Dim iTypeMax As Integer = (iDW_TypAnz - 1) * iDW_MatAnz + 1

            ' Moves whole blocks of iDW_MatAnz rows down one block, working from the end so
            ' nothing is overwritten before it is copied. Example: MatAnz 2, index 2, 4 dimensions
            ' → rows 7-8←5-6, then 5-6←3-4; rows 3-4 are then refilled.
            For i = iTypeMax To iType + iDW_MatAnz Step -iDW_MatAnz
                For m = 0 To iDW_MatAnz - 1
                    For j = 0 To 20
                        sDW_Typ(i + m, j) = sDW_Typ(i + m - iDW_MatAnz, j)
                    Next j
                Next m
            Next i

            iType -= 1

            For m = 1 To iDW_MatAnz
                iType += 1

                sDW_Typ(iType, 0) = "A"

                ' Codes starting with "M" are looked up in sMat (iMatAnz entries), others in sCMat
                ' (iCMatAnz entries). The name comes from the column whose number is stored in
                ' column 4, and the size from column 7.
                Dim sIdent As String = Trim(sDW_Mat(m, 1)).Substring(0, 1)
                bSizeLookUp = True

                If sIdent = "M" Then
                    For i = 1 To iMatAnz
                        If Trim(sMat(i, 0)) = Trim(sDW_Mat(m, 1)) Then
                            sName = sMat(i, CInt(Val(sMat(i, 4))))
                            sSize = sMat(i, 7)
                            Exit For
                        End If
                    Next i
                Else
                    For i = 1 To iCMatAnz
                        If Trim(sCMat(i, 0)) = Trim(sDW_Mat(m, 1)) Then
                            sName = sCMat(i, CInt(Val(sCMat(i, 4))))
                            sSize = sCMat(i, 7)
                            bSizeLookUp = False
                            Exit For
                        End If
                    Next i
                    ' A code missing from sCMat falls back to the size stored in column 8 of the
                    ' material row itself; codes missing from sMat have no fallback.
                    If bSizeLookUp Then sSize = Trim(sDW_Mat(m, 8))
                End If

                sAC_kgm = "0"

                ' With auto-calculation on, the geometry column whose iDW_Dim_Typ is 11 supplies
                ' the first argument (if several match, the last wins), and the material size
                ' supplies the second. Commas become dots before Val, so "2,5" parses as 2.5.
                If iDW_AutoCalc(0) = 1 Then
                    For i = 1 To iDW_GeoAnz - 1
                        If iDW_Dim_Typ(i) = 11 Then
                            dAC_lfmQM = CDec(Val(Replace(sDW_GeoData(iDW_Dim_Index, i), Chr(44), Chr(46))))
                        End If
                    Next i
                    dAC_qm = CDec(Val(Replace(sSize, Chr(44), Chr(46))))

                    ' The result is rounded to three decimals and stored with a dot separator
                    ' whatever the culture, e.g. 1,234 becomes "1.234".
                    Dim dAC As Decimal = Math.Round(dAC_kgm(dAC_lfmQM, dAC_qm), 3)
                    sAC_kgm = dAC.ToString
                    sAC_kgm = Replace(sAC_kgm, Chr(44), Chr(46))
                End If

                ' A new row is labelled with geometry column 0 plus the material name. Columns 6
                ' and 7 both start at the calculated value, and columns 8 to 11, 17 and 18 come
                ' from the sDW_Default values.
                sDW_Typ(iType, 1) = sDW_GeoData(iDW_Dim_Index, 0) & " - " & sName
                sDW_Typ(iType, 2) = "-"
                sDW_Typ(iType, 3) = "-"
                sDW_Typ(iType, 4) = "0"
                sDW_Typ(iType, 5) = "1"
                sDW_Typ(iType, 6) = sAC_kgm
                sDW_Typ(iType, 7) = sAC_kgm
                sDW_Typ(iType, 8) = sDW_Default_LLmin
                sDW_Typ(iType, 9) = sDW_Default_CutAdd
                sDW_Typ(iType, 10) = sDW_Default_EndAdd
                sDW_Typ(iType, 11) = sDW_Default_ClampAdd
                sDW_Typ(iType, 12) = "0"
                sDW_Typ(iType, 13) = "-"
                sDW_Typ(iType, 14) = "0"
                sDW_Typ(iType, 15) = dNow
                sDW_Typ(iType, 16) = "0"
                sDW_Typ(iType, 17) = sDW_DefaultChoice_LL
                sDW_Typ(iType, 18) = sDW_Default_LL_mm
                sDW_Typ(iType, 19) = "-"
                sDW_Typ(iType, 20) = "-"
            Next m

            ' The grids are rebuilt only after both tables are consistent, then saved, and only
            ' then is the new row reselected.
            Fill_DGV_Dim()
            Fill_DGV_HZ()

            iDataWizard_Dim_Mode = 0

            Button_Manager_SaveDB()

            ' Reselection needs more than one row, so the first insert into an empty list leaves
            ' nothing selected here.
            With DataGridView_Dim
                If .Rows.Count > 1 Then
                    .Rows(iDW_Dim_Index - 1).Selected = True
                    iDW_Dim_CurrentRow = iDW_Dim_Index - 1
                    bDW_Dim_ListPosEditor = True
                    Button_Manager_DimPos()
                    .FirstDisplayedScrollingRowIndex = iDW_Dim_Index - 1
                    .Refresh()
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Appends a new dimension after the last one, so no rows are shifted.
    ''' </summary>
    Private Sub Button_Dim_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Dim_Add.Click
        Button_Focus.Focus()

        If Trim(TextBox_HZ.Text) = "" Then
            TextBox_HZ.Text = "-"
        End If

        sDW_Bez = Trim(TextBox_HZ.Text)

        If Trim(TextBox_HZ_short.Text) = "" Then
            TextBox_HZ_short.Text = "-"
        End If

        sDW_BezK = LTrim(TextBox_HZ_short.Text)

        Dim dNow As Date = CDate(Now.ToLongDateString)

        Dim sName As String = ""
        Dim sSize As String = ""
        Dim dAC_qm As Decimal = 0
        Dim dAC_lfmQM As Decimal = 0
        Dim sAC_kgm As String = "0"
        Dim bSizeLookUp As Boolean = True

        iDataWizard_Dim_Mode = 2

        frm_sysalio_datawizard_dim.ShowDialog()

        If bDW_Dim_Changed Then
            iDW_TypAnz += 1
            ' The new dimension's block starts right after the previous last block, e.g. 3
            ' dimensions and MatAnz 2 → rows 7-8.
            iDW_Dim_Index = iDW_TypAnz

            For x = 0 To 30
                sDW_GeoData(iDW_Dim_Index, x) = sDW_Dim_GeoDataTmp(x)
            Next x

            Dim iType As Integer = (iDW_TypAnz - 1) * iDW_MatAnz

            For m = 1 To iDW_MatAnz
                iType += 1

                sDW_Typ(iType, 0) = "A"

                Dim sIdent As String = Trim(sDW_Mat(m, 1)).Substring(0, 1)

                If sIdent = "M" Then
                    For i = 1 To iMatAnz
                        If Trim(sMat(i, 0)) = Trim(sDW_Mat(m, 1)) Then
                            sName = sMat(i, CInt(Val(sMat(i, 4))))
                            sSize = sMat(i, 7)
                            Exit For
                        End If
                    Next i
                Else
                    bSizeLookUp = True
                    For i = 1 To iCMatAnz
                        If Trim(sCMat(i, 0)) = Trim(sDW_Mat(m, 1)) Then
                            sName = sCMat(i, CInt(Val(sCMat(i, 4))))
                            sSize = sCMat(i, 7)
                            bSizeLookUp = False
                            Exit For
                        End If
                    Next i
                    If bSizeLookUp Then sSize = Trim(sDW_Mat(m, 8))
                End If

                sAC_kgm = "0"

                If iDW_AutoCalc(0) = 1 Then
                    For i = 1 To iDW_GeoAnz - 1
                        If iDW_Dim_Typ(i) = 11 Then
                            dAC_lfmQM = CDec(Val(Replace(sDW_GeoData(iDW_Dim_Index, i), Chr(44), Chr(46))))
                        End If
                    Next i
                    dAC_qm = CDec(Val(Replace(sSize, Chr(44), Chr(46))))

                    Dim dAC As Decimal = Math.Round(dAC_kgm(dAC_lfmQM, dAC_qm), 3)
                    sAC_kgm = dAC.ToString
                    sAC_kgm = Replace(sAC_kgm, Chr(44), Chr(46))
                End If

                sDW_Typ(iType, 1) = sDW_GeoData(iDW_Dim_Index, 0) & " - " & sName
                sDW_Typ(iType, 2) = "-"
                sDW_Typ(iType, 3) = "-"
                sDW_Typ(iType, 4) = "0"
                sDW_Typ(iType, 5) = "1"
                sDW_Typ(iType, 6) = sAC_kgm
                sDW_Typ(iType, 7) = sAC_kgm
                sDW_Typ(iType, 8) = sDW_Default_LLmin
                sDW_Typ(iType, 9) = sDW_Default_CutAdd
                sDW_Typ(iType, 10) = sDW_Default_EndAdd
                sDW_Typ(iType, 11) = sDW_Default_ClampAdd
                sDW_Typ(iType, 12) = "0"
                sDW_Typ(iType, 13) = "-"
                sDW_Typ(iType, 14) = "0"
                sDW_Typ(iType, 15) = dNow
                sDW_Typ(iType, 16) = "0"
                sDW_Typ(iType, 17) = sDW_DefaultChoice_LL
                sDW_Typ(iType, 18) = sDW_Default_LL_mm
                sDW_Typ(iType, 19) = "-"
                sDW_Typ(iType, 20) = "-"
            Next m

            Fill_DGV_Dim()
            Fill_DGV_HZ()

            iDataWizard_Dim_Mode = 0

            Button_Manager_SaveDB()

            With DataGridView_Dim
                ' Unlike insert, any non-empty grid selects and scrolls to the last row.
                If .Rows.Count > 0 Then
                    .Rows(.Rows.Count - 1).Selected = True
                    iDW_Dim_CurrentRow = iDW_TypAnz - 1
                    bDW_Dim_ListPosEditor = True
                    Button_Manager_DimPos()
                    .FirstDisplayedScrollingRowIndex = .Rows.Count - 1
                    .Refresh()
                End If
            End With
        End If
    End Sub

    Private Sub Button_Dim_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Dim_Edit.Click
        Button_Focus.Focus()
        Dim_Edit()
    End Sub

    ''' <summary>
    ''' Shared by the Edit button and a double-click; it uses the stored iDW_Dim_Index rather than
    ''' the clicked row.
    ''' </summary>
    Private Sub Dim_Edit()

        ' With no selection the first dimension is edited.
        If iDW_Dim_Index = 0 Then iDW_Dim_Index = 1

        iDataWizard_Dim_Mode = 3

        If Trim(TextBox_HZ.Text) = "" Then
            TextBox_HZ.Text = "-"
        End If

        sDW_Bez = Trim(TextBox_HZ.Text)

        If Trim(TextBox_HZ_short.Text) = "" Then
            TextBox_HZ_short.Text = "-"
        End If

        sDW_BezK = LTrim(TextBox_HZ_short.Text)

        Dim dNow As Date = CDate(Now.ToLongDateString)
        Dim sName As String = ""
        Dim dAC_qm As Decimal = 0
        Dim dAC_lfmQM As Decimal = 0
        Dim sAC_kgm As String = "0"
        Dim bSizeLookUp As Boolean = True

        frm_sysalio_datawizard_dim.ShowDialog()
        If bDW_Dim_Changed Then
            For x = 0 To 30
                sDW_GeoData(iDW_Dim_Index, x) = sDW_Dim_GeoDataTmp(x)
            Next x

            ' Updates only the existing block of this dimension in place. The label in column 1
            ' and the other columns are left unchanged.
            Dim iType As Integer = (iDW_Dim_Index - 1) * iDW_MatAnz

            For m = 1 To iDW_MatAnz
                iType += 1

                sDW_Typ(iType, 0) = "A"

                Dim sIdent As String = Trim(sDW_Mat(m, 1)).Substring(0, 1)

                If sIdent = "M" Then
                    For i = 1 To iMatAnz
                        If Trim(sMat(i, 0)) = Trim(sDW_Mat(m, 1)) Then
                            ' In this method sName holds the size from column 7, not a display
                            ' name.
                            sName = sMat(i, 7)
                            Exit For
                        End If
                    Next i
                Else
                    bSizeLookUp = True
                    For i = 1 To iCMatAnz
                        If Trim(sCMat(i, 0)) = Trim(sDW_Mat(m, 1)) Then
                            sName = sCMat(i, 7)
                            bSizeLookUp = False
                            Exit For
                        End If
                    Next i
                    If bSizeLookUp Then sName = Trim(sDW_Mat(m, 8))
                End If

                sAC_kgm = "0"

                If iDW_AutoCalc(0) = 1 Then
                    For i = 1 To iDW_GeoAnz - 1
                        If iDW_Dim_Typ(i) = 11 Then
                            dAC_lfmQM = CDec(Val(Replace(sDW_GeoData(iDW_Dim_Index, i), Chr(44), Chr(46))))
                        End If
                    Next i
                    dAC_qm = CDec(Val(Replace(sName, Chr(44), Chr(46))))

                    Dim dAC As Decimal = Math.Round(dAC_kgm(dAC_lfmQM, dAC_qm), 3)
                    sAC_kgm = dAC.ToString
                    sAC_kgm = Replace(sAC_kgm, Chr(44), Chr(46))
                End If

                ' Column 6 is always recalculated, and is "0" when auto-calculation is off. Column
                ' 7 is replaced only when it parses as zero, e.g. "0,000", so a nonzero value
                ' entered by hand survives.
                sDW_Typ(iType, 6) = sAC_kgm
                If Val(Replace(sDW_Typ(iType, 7), Chr(44), Chr(46))) = 0 Then sDW_Typ(iType, 7) = sAC_kgm
                sDW_Typ(iType, 15) = dNow
            Next m

            Fill_DGV_Dim()
            Fill_DGV_HZ()

            iDataWizard_Dim_Mode = 0

            Button_Manager_SaveDB()

            With DataGridView_Dim
                If .Rows.Count > 1 Then
                    .Rows(iDW_Dim_Index - 1).Selected = True
                    iDW_Dim_CurrentRow = iDW_Dim_Index - 1
                    bDW_Dim_ListPosEditor = True
                    Button_Manager_DimPos()
                    .FirstDisplayedScrollingRowIndex = iDW_Dim_Index - 1
                    .Refresh()
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected dimension after confirmation, shifting later rows up in both tables.
    ''' </summary>
    Private Sub Button_Dim_Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Dim_Remove.Click
        Button_Focus.Focus()
        ' The prompt text replaces "#1" with the selected dimension's label from geometry column
        ' 0, wrapped in guillemets.
        Dim sReturn As MsgBoxResult = MsgBox(sLX_MSG(152, 2).Replace("#1", "« " & sDW_GeoData(iDW_Dim_CurrentRow + 1, 0) & " »"), MsgBoxStyle.Question + MsgBoxStyle.OkCancel, sLX_MSG(152, 1))

        If sReturn = MsgBoxResult.Ok Then
            iDataWizard_Dim_Mode = 4
            ' Skipped when the last dimension is removed. Example: 4 dimensions, row 1 selected →
            ' geometry row 2←3, 3←4, with the sDW_Typ blocks moved the same way.
            If iDW_Dim_CurrentRow + 1 < iDW_TypAnz Then
                For i = iDW_Dim_CurrentRow + 1 To iDW_TypAnz - 1
                    For x = 0 To 30
                        sDW_GeoData(i, x) = sDW_GeoData(i + 1, x)
                    Next x
                    For j = 1 To iDW_MatAnz
                        For x = 0 To 20
                            sDW_Typ(((i - 1) * iDW_MatAnz) + j, x) = sDW_Typ(((i) * iDW_MatAnz) + j, x)
                        Next x
                    Next j
                Next i
            End If

            ' Fills the now-unused last geometry row and last sDW_Typ block with "-" before the
            ' count drops.
            For x = 0 To 30
                sDW_GeoData(iDW_TypAnz, x) = "-"
            Next x

            For i = 1 To iDW_MatAnz
                For j = 0 To 20
                    sDW_Typ((iDW_TypAnz - 1) * iDW_MatAnz + i, j) = "-"
                Next j
            Next i

            iDW_TypAnz -= 1
            Fill_DGV_Dim()
            Fill_DGV_HZ()

            iDataWizard_Dim_Mode = 0
            Button_Manager_SaveDB()
        End If
        ' Runs whether the dialog was confirmed or cancelled.
        Button_Manager_Dim()
    End Sub

End Class

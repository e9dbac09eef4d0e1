' Edits the HZ entries and the order of dimension rows for this form, working on the shared arrays
' sDW_Typ and sDW_GeoData and refreshing DataGridView_HZ and DataGridView_Dim from them. Grid
' selection sets iDW_HZ_Index (1-based), which the flag buttons and the profile editor rely on.
' Each change then calls Button_Manager_SaveDB so saving becomes possible. Button_Manager_Dim and
' Button_Manager_DimPos enable buttons only when the counts and the current row allow each action,
' so the handlers can assume a valid row and neighbour.
Partial Public Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

#Region "HZ"

    '---------------------------------------- DataGridView_HZ
    Private Sub DataGridView_HZ_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView_HZ.SelectionChanged
        Dim iLoop As Integer
        Dim iLoopMax As Integer
        Dim iAuswahlIndex As Integer


        ' Skipped while the grid is being refilled, so rebuilding the rows does not overwrite the
        ' current choice.
        If bFillMode Then Exit Sub

        ' Stays -1 when no row is selected, which makes the flag buttons do nothing.
        iDW_HZ_Index = -1 '0-Based

        iLoopMax = DataGridView_HZ.RowCount() - 1
        ' Takes only the first selected row; grid row 0 becomes index 1, because HZ index i
        ' matches first index i of sDW_Typ.
        For iLoop = 0 To iLoopMax
            If DataGridView_HZ.Rows(iLoop).Selected = True Then
                iAuswahlIndex = iLoop + 1
                iDW_HZ_Index = iAuswahlIndex
                Exit For '1-Based
            End If
        Next

    End Sub
    Private Sub DataGridView_HZ_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_HZ.CellDoubleClick

        ' A double click on the column header reports row -1 and is ignored.
        If e.RowIndex = -1 Then Exit Sub '2023-10-14, Fehler aus Mehrfachauswahl

        ' Row 0 sets the index directly, so it is valid even if no SelectionChanged has recorded
        ' it yet.
        If e.RowIndex = 0 Then iDW_HZ_Index = 1 '2025-02-05, Fehlerbeseitigung Prüfziffer als 1.HZ

        HZ_Edit()

    End Sub
    Private Sub Button_HZ_Edit_Click(sender As Object, e As EventArgs) Handles Button_HZ_Edit.Click
        Button_Focus.Focus()
        HZ_Edit()
    End Sub
    Private Sub HZ_Edit()

        ' bDW_to_PEpro is true only while the modal editor is open, and sHAuswahl is set before
        ' opening; the grid is rebuilt only when the editor reports acceptance.
        sHAuswahl = "99"
        bDW_to_PEpro = True
        Form_SYSALIO_Profileditor_Pro.ShowDialog()
        bDW_to_PEpro = False

        If bProfilEditor_Accept = True Then
            Fill_DGV_HZ()
        End If

    End Sub
    '----------------------------------------


    Private Sub Button_SetFav_Click(sender As Object, e As EventArgs) Handles Button_SetFav.Click

        Button_Focus.Focus()

        If iDW_HZ_Index < 1 Then Exit Sub
        ' Column 16 of the sDW_Typ row holds the flag ("1" here), and the C_Icon cell of grid row
        ' index-1 gets the same value so the display matches without a refill.
        sDW_Typ(iDW_HZ_Index, 16) = "1"
        DataGridView_HZ.Rows(iDW_HZ_Index - 1).Cells("C_Icon").Value = "1"
        DataGridView_HZ.Refresh()

        Button_Manager_SaveDB()

    End Sub
    Private Sub Button_SetDisabled_Click(sender As Object, e As EventArgs) Handles Button_SetDisabled.Click

        Button_Focus.Focus()

        If iDW_HZ_Index < 1 Then Exit Sub
        ' Same pattern as SetFav, writing flag "5".
        sDW_Typ(iDW_HZ_Index, 16) = "5"
        DataGridView_HZ.Rows(iDW_HZ_Index - 1).Cells("C_Icon").Value = "5"
        DataGridView_HZ.Refresh()

        Button_Manager_SaveDB()

    End Sub
    Private Sub Button_RemoveFlag_Click(sender As Object, e As EventArgs) Handles Button_RemoveFlag.Click

        Button_Focus.Focus()

        If iDW_HZ_Index < 1 Then Exit Sub
        ' Same pattern, "0" clears the flag.
        sDW_Typ(iDW_HZ_Index, 16) = "0"
        DataGridView_HZ.Rows(iDW_HZ_Index - 1).Cells("C_Icon").Value = "0"
        DataGridView_HZ.Refresh()

        Button_Manager_SaveDB()

    End Sub
    Private Sub Button_SFP_Editor_Click(sender As Object, e As EventArgs) Handles Button_SFP_Editor.Click

        Button_Focus.Focus()

        sHAuswahl = "99"
        frm_sysalio_sfp_editor.ShowDialog()

        ' The grid is refilled and saving enabled only when the SFP editor reports changed data.
        If bSFP_DataChanged = True Then
            Fill_DGV_HZ()
            Button_Manager_SaveDB()
        End If


    End Sub

    Private Sub CheckBox_ColumnSizeHZ_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_ColumnSizeHZ.CheckedChanged
        Dim sCol As String = ""

        If CheckBox_ColumnSizeHZ.Checked = True Then

            'VS2022
            DataGridView_HZ.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

            ' Shares the grid width less 350 pixels equally over the 11 columns C3 to C13; for
            ' example, a width of 1450 gives Int(1100 / 11) = 100 per column.
            For iZeile = 3 To 13
                sCol = "C" & CStr(iZeile)
                DataGridView_HZ.Columns(sCol).Width = Int((DataGridView_HZ.Width - 350) / 11)
            Next

        Else

            'VS2022
            DataGridView_HZ.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        End If

        ' Runs after both branches, so auto-sizing ends up off either way and the user can resize
        ' the columns by hand.
        DataGridView_HZ.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None '2024-10-09
        DataGridView_HZ.AllowUserToResizeColumns = True

    End Sub

    Private Sub TextBox_HZ_TextChanged(sender As Object, e As EventArgs) Handles TextBox_HZ.TextChanged
        Button_Manager_SaveDB()
    End Sub


    Private Sub TextBox_HZ_short_TextChanged(sender As Object, e As EventArgs) Handles TextBox_HZ_short.TextChanged
        ' The new short text is kept in sDW_BezK_New until the set-all button is used.
        sDW_BezK_New = TextBox_HZ_short.Text
        Button_SetAll_HZ_short.Enabled = True
        Button_Manager_SaveDB()
    End Sub
    Private Sub Button_Manager_Dim()

        ' The calculate button and Panel_Dec appear only for a positive iDW_Standard_AqTyp, and
        ' only then does Dec_Manager run.
        If iDW_Standard_AqTyp > 0 Then
            Button_Calc.Visible = True '2024-02-05
            Panel_Dec.Visible = True
            Dec_Manager()
        Else
            Button_Calc.Visible = False '2024-02-05
            Panel_Dec.Visible = False
        End If

        ' 0 rows allow only Add; 1 to 998 allow all actions; 999 blocks Insert and Add, which
        ' makes 999 the upper limit. Other values leave the buttons as they were.
        Select Case iDW_TypAnz
            Case 0
                Button_Dim_Insert.Enabled = False
                Button_Dim_Add.Enabled = True
                Button_Dim_Edit.Enabled = False
                Button_Dim_Remove.Enabled = False '2025-02-06, iDW_TypAnz = 0 nach Abarbeitung der letzten Dimension in einem Material

                Button_HZ_Edit.Enabled = False
                Button_SetFav.Enabled = False
                Button_SetDisabled.Enabled = False
                Button_RemoveFlag.Enabled = False
                Button_SFP_Editor.Enabled = False

            Case 1 To 998
                Button_Dim_Insert.Enabled = True
                Button_Dim_Add.Enabled = True
                Button_Dim_Edit.Enabled = True
                Button_Dim_Remove.Enabled = True

                Button_HZ_Edit.Enabled = True
                Button_SetFav.Enabled = True
                Button_SetDisabled.Enabled = True
                Button_RemoveFlag.Enabled = True
                Button_SFP_Editor.Enabled = True

            Case 999
                Button_Dim_Insert.Enabled = False
                Button_Dim_Add.Enabled = False
                Button_Dim_Edit.Enabled = True
                Button_Dim_Remove.Enabled = True

                Button_HZ_Edit.Enabled = True
                Button_SetFav.Enabled = True
                Button_SetDisabled.Enabled = True
                Button_RemoveFlag.Enabled = True
                Button_SFP_Editor.Enabled = True
        End Select

        ' Runs after the row-count block and overrides it: with no material, only Mat_Add stays
        ' enabled. Removing needs at least 2 materials, and adding stops at 12.
        Select Case iDW_MatAnz
            Case 0
                Button_Dim_Insert.Enabled = False
                Button_Dim_Add.Enabled = False
                Button_Dim_Edit.Enabled = False
                Button_Dim_Remove.Enabled = False

                Button_HZ_Edit.Enabled = False
                Button_SetFav.Enabled = False
                Button_SetDisabled.Enabled = False
                Button_RemoveFlag.Enabled = False
                Button_SFP_Editor.Enabled = False

                Button_Mat_Add.Enabled = True

                Button_Mat_Remove.Enabled = False

            Case 1
                Button_Mat_Add.Enabled = True
                Button_Mat_Remove.Enabled = False
            Case 2 To 11
                Button_Mat_Add.Enabled = True
                Button_Mat_Remove.Enabled = True
            Case 12
                Button_Mat_Add.Enabled = False
                Button_Mat_Remove.Enabled = True
        End Select

        Button_Manager_DimPos()

    End Sub
    '------------------------------------------------------- Button_SaveDB
    Private Sub Button_Manager_SaveDB()

        ' Only ever enables the button, never disables it, and needs at least one material and one
        ' row.
        If iDW_MatAnz = 0 Or iDW_TypAnz = 0 Then
            Exit Sub
        End If

        Button_SaveDB.Enabled = True

    End Sub
#End Region

    Private Sub Button_Manager_DimPos()

        ' Up is disabled on the first row and Down on the last, so the move handlers always have a
        ' neighbour row to swap with.
        If bDW_Dim_ListPosEditor Then
            'Dimension-Liste
            Button_DimPos_Up.Enabled = True
            If iDW_Dim_CurrentRow = 0 Then
                Button_DimPos_Up.Enabled = False
            End If
            Button_DimPos_Down.Enabled = True
            If iDW_Dim_CurrentRow = DataGridView_Dim.RowCount - 1 Then
                Button_DimPos_Down.Enabled = False
            End If
        Else
            Button_DimPos_Up.Enabled = False
            Button_DimPos_Down.Enabled = False
        End If


    End Sub

    Private Sub Button_DimPos_Up_Click(sender As Object, e As EventArgs) Handles Button_DimPos_Up.Click
        Dim iZa As Integer
        Dim iSp As Integer
        Dim sTextDummyZ(30) As String 'Zeile hoch

        Dim sMatDummy(,) As String '2023-07-07

        Button_Focus.Focus()

        ' Grid row r (0-based) is row r+1 in sDW_GeoData, and its materials are in sDW_Typ at
        ' r*iDW_MatAnz + 1 to r*iDW_MatAnz + iDW_MatAnz. With iZa = r-1, the code swaps row r with
        ' the one above it.
        iZa = iDW_Dim_CurrentRow - 1

        ReDim sMatDummy(iDW_MatAnz, 20) '2023-07-07

        ' Copies the upper row and its material block aside first, since the next loops overwrite
        ' it. Example: iDW_MatAnz = 3 and current row 2 give iZa = 1, so GeoData rows 2 and 3
        ' swap, and sDW_Typ 4 to 6 swap with 7 to 9.
        For iSp = 0 To 30
            sTextDummyZ(iSp) = sDW_GeoData(iZa + 1, iSp)
        Next

        For iMatIndex = 1 To iDW_MatAnz '2023-07-07
            For iSp = 0 To 20
                sMatDummy(iMatIndex, iSp) = sDW_Typ(iZa * iDW_MatAnz + iMatIndex, iSp) '2023-07-07
            Next
        Next


        'Zeilen verschieben
        For iSp = 0 To 30
            sDW_GeoData(iZa + 1, iSp) = sDW_GeoData(iZa + 2, iSp)
        Next
        For iMatIndex = 1 To iDW_MatAnz '2023-07-07
            For iSp = 0 To 20
                sDW_Typ(iZa * iDW_MatAnz + iMatIndex, iSp) = sDW_Typ((iZa + 1) * iDW_MatAnz + iMatIndex, iSp) '2023-07-07
            Next
        Next


        For iSp = 0 To 30
            sDW_GeoData(iZa + 2, iSp) = sTextDummyZ(iSp)
        Next
        For iMatIndex = 1 To iDW_MatAnz '2023-07-07
            For iSp = 0 To 20
                sDW_Typ((iZa + 1) * iDW_MatAnz + iMatIndex, iSp) = sMatDummy(iMatIndex, iSp) '2023-07-07
            Next
        Next

        ' The grid is rebuilt from the swapped arrays, then scrolled and selected so the moved
        ' row, now at iZa, stays in view.
        Fill_DGV_Dim()
        DataGridView_Dim.FirstDisplayedScrollingRowIndex = iZa '2024-09-12, Wiederherstellen Zeile Sichtbar-Status
        DataGridView_Dim.Rows(iZa).Selected = True

        ' The HZ grid is rebuilt too, because the sDW_Typ blocks behind the rows have moved.
        Fill_DGV_HZ()
        Button_Manager_SaveDB()
        Button_Manager_DimPos()

    End Sub

    Private Sub Button_DimPos_Down_Click(sender As Object, e As EventArgs) Handles Button_DimPos_Down.Click
        Dim iZa As Integer
        Dim iSp As Integer
        Dim sTextDummyZ(30) As String 'Zeile hoch

        Dim sMatDummy(,) As String '2023-07-07

        Button_Focus.Focus()

        ' Here iZa is the current row itself, so the same swap moves row r down to r+1: GeoData
        ' rows r+1 and r+2, and the material blocks starting at r*iDW_MatAnz and (r+1)*iDW_MatAnz.
        iZa = iDW_Dim_CurrentRow

        ReDim sMatDummy(iDW_MatAnz, 20) '2023-07-07

        For iSp = 0 To 30
            ' Saves the lower row aside before it is overwritten.
            sTextDummyZ(iSp) = sDW_GeoData(iZa + 2, iSp)
        Next

        For iMatIndex = 1 To iDW_MatAnz '2023-07-07
            For iSp = 0 To 20
                sMatDummy(iMatIndex, iSp) = sDW_Typ((iZa + 1) * iDW_MatAnz + iMatIndex, iSp) '2023-07-07
            Next
        Next


        'Zeilen verschieben
        For iSp = 0 To 30
            sDW_GeoData(iZa + 2, iSp) = sDW_GeoData(iZa + 1, iSp)
        Next
        For iMatIndex = 1 To iDW_MatAnz '2023-07-07
            For iSp = 0 To 20
                sDW_Typ((iZa + 1) * iDW_MatAnz + iMatIndex, iSp) = sDW_Typ(iZa * iDW_MatAnz + iMatIndex, iSp) '2023-07-07
            Next
        Next


        For iSp = 0 To 30
            sDW_GeoData(iZa + 1, iSp) = sTextDummyZ(iSp)
        Next
        For iMatIndex = 1 To iDW_MatAnz '2023-07-07
            For iSp = 0 To 20
                sDW_Typ(iZa * iDW_MatAnz + iMatIndex, iSp) = sMatDummy(iMatIndex, iSp) '2023-07-07
            Next
        Next

        Fill_DGV_Dim()
        ' The moved row is now at iZa+1, so that row is scrolled into view and selected.
        DataGridView_Dim.FirstDisplayedScrollingRowIndex = iZa + 1
        DataGridView_Dim.Rows(iZa + 1).Selected = True
        Fill_DGV_HZ()
        Button_Manager_SaveDB()
        Button_Manager_DimPos()

    End Sub

End Class

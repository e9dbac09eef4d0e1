Partial Public Class frm_sysalio_main
    Inherits Form

#Region "Parts list - Records"

    ''' <summary>
    ''' Opens the part editor in iPartEditMode (1 add, 2 copy of iDB_Index, 3 edit iDB_Index). When
    ''' it was applied, the list is refilled, the new or edited part selected and the project
    ''' marked changed.
    ''' </summary>
    Private Sub PartEdit_Open(ByVal iMode As Integer)
        Button_Focus.Focus()
        If iMode > 1 And iPartsList_Count < 1 Then Exit Sub
        iPartEditMode = iMode
        frm_sysalio_partedit.ShowDialog()
        If bPartEdit_Canceled = False Then
            bProjectChanged_Save = True
            bProjectChanged_Calc = True
            Fill_DGV_PartsList()
            PartsList_Select(iDB_Index)
            TB_Manager()
        End If
    End Sub

    Private Sub Button_RecAdd_Click(sender As Object, e As EventArgs) Handles Button_RecAdd.Click
        PartEdit_Open(1)
    End Sub

    Private Sub Button_RecCopy_Click(sender As Object, e As EventArgs) Handles Button_RecCopy.Click
        PartEdit_Open(2)
    End Sub

    Private Sub Button_RecEdit_Click(sender As Object, e As EventArgs) Handles Button_RecEdit.Click
        PartEdit_Open(3)
    End Sub

    ''' <summary>
    ''' Removes part iDB_Index (after asking when bDelQuest is set), moves the rows after it up and
    ''' renumbers the record numbers (column 0).
    ''' </summary>
    Private Sub Button_RecDel_Click(sender As Object, e As EventArgs) Handles Button_RecDel.Click
        Button_Focus.Focus()
        If iPartsList_Count < 1 Or iDB_Index < 1 Or iDB_Index > iPartsList_Count Then Exit Sub
        If bDelQuest = True Then
            If MsgBox(sLX_MSG(2, 2), MsgBoxStyle.Question + MsgBoxStyle.YesNo, sLX_MSG(2, 1)) <> MsgBoxResult.Yes Then Exit Sub
        End If
        PartsList_Delete(iDB_Index)
        bProjectChanged_Save = True
        bProjectChanged_Calc = True
        If iDB_Index > iPartsList_Count Then iDB_Index = iPartsList_Count
        Fill_DGV_PartsList()
        PartsList_Select(iDB_Index)
        TB_Manager()
    End Sub

    ''' <summary>
    ''' Removes row iIndex of sSYSALIO_PartsList; the rows after it move up one place and column 0
    ''' is renumbered 1..iPartsList_Count.
    ''' </summary>
    Private Sub PartsList_Delete(ByVal iIndex As Integer)
        For i As Integer = iIndex To iPartsList_Count - 1
            For j As Integer = 0 To iPL_ColAnz
                sSYSALIO_PartsList(i, j) = sSYSALIO_PartsList(i + 1, j)
            Next
        Next
        For j As Integer = 0 To iPL_ColAnz
            sSYSALIO_PartsList(iPartsList_Count, j) = ""
        Next
        iPartsList_Count = iPartsList_Count - 1
        For i As Integer = 1 To iPartsList_Count
            sSYSALIO_PartsList(i, 0) = i.ToString
        Next
    End Sub

    ''' <summary>
    ''' Moves the part one place up or down in the shown order (the grid is sorted by position,
    ''' column 1): the part and its neighbour exchange their data through sSYSALIO_PartsListTemp,
    ''' while record number and position stay in place.
    ''' </summary>
    Private Sub PartsList_Swap(ByVal iIndex As Integer, ByVal iIndexNeighbour As Integer)
        For j As Integer = 2 To iPL_ColAnz
            sSYSALIO_PartsListTemp(j) = sSYSALIO_PartsList(iIndex, j)
            sSYSALIO_PartsList(iIndex, j) = sSYSALIO_PartsList(iIndexNeighbour, j)
            sSYSALIO_PartsList(iIndexNeighbour, j) = sSYSALIO_PartsListTemp(j)
        Next
    End Sub

    Private Sub PartsList_Move(ByVal iStep As Integer)
        Button_Focus.Focus()
        Dim iRowNew As Integer = iCR_Current + iStep
        If iRowNew < 0 Or iRowNew > DataGridView_PartList.RowCount - 1 Then Exit Sub
        Dim iIndexNeighbour As Integer = Val(DataGridView_PartList.Item(0, iRowNew).Value)
        PartsList_Swap(iDB_Index, iIndexNeighbour)
        iDB_Index = iIndexNeighbour
        bProjectChanged_Save = True
        bProjectChanged_Calc = True
        Fill_DGV_PartsList()
        PartsList_Select(iDB_Index)
    End Sub

    Private Sub Button_RecPos_Up_Click(sender As Object, e As EventArgs) Handles Button_RecPos_Up.Click
        PartsList_Move(-1)
    End Sub

    Private Sub Button_RecPos_Down_Click(sender As Object, e As EventArgs) Handles Button_RecPos_Down.Click
        PartsList_Move(1)
    End Sub

    ''' <summary>
    ''' Selects the grid row of record iIndex (column C0) and makes it the current row.
    ''' </summary>
    Private Sub PartsList_Select(ByVal iIndex As Integer)
        For i As Integer = 0 To DataGridView_PartList.RowCount - 1
            If Val(DataGridView_PartList.Item(0, i).Value) = iIndex Then
                bFillMode = True
                DataGridView_PartList.ClearSelection()
                DataGridView_PartList.CurrentCell = DataGridView_PartList.Item("C1", i)
                DataGridView_PartList.Rows(i).Selected = True
                bFillMode = False
                iCR_Current = i
                iDB_Index = iIndex
                TB_Manager_RecPos()
                Exit For
            End If
        Next
    End Sub

    Private Sub DataGridView_PartList_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView_PartList.SelectionChanged
        If bFillMode = True Then Exit Sub
        If DataGridView_PartList.CurrentRow Is Nothing Then Exit Sub
        iCR_Current = DataGridView_PartList.CurrentRow.Index
        iDB_Index = Val(DataGridView_PartList.Item(0, iCR_Current).Value)
        TB_Manager_RecPos()
    End Sub

    Private Sub DataGridView_PartList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_PartList.CellDoubleClick
        ' Row -1 is the header row.
        If e.RowIndex < 0 Then Exit Sub
        PartEdit_Open(3)
    End Sub

    ''' <summary>
    ''' Supplies the pictures of the image columns, which Fill_DGV_PartsList inserts empty: C7 the
    ''' profile picture chosen by C6 (field 7), C16 the miter-cut picture chosen by C15, PDF the
    ''' drawing symbol (as the cut list's CellFormatting does).
    ''' </summary>
    Private Sub DataGridView_PartList_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DataGridView_PartList.CellFormatting
        ' While Fill_DGV_PartsList rebuilds the columns, C6/C15 may already be gone.
        If e.RowIndex < 0 Or bFillMode = True Then Exit Sub
        Dim g As Object
        Select Case DataGridView_PartList.Columns(e.ColumnIndex).Name
            Case "C7"
                g = DataGridView_PartList.Rows(e.RowIndex).Cells("C6").Value
                If g >= "0" AndAlso g <= "999" Then e.Value = P_Bitmap(CInt(g)) Else e.Value = EmptyBitmap
            Case "C16"
                g = DataGridView_PartList.Rows(e.RowIndex).Cells("C15").Value
                If g >= "000" AndAlso g <= "999" Then e.Value = G_Bitmap(CInt(g)) Else e.Value = EmptyBitmap
            Case "PDF"
                e.Value = PDF_Bitmap
        End Select
    End Sub

    ''' <summary>
    ''' Opens the part editor as profile viewer (mode 0); it returns to the profile shown last.
    ''' </summary>
    Private Sub Button_View_ProfileData_Click(sender As Object, e As EventArgs) Handles Button_View_ProfileData.Click
        Button_Focus.Focus()
        iPartEditMode = 0
        frm_sysalio_partedit.ShowDialog()
    End Sub

#End Region

#Region "Parts list - Copy"

    ''' <summary>
    ''' Copies the parts list as Button_Copy_CutList copies the cut list: project description,
    ''' title, headers and the visible text cells, tab-separated (image columns are left out).
    ''' </summary>
    Private Sub Button_Copy_PartsList_Click(sender As Object, e As EventArgs) Handles Button_Copy_PartsList.Click
        Button_Focus.Focus()
        If bExpired = True Then Exit Sub

        Dim sClip As String = ""
        Dim iCount As Integer
        Dim jCount As Integer

        If bPartsList_CopyProjectDescription = True Then sClip = sClip & Clip_ProjectDescription()

        ' The parts list's name is the print menu's title of list type 1.
        If bPartsList_CopyTName = True Then sClip = sClip & sLX_PrintMenu(5) & vbCrLf

        If bPartsList_CopyHeaders = True Then
            For iCount = 0 To DataGridView_PartList.ColumnCount - 1
                If DataGridView_PartList.Columns(iCount).Visible = True And Not TypeOf DataGridView_PartList.Columns(iCount) Is DataGridViewImageColumn Then
                    sClip = sClip & DataGridView_PartList.Columns(iCount).HeaderText & vbTab
                End If
            Next iCount
            sClip = sClip & vbCrLf
        End If

        For iCount = 1 To DataGridView_PartList.RowCount
            For jCount = 0 To DataGridView_PartList.ColumnCount - 1
                If DataGridView_PartList.Columns(jCount).Visible = True And Not TypeOf DataGridView_PartList.Columns(jCount) Is DataGridViewImageColumn Then
                    If DataGridView_PartList.Rows(iCount - 1).Cells(jCount).Value IsNot Nothing Then
                        sClip = sClip & DataGridView_PartList.Rows(iCount - 1).Cells(jCount).Value.ToString
                    End If
                    sClip = sClip & vbTab
                End If
            Next jCount
            sClip = sClip & vbCrLf
        Next iCount

        Clipboard.Clear()
        Clipboard.SetData(DataFormats.Text, sClip)
        MsgBox(sLX_MSG(53, 2), MsgBoxStyle.Information, sLX_MSG(53, 1))
    End Sub

#End Region

End Class

Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

#Region "Print"

    ''' <summary>
    ''' Print window for the parts list (list type 1).
    ''' </summary>
    Private Sub Button_Print_PartsList_Click(sender As Object, e As EventArgs) Handles Button_Print_PartsList.Click
        Button_Focus.Focus()
        iPrintListType = 1
        frm_sysalio_print.ShowDialog()
    End Sub

    ''' <summary>
    ''' Print window for the shown result view: 2 cut list, 3 offcut list, 4 order list, 5 per bar.
    ''' </summary>
    Private Sub Button_Print_CutList_Click(sender As Object, e As EventArgs) Handles Button_Print_CutList.Click
        Button_Focus.Focus()
        iPrintListType = iCutListViewMode + 1
        frm_sysalio_print.ShowDialog()
    End Sub

#End Region

#Region "Drawing PDF"

    ''' <summary>
    ''' A click on the PDF cell opens the drawing of that part: drawing no. (C3) and description (C4).
    ''' </summary>
    Private Sub DataGridView_PartList_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_PartList.CellClick
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        If DataGridView_PartList.Columns(e.ColumnIndex).Name <> "PDF" Then Exit Sub
        sPDF_ZNr = Trim(DataGridView_PartList.Rows(e.RowIndex).Cells("C3").Value & "")
        sPDF_Descr = Trim(DataGridView_PartList.Rows(e.RowIndex).Cells("C4").Value & "")
        PDF_Drawing_Loader()
    End Sub

#End Region

End Class

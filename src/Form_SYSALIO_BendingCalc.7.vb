Partial Public Class Form_SYSALIO_BendingCalc
    Inherits System.Windows.Forms.Form

    'Materialinfo anzeigen (Materialeditor Ansicht, Mode 5)
    Private Sub Button_ViewMatInfo_Click(sender As Object, e As EventArgs) Handles Button_ViewMatInfo.Click
        Button_Focus.Focus()
        sMatView_Index = sDefCalc_MatID
        iMaterialEditor_EditMode = 5
        frm_sysalio_material_edit.ShowDialog()
    End Sub

End Class

Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    Private Sub Button_DeflectionCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DeflectionCalc.Click
        Button_Focus.Focus()
        ' The selected profile's data go to the bending calculator (direct call from PartEdit).
        GetData_BendingCalc()
        iDefCalc_DataMode = 0
        Form_SYSALIO_BendingCalc.ShowDialog()
    End Sub

End Class

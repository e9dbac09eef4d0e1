Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    ' Rechner (Extras): the calculators gate Copy/Print/Calc on bExpired themselves; the basic
    ' edition hides the buttons it lacks (TB_Init).

    Private Sub Button_AreaCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AreaCalc.Click
        Button_Focus.Focus() 'Delete focus from Button
        Form_SYSALIO_AreaCalc.ShowDialog()
    End Sub

    Private Sub Button_TolCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_TolCalc.Click
        Button_Focus.Focus() 'Delete focus from Button
        frm_sysalio_tolerance_calc.ShowDialog()
    End Sub

    Private Sub Button_DeltaLCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DeltaLCalc.Click
        Button_Focus.Focus() 'Delete focus from Button
        ' No material handed over on the first opening; afterwards the one picked last stays.
        If sDeltaLCalc_SYSALIO_MatID Is Nothing Then sDeltaLCalc_SYSALIO_MatID = ""
        frm_sysalio_delta_l_calc.ShowDialog()
    End Sub

    Private Sub Button_TechnicalCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_TechnicalCalc.Click
        Button_Focus.Focus() 'Delete focus from Button
        Form_SYSALIO_TechnicalCalc.ShowDialog()
    End Sub

    Private Sub Button_DeflectionCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DeflectionCalc.Click
        Button_Focus.Focus() 'Delete focus from Button
        ' Other program call: first time general data (2); once closed the form goes on with 1.
        If iDefCalc_DataMode <> 1 Then iDefCalc_DataMode = 2
        Form_SYSALIO_BendingCalc.ShowDialog()
    End Sub

End Class

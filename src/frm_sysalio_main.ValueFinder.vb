Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    ' ValueFinder (Extras): like the calculators, the basic edition hides the button (TB_Init)
    ' and the form gates its search on bExpired itself.
    Private Sub Button_ValueFinder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ValueFinder.Click
        Button_Focus.Focus() 'Delete focus from Button
        frm_sysalio_valuefinder.ShowDialog()
    End Sub

End Class

' Changing the checked state of either radio button reruns Language_Set.
Partial Public Class frm_sysalio_print
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged fires on both checking and clearing, so switching between two radio buttons
    ''' in the same container calls Language_Set twice.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Language_Set()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        Language_Set()
    End Sub

End Class

Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    ' The import and export forms are opened as default instances: the assignments dialog reads
    ' both import forms.

    'Button Import
    Private Sub Button_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Import.Click
        Button_Focus.Focus() 'Delete focus from Button
        If bExpired = False Then
            Form_SYSALIO_Import.ShowDialog()
            TB_Manager()
        End If
    End Sub

    'Button Export
    Private Sub Button_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Export.Click
        Button_Focus.Focus() 'Delete focus from Button
        If bExpired = False Then
            Form_SYSALIO_Export.ShowDialog()
        End If
    End Sub

    'Button Advance Steel Import
    Private Sub Button_AS_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AS_Import.Click
        Button_Focus.Focus() 'Delete focus from Button
        If bExpired = False Then
            Form_SYSALIO_AS_Import.ShowDialog()
            TB_Manager()
        End If
    End Sub

    'Button Advance Steel Project Data
    Private Sub Button_AS_ProjectData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AS_ProjectData.Click
        Button_Focus.Focus() 'Delete focus from Button
        If bExpired = False Then
            Form_SYSALIO_AS_ProjectData.ShowDialog()
        End If
    End Sub

End Class

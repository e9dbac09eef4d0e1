'TEMPORARY: empty placeholders so the build compiles until issue 11 lands; delete when implemented.
Partial Class frm_sysalio_datawizard_edit
    Private Sub Set_SProfileData_Tmp()
    End Sub
    Private Sub Set_Template()
    End Sub
    Private Sub Language_Set()
    End Sub
End Class

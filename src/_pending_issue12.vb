'TEMPORARY: empty placeholders so the build compiles until issue 12 lands; delete when implemented.
Partial Class frm_sysalio_viewprops
    Private Sub Button_CA1_Manager()
    End Sub
    Private Sub Button_CW15_Manager()
    End Sub
    Private Sub Fill_Combo_Unit_Ao()
    End Sub
    Private Sub Fill_Combo_Unit_V()
    End Sub
End Class

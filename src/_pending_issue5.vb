'TEMPORARY: empty placeholders so the build compiles until issue 5 lands; delete when implemented.
Partial Class frm_sysalio_partedit
    Private Sub Language_Set()
    End Sub
    Private Sub Create_TolString()
    End Sub
    Private Sub Fill_Combo_TolClass()
    End Sub
    Private Sub Fill_Combo_Unit_Ao()
    End Sub
    Private Sub Fill_Combo_Unit_EPrice()
    End Sub
    Private Sub Fill_Combo_Unit_V()
    End Sub
    Private Sub Fill_DGV_Properties()
    End Sub
    Private Sub Filter_Manager()
    End Sub
    Private Sub PanelManager()
    End Sub
    Private Sub RB_Setup()
    End Sub
    Private Sub Show_Ao_V()
    End Sub
    Private Sub StandardBar_Reset()
    End Sub
    Private Sub TableView_Manager()
    End Sub
    Private Sub Tol_Manager()
    End Sub
End Class

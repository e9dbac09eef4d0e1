'TEMPORARY: empty placeholders so the build compiles until issue 10 lands; delete when implemented.
Partial Class Form_SYSALIO_BendingCalc
    Private Sub Check_InpValues()
    End Sub
    Private Sub Fill_ComboBox_TypeOfStress()
    End Sub
    Private Sub Show_ProfileData()
    End Sub
End Class
Partial Class Form_SYSALIO_TechnicalCalc
    Private Sub Set_Template_TC()
    End Sub
End Class

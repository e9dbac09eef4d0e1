'TEMPORARY: empty placeholders so the build compiles until issue 10 lands; delete when implemented.
Partial Class Form_SYSALIO_TechnicalCalc
    Private Sub Set_Template_TC()
    End Sub
End Class

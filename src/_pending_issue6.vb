'TEMPORARY: empty placeholders so the build compiles until issue 6 lands; delete when implemented.
Partial Class frm_sysalio_main
    Public Sub SYSALIO_SaveFileDialog(ByVal sFName As String)
    End Sub
End Class

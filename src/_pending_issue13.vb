'TEMPORARY: empty placeholders so the build compiles until issue 13 lands; delete when implemented.
Partial Module mdl_basic_ini
    Public Sub SYSALIO_PriceList()
    End Sub
End Module
Partial Class frm_sysalio_main
    Public Sub XHideActivate()
    End Sub
End Class

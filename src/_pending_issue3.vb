'TEMPORARY: empty placeholders so the build compiles until issue 3 lands; delete when implemented.
Partial Module mdl_basic_ini
    Public Sub Ini_Save(ByVal sFName As String)
    End Sub
    Public Sub Currencies_Load(ByVal sFName As String)
    End Sub
    Public Sub Currencies_Save(ByVal sFName As String)
    End Sub
End Module
Partial Class frm_sysalio_main
    Public Sub TB_Manager()
    End Sub
    Private Sub TB_Manager_RecPos()
    End Sub
    Private Sub Language_Set()
    End Sub
    Private Sub Bitmap_Loader_C()
    End Sub
End Class

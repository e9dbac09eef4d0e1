'TEMPORARY: empty placeholders so the build compiles until issue 4 lands; delete when implemented.
Partial Module mdl_basic_ini
    Public Sub S_Profile_Save(ByVal sFName As String)
    End Sub
    Public Sub S_Profile_Update()
    End Sub
End Module

'TEMPORARY: empty placeholders so the build compiles until issue 3 lands; delete when implemented.
Partial Module mdl_basic_ini
    Public Sub LanguageFile_Load()
    End Sub
    Public Sub Units_Length_Load()
    End Sub
    Public Sub Units_Area_Load()
    End Sub
    Public Sub Units_BasicPrice_Load()
    End Sub
End Module

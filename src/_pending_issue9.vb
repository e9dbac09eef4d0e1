'TEMPORARY: empty placeholders so the build compiles until issue 9 lands; delete when implemented.
Partial Class Form_SYSALIO_Import
    Private Sub Show_DefaultTol()
    End Sub
    Private Sub Show_ImpConfig_Tol()
    End Sub
    Private Sub SYSALIO_Converter_Txt(ByVal iZA As Integer)
    End Sub
    Private Sub SYSALIO_Import_Txt(ByVal sFName As String)
    End Sub
    Public Function SYSALIO_Auto_Assign(ByVal sHZ As String, ByVal sMat As String) As Integer
        Return 0
    End Function
End Class

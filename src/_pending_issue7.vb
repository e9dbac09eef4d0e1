'TEMPORARY: empty placeholders so the build compiles until issue 7 lands; delete when implemented.
Partial Class frm_sysalio_main
    Public Sub Bar_MoveManager()
    End Sub
    Private Sub CutCalc_Sort_HZ()
    End Sub
    Private Sub Fill_ComboBox_HZ()
    End Sub
End Class

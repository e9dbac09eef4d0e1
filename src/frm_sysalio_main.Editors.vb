Partial Public Class frm_sysalio_main

    'Button Material-Editor
    Private Sub Button_Mat_Editor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Mat_Editor.Click
        'Material-Editor anzeigen
        Button_Focus.Focus() 'Delete focus from Button
        If bExpired = False Then
            iMaterialEditor_Mode = 1 'nur editieren, Button Exit
            frm_sysalio_material_select.ShowDialog()
        End If
    End Sub

    'Button HZ-Editor (Datawizard)
    Private Sub Button_HZ_Editor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_HZ_Editor.Click
        'Halbzeug-Editor anzeigen
        Button_Focus.Focus() 'Delete focus from Button
        If bExpired = False Then
            frm_sysalio_datawizard_start.ShowDialog()
        End If
    End Sub

    'Button DataStructure
    Private Sub Button_DataStructure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_DataStructure.Click
        'Datenstruktur anzeigen
        Button_Focus.Focus() 'Delete focus from Button
        If bExpired = False Then
            frm_sysalio_datastructure.ShowDialog()
        End If
    End Sub

End Class

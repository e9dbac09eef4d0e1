' Each material button click stores that button's fixed code in the form-level iDW_HAuswahl and
' calls PanelManager, but only when the code actually changes; Button_Focus always takes focus
' first.
Partial Public Class frm_sysalio_datawizard_start
    Inherits System.Windows.Forms.Form

    Private Sub Button_Steel_Click(sender As Object, e As EventArgs) Handles Button_Steel.Click
        ' Focus moves on every click, even when the selection is unchanged.
        Button_Focus.Focus()
        ' Clicking the already selected material leaves iDW_HAuswahl unchanged and skips
        ' PanelManager.
        If iDW_HAuswahl <> 2 Then
            iDW_HAuswahl = 2
            PanelManager()
        End If
    End Sub

    Private Sub Button_Stainless_Click(sender As Object, e As EventArgs) Handles Button_Stainless.Click
        Button_Focus.Focus()
        If iDW_HAuswahl <> 7 Then
            iDW_HAuswahl = 7
            PanelManager()
        End If
    End Sub

    Private Sub Button_Alu_Click(sender As Object, e As EventArgs) Handles Button_Alu.Click
        Button_Focus.Focus()
        If iDW_HAuswahl <> 8 Then
            iDW_HAuswahl = 8
            PanelManager()
        End If
    End Sub

    Private Sub Button_Brass_Click(sender As Object, e As EventArgs) Handles Button_Brass.Click
        Button_Focus.Focus()
        If iDW_HAuswahl <> 9 Then
            iDW_HAuswahl = 9
            PanelManager()
        End If
    End Sub

    Private Sub Button_User_Click(sender As Object, e As EventArgs) Handles Button_User.Click
        Button_Focus.Focus()
        ' Codes are not sequential (2, 7, 8, 9, 4), so each handler hardcodes its own value.
        If iDW_HAuswahl <> 4 Then
            iDW_HAuswahl = 4
            PanelManager()
        End If
    End Sub
End Class

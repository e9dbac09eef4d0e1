Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' After a successful registration: the trial label and the activation button go, and the
    ''' title and the toolbar follow the registered edition.
    ''' </summary>
    Public Sub XHideActivate()
        Label_SW.Visible = False
        Button_Activate.Visible = False
        Language_Set()
        TB_Init()
    End Sub

    'F1: Handbuch (the form has KeyPreview)
    Private Sub frm_sysalio_main_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then BASIC_ShowHelpFile()
    End Sub

End Class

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

End Class

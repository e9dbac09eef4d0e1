Partial Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

End Class

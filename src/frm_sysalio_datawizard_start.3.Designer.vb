Partial Class frm_sysalio_datawizard_start
    Inherits System.Windows.Forms.Form

End Class

Partial Class frm_sysalio_datawizard_dim
    Inherits System.Windows.Forms.Form

End Class

Partial Class frm_sysalio_viewprops
    Inherits System.Windows.Forms.Form

End Class

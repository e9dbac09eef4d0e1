Partial Class frm_sysalio_standardprops
    Inherits System.Windows.Forms.Form

End Class

Partial Class Form_SYSALIO_Profileditor_Pro
    Inherits System.Windows.Forms.Form

End Class

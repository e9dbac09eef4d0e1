Partial Class Form_SYSALIO_Import
    Inherits System.Windows.Forms.Form

End Class

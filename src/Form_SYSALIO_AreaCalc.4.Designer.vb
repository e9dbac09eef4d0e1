Partial Class Form_SYSALIO_AreaCalc
    Inherits System.Windows.Forms.Form

End Class

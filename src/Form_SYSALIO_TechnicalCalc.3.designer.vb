Partial Class Form_SYSALIO_TechnicalCalc
    Inherits System.Windows.Forms.Form

End Class

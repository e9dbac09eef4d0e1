Partial Class frm_sysalio_material_edit
    Inherits System.Windows.Forms.Form

End Class

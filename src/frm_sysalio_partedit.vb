' Designer-generated partial part of a Windows Forms form, declaring the form's component
' container and four protected bitmap fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

#Region "Declarations"
    ''' <summary>
    ''' Being Protected, these four bitmaps can be read or assigned directly by classes derived from
    ''' this form.
    ''' </summary>
    Protected PE_EmptyBitmap As Drawing.Bitmap
    Protected PE_DisabledBitmap As Drawing.Bitmap
    Protected PE_PropBitmap As Drawing.Bitmap
    Protected PE_CL_Info_Bitmap As Drawing.Bitmap
#End Region

End Class

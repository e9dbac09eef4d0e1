<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_datawizard_start
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents Label_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Panel_DataWizardStart As System.Windows.Forms.Panel
    Friend WithEvents Panel_Custom As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonCus40 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Standard_Cus As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus39 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus38 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus37 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus36 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus35 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus34 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus33 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus30 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus28 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus26 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus22 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus32 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus31 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus29 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus27 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus25 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus19 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCus1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_AuswahlInfo As System.Windows.Forms.Panel
    Friend WithEvents Label_AdvancedInfo As System.Windows.Forms.Label
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Delete As System.Windows.Forms.Button
    Friend WithEvents Button_Edit As System.Windows.Forms.Button
    Friend WithEvents Button_New As System.Windows.Forms.Button
    Friend WithEvents ToolTip_Auswahl As System.Windows.Forms.ToolTip
    Friend WithEvents Label_AuswahlInfo_Bottom As System.Windows.Forms.Label
    Friend WithEvents Panel_PictureBox_GFX As System.Windows.Forms.Panel
    Friend WithEvents PictureBox_GFX As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_TB_MaterialGroup As System.Windows.Forms.Panel
    Friend WithEvents Button_User As System.Windows.Forms.Button
    Friend WithEvents Button_Brass As System.Windows.Forms.Button
    Friend WithEvents Label_TB_MaterialGroup As System.Windows.Forms.Label
    Friend WithEvents Button_Alu As System.Windows.Forms.Button
    Friend WithEvents Button_Stainless As System.Windows.Forms.Button
    Friend WithEvents Button_Steel As System.Windows.Forms.Button
    Friend WithEvents Panel_HAuswahl_Info As System.Windows.Forms.Panel
    Friend WithEvents Panel_HAuswahl_Info_Bottom As System.Windows.Forms.Label
    Friend WithEvents Label_AdvancedHead As System.Windows.Forms.Label
    Friend WithEvents Panel_Action As System.Windows.Forms.Panel

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class

Partial Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButtonBrass15 As RadioButton
    Friend WithEvents RadioButtonBrass14 As RadioButton
    Friend WithEvents RadioButtonBrass12 As RadioButton
    Friend WithEvents RadioButtonBrass11 As RadioButton
    Friend WithEvents RadioButtonBrass10 As RadioButton
    Friend WithEvents RadioButtonBrass9 As RadioButton
    Friend WithEvents RadioButtonBrass8 As RadioButton
    Friend WithEvents RadioButtonBrass7 As RadioButton
    Friend WithEvents RadioButtonBrass6 As RadioButton
    Friend WithEvents RadioButtonBrass5 As RadioButton
    Friend WithEvents RadioButtonBrass4 As RadioButton
    Friend WithEvents RadioButtonBrass3 As RadioButton
    Friend WithEvents RadioButtonBrass2 As RadioButton
    Friend WithEvents RadioButtonBrass1 As RadioButton
    Friend WithEvents RadioButtonBrass13 As RadioButton
    Friend WithEvents ToolTip_Menu As ToolTip
    Friend WithEvents Button_CopyHZ As Button
    Friend WithEvents Panel_Custom As Panel
    Friend WithEvents RadioButton_Standard_Cus As RadioButton
    Friend WithEvents RadioButtonCus30 As RadioButton
    Friend WithEvents RadioButtonCus28 As RadioButton
    Friend WithEvents RadioButtonCus26 As RadioButton
    Friend WithEvents RadioButtonCus22 As RadioButton
    Friend WithEvents RadioButtonCus32 As RadioButton
    Friend WithEvents RadioButtonCus31 As RadioButton
    Friend WithEvents RadioButtonCus29 As RadioButton
    Friend WithEvents RadioButtonCus27 As RadioButton
    Friend WithEvents RadioButtonCus24 As RadioButton
    Friend WithEvents RadioButtonCus25 As RadioButton
    Friend WithEvents RadioButtonCus23 As RadioButton
    Friend WithEvents RadioButtonCus21 As RadioButton
    Friend WithEvents RadioButtonCus20 As RadioButton
    Friend WithEvents RadioButtonCus19 As RadioButton
    Friend WithEvents RadioButtonCus18 As RadioButton
    Friend WithEvents RadioButtonCus17 As RadioButton
    Friend WithEvents RadioButtonCus16 As RadioButton
    Friend WithEvents RadioButtonCus15 As RadioButton
    Friend WithEvents RadioButtonCus14 As RadioButton
    Friend WithEvents RadioButtonCus13 As RadioButton
    Friend WithEvents RadioButtonCus12 As RadioButton
    Friend WithEvents RadioButtonCus11 As RadioButton

End Class

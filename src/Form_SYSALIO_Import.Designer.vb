<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SYSALIO_Import
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel_Head As Panel
    Friend WithEvents Label_Head As Label
    Friend WithEvents Panel_HeadIcon As Panel
    Friend WithEvents Panel_Import As Panel
    Friend WithEvents Label_Div4 As Label
    Friend WithEvents Label_Import_Separator As Label
    Friend WithEvents Panel_Separator As Panel
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents Label_Import_MCP As Label
    Friend WithEvents Button_Import_MCP As Button
    Friend WithEvents Label_Import_Clipboard As Label
    Friend WithEvents Button_Import_Clipboard As Button
    Friend WithEvents Label_Import_Text As Label
    Friend WithEvents Button_Import_Text As Button
    Friend WithEvents Panel_Length As Panel
    Friend WithEvents CheckBox_Length As CheckBox
    Friend WithEvents Panel_HZ As Panel
    Friend WithEvents CheckBox_HZ As CheckBox
    Friend WithEvents Panel_Benennung As Panel
    Friend WithEvents CheckBox_Benennung As CheckBox
    Friend WithEvents Panel_ZNr As Panel
    Friend WithEvents CheckBox_ZNr As CheckBox
    Friend WithEvents Panel_Stck As Panel
    Friend WithEvents CheckBox_Stck As CheckBox
    Friend WithEvents Panel_Pos As Panel
    Friend WithEvents CheckBox_Pos_Adjusting As CheckBox
    Friend WithEvents CheckBox_Pos As CheckBox
    Friend WithEvents Label_Import As Label
    Friend WithEvents Panel_Buttonbar As Panel
    Friend WithEvents Button_Cancel As Button
    Friend WithEvents Button_Apply As Button
    Friend WithEvents Button_Focus As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents TextBox_Pos As TextBox
    Friend WithEvents TextBox_Stck As TextBox
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents TextBox_Length As TextBox
    Friend WithEvents TextBox_HZ As TextBox
    Friend WithEvents TextBox_Benennung As TextBox
    Friend WithEvents TextBox_ZNr As TextBox
    Friend WithEvents Panel_DeleteColumnHeader As Panel
    Friend WithEvents CheckBox_DeleteColumnHeader As CheckBox
    Friend WithEvents Panel_SortMode As Panel
    Friend WithEvents RadioButton_SortModeManual As RadioButton
    Friend WithEvents RadioButton_SortModeFixed As RadioButton
    Friend WithEvents Label_Head_Import As Label
    Friend WithEvents Panel_Tolerances As Panel
    Friend WithEvents Label_LengthTol_Default As Label
    Friend WithEvents Panel_Tol_manuell As Panel
    Friend WithEvents Panel_Tol1 As Panel
    Friend WithEvents TextBox_LTol1 As TextBox
    Friend WithEvents RadioButtonTol1_Minus As RadioButton
    Friend WithEvents RadioButtonTol1_Plus As RadioButton
    Friend WithEvents RadioButtonTol1_PlusMinus As RadioButton
    Friend WithEvents Panel_Tol2 As Panel
    Friend WithEvents RadioButtonTol2_Minus As RadioButton
    Friend WithEvents RadioButtonTol2_Plus As RadioButton
    Friend WithEvents TextBox_LTol2 As TextBox
    Friend WithEvents Panel_Tol_Class As Panel
    Friend WithEvents Button_Combo_TolClass As Button
    Friend WithEvents Label_Dim_TolClass As Label
    Friend WithEvents ComboBox_TolClass As ComboBox
    Friend WithEvents Label_Tol_Class As Label
    Friend WithEvents Panel_Tol_Option As Panel
    Friend WithEvents RadioButtonTol3 As RadioButton
    Friend WithEvents RadioButtonTol2 As RadioButton
    Friend WithEvents RadioButtonTol1 As RadioButton
    Friend WithEvents Button_Import_CSV As Button
    Friend WithEvents Label_ImportInfo_1 As Label
    Friend WithEvents Label_Import_CSV As Label
    Friend WithEvents PanelImport_ShowSaveDialog As Panel
    Friend WithEvents CheckBox_Import_ShowSaveDialog As CheckBox
    Friend WithEvents Label_Miscellaneous As Label
    Friend WithEvents Panel_RemoveQuotes As Panel
    Friend WithEvents CheckBox_RemoveQuotes As CheckBox
    Friend WithEvents Label_DecimalSeparator As Label
    Friend WithEvents Panel_DecimalSeparator As Panel
    Friend WithEvents RadioButton_DecSep2 As RadioButton
    Friend WithEvents RadioButton_DecSep1 As RadioButton
    Friend WithEvents Panel_Mat As Panel
    Friend WithEvents TextBox_Mat As TextBox
    Friend WithEvents CheckBox_Mat As CheckBox
    Friend WithEvents Panel_ImportConfig As Panel
    Friend WithEvents Label_ImportConfig As Label
    Friend WithEvents Label_ConfigInfo As Label
    Friend WithEvents Panel_ImpVariante As Panel
    Friend WithEvents RadioButton_ImpStandard As RadioButton
    Friend WithEvents RadioButton_ImpConfig As RadioButton
    Friend WithEvents Panel_ImportConfig2 As Panel
    Friend WithEvents Button_SFP_Assignments As Button
    Friend WithEvents Panel_Config_AutoExtend As Panel
    Friend WithEvents CheckBox_Config_AutoExtend As CheckBox
    Friend WithEvents Button_Imp_SaveAs As Button
    Friend WithEvents Button_Imp_Save As Button
    Friend WithEvents Label_IMP_FileName As Label
    Friend WithEvents Button_Imp_Open As Button
    Friend WithEvents Panel_Descr As Panel
    Friend WithEvents TextBox_Descr As TextBox
    Friend WithEvents Label_Descr As Label
    Friend WithEvents Label_Imp_Config_Anz As Label
    Friend WithEvents Panel_AutoExtend_Confirmation As Panel
    Friend WithEvents CheckBox_AutoExtend_Confirmation As CheckBox
    Friend WithEvents Label_SFP_Assigments As Label
    Friend WithEvents Button_Imp_New As Button
    Friend WithEvents PictureBox_Warning As PictureBox
End Class

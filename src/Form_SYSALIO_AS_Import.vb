' Designer-generated partial form for import settings: the constructor calls InitializeComponent,
' the fields hold its controls, and Dispose releases the designer's component container before
' base disposal.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_SYSALIO_AS_Import
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if releasing the components throws.
        Try
            ' When disposing is False, only base cleanup runs; components may be Nothing if
            ' nothing registered in it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls' events.
    ''' </summary>
    Friend WithEvents ULabel_MLA As Label
    Friend WithEvents Panel_Dec As Panel
    Friend WithEvents Label_Dec As Label
    Friend WithEvents Button_Dec_Minus As Button
    Friend WithEvents Button_Dec_Plus As Button
    Friend WithEvents Panel_UseDec_Miter As Panel
    Friend WithEvents CheckBox_UseDec_Miter As CheckBox
    Friend WithEvents Label_Miscellaneous As Label
    Friend WithEvents Label_Div_ImportConfig3 As Label
End Class

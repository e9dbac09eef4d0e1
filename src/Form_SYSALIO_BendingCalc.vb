' Designer part of a form that calls InitializeComponent when constructed, disposes its component
' container and declares user32 calls to find the window under a screen point and send it
' messages.
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_SYSALIO_BendingCalc
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Win32 list-box message whose SendMessage reply is the zero-based selected index, or -1 when
    ''' nothing is selected.
    ''' </summary>
    Private Const LB_GETCURSEL As Integer = &H188

    <DllImport("user32.dll", EntryPoint:="WindowFromPoint")> _
    Private Shared Function WindowFromPoint(ByVal Point As System.Drawing.Point) As IntPtr
    End Function

    <DllImport("user32.dll", EntryPoint:="SendMessage")> _
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, _
                                        ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on explicit disposal, not from the finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

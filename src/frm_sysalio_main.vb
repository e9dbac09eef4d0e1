' Declares the Win32 calls, message constants, border and minimum-size fields, bitmaps and
' stopwatch that make up this form's shared state.
Option Explicit On

Imports System.Threading
Imports System.Drawing
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mouse capture must be released before sending the caption message below, so that Windows can
    ''' take over the drag.
    ''' </summary>
    Private Declare Function ReleaseCapture Lib "user32" () As Integer
    Private Declare Function SendMessage Lib "user32" _
    Alias "SendMessageA" (ByVal hwnd As Integer, _
    ByVal wMsg As Integer, ByVal wParam As Integer, _
    ByRef lParam As Object) As Integer
    ''' <summary>
    ''' Windows treats WM_NCLBUTTONDOWN with HTCAPTION as a press on the title bar, which starts a
    ''' native window move.
    ''' </summary>
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1
    Private Const HTCAPTION As Integer = &H2

    Private iFormBorderWidth As Integer
    Private iFormBorderTolerance As Integer
    Private iFormCornerTolerance As Integer

    Private iSelectedBorder As Integer

    Private iForm_Width_Min As Integer
    Private iForm_Height_Min As Integer


    Protected EmptyBitmap As Bitmap
    Protected PDF_Bitmap As Bitmap

    Private oTime As Stopwatch

    Private components As System.ComponentModel.IContainer

End Class

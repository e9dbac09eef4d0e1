' Starts a cut calculation from the main form. It reads the quantity factor from TextBox_Stck_PL,
' refuses runs whose total cut count times that factor exceeds 10000, may show the settings
' dialog, then runs CutCalc or CutCalcPro while the form is in a busy state. The grids are hidden
' during the run and shown again afterward, the elapsed time goes to the status bar, and
' CutList_ViewManager is called last. Shared form state such as iPartsList_CutsTotal,
' iCutCalcMode, bCalcExit, bSettings_SFP_Canceled and bOverlength links it to the calculation
' routines.
Option Explicit On
Option Strict On
Imports System.Runtime.Versioning

Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    Private Sub CutCalc_Manager()
        ' Val reads the leading number and Int drops the fraction, so "2.7" gives 2, and empty or
        ' non-numeric text gives 0, which the check below turns into 1.
        iPartsList_Faktor = CInt(Int(Val(TextBox_Stck_PL.Text)))
        If (iPartsList_Faktor < 1) Then
            iPartsList_Faktor = 1
            TextBox_Stck_PL.Text = iPartsList_Faktor.ToString
        End If

        ' CLng keeps the product from overflowing Integer. For example, 2500 cuts with factor 5
        ' give 12500, which is over 10000, so the run is refused.
        If CLng(iPartsList_CutsTotal) * iPartsList_Faktor > 10000 Then
            'MsgBox
            Select Case iPartsList_Faktor

                ' A factor of 1 shows part 5 of the message, and a larger factor shows part 4.
                Case 1
                    MsgBox(sLX_MSG(94, 2) & vbCrLf & sLX_MSG(94, 3) & CStr(CLng(iPartsList_CutsTotal) * iPartsList_Faktor) & vbCrLf & sLX_MSG(94, 5), vbCritical, sLX_MSG(94, 1))
                Case Else
                    MsgBox(sLX_MSG(94, 2) & vbCrLf & sLX_MSG(94, 3) & CStr(CLng(iPartsList_CutsTotal) * iPartsList_Faktor) & vbCrLf & sLX_MSG(94, 4), vbCritical, sLX_MSG(94, 1))
            End Select

            ' StockPiling Faktor auf 1 zurückstellen
            TextBox_Stck_PL.Focus()
            TextBox_Stck_PL.Text = "1"
            ' Selecting the reset text lets the user type a new factor straight over it.
            TextBox_Stck_PL.SelectAll()
            Exit Sub
        End If 'MsgBox

        ' --------------------------------------------------- Dialog anzeigen, wenn Visual -------------------------------------
        iSettings_SFP_StartMode = 2
        bSettings_SFP_Canceled = False 'Wird TRUE, wenn Dialog abgewählt wird
        ' The basic edition forces mode 1, so CutCalc runs below and the dialog is skipped.
        If bSYSALIO_BasicEdition = True Then iCutCalcMode = 1
        If bSYSALIO_BasicEdition = False Then
            ' -------------------------------------------------------- bCutCalc_ShowSettingsSFP <> bViewProps_Apply ersetzt durch Loop kam öfter als eingestellt
            If bCutCalc_ShowSettingsSFP = True And (bViewProps_Apply = False) Then frm_sysalio_settings_sfp.ShowDialog()
            ' Clearing the flag means it suppresses the dialog for only one run.
            bViewProps_Apply = False
        End If
        ' --------------------------------------------------------------------------------------------------------------------------------

        If bSettings_SFP_Canceled = False Then 'Dialog NICHT abgebrochen
            'StopClock errekneung
            ComboBox_HZ.Items.Clear()
            ComboBox_Bar.Items.Clear()
            Button_XCalc.Focus()
            Label_SB_Stopwatch.Text = sLX_Main_StatusBar(6)
            Label_SB_Stopwatch.Visible = True
            Label_SB_Stopwatch.Refresh()

            oTime = New Stopwatch
            oTime.Reset()
            oTime.Start()

            ' Cleared so a value left over from an earlier run is not reported.
            bCalcExit = False
            Button_XCalc.Visible = True
            Button_XCalc.Refresh()
            Button_Calc.Enabled = False
            ' Each Refresh repaints at once, because the calculation below runs synchronously in
            ' this method.
            ProgressBar1.Value = 0 : ProgressBar1.Visible = True : ProgressBar1.Refresh()
            PictureBox_TrafficLight.Image = My.Resources.trafficlight_red

            PictureBox_TrafficLight.Refresh()
            Me.Cursor = Cursors.WaitCursor
            DataGridView_CutList.Visible = False
            DataGridView_CutListBar.Visible = False
            DataGridView_OffcutList.Visible = False
            DataGridView_OrderList.Visible = False

            ' Modes below 4 use CutCalc, and 4 and above use CutCalcPro.
            If iCutCalcMode < 4 Then CutCalc() Else CutCalcPro()

            Button_XCalc.Visible = False
            Button_Calc.Enabled = True
            PictureBox_TrafficLight.Image = My.Resources.trafficlight_green
            PictureBox_TrafficLight.Refresh()
            Me.Cursor = Cursors.Default
            ProgressBar1.Visible = False
            oTime.Stop()

            ' A set bCalcExit shows message 8 without a time. Otherwise 2345 ms
            ' shows as 2.345 s in the current culture's format.
            Select Case bCalcExit
                Case True
                    Label_SB_Stopwatch.Text = sLX_Main_StatusBar(8)
                Case Else
                    bShowCalcTime = True
                    Label_SB_Stopwatch.Text = sLX_Main_StatusBar(7) & (oTime.ElapsedMilliseconds / 1000).ToString & " s"
            End Select

            ' This is set even when bCalcExit was set during the run.
            bCalcSuccesfull = True
            DataGridView_CutList.Visible = True
            DataGridView_CutListBar.Visible = True
            DataGridView_OffcutList.Visible = True
            DataGridView_OrderList.Visible = True

            If bOverlength = True Then MsgBox(sLX_MSG(90, 2) & sLX_MSG(90, 3), vbInformation, sLX_MSG(90, 1))
            CutList_ViewManager()
        End If
    End Sub

End Class

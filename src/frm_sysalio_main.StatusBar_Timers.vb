' Updates the status bar from two form timers. Timer1 shows the current date and time each second
' and, while bShareware is set, flashes Label_SW between orange and green-yellow. Timer2 blinks
' the stopwatch label and swaps the yellow traffic-light images every 400 ms while bCalcSuccesfull
' is false.
Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The interval is set from inside the tick, so only ticks after the first arrive every
        ' 1000 ms.
        Timer1.Interval = 1000

        Dim today As String = Now.ToShortDateString
        Dim timeofday As String = Now.ToLongTimeString

        Label_SB_DateTime.Text = "|  " & today & "  |  " & timeofday & "  |"

        If bShareware Then
            ' Flashing only happens if the label already starts in one of these two colours; any
            ' other colour matches no case and stays unchanged.
            Select Case Label_SW.ForeColor
                Case Color.Orange
                    Label_SW.ForeColor = Color.GreenYellow
                Case Color.GreenYellow
                    Label_SW.ForeColor = Color.Orange
            End Select
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Interval = 400

        If Not bCalcSuccesfull Then
            ' The blink needs a starting colour of White or Orange; any other colour stops it.
            Select Case Label_SB_Stopwatch.ForeColor
                Case Color.White
                    Label_SB_Stopwatch.ForeColor = Color.Orange
                    PictureBox_TrafficLight.Image = My.Resources.trafficlight_yellow_1
                    ' Refresh repaints the picture right away instead of waiting for the next
                    ' paint.
                    PictureBox_TrafficLight.Refresh()
                Case Color.Orange
                    Label_SB_Stopwatch.ForeColor = Color.White
                    PictureBox_TrafficLight.Image = My.Resources.trafficlight_yellow_2
                    PictureBox_TrafficLight.Refresh()
            End Select
        End If
    End Sub
End Class

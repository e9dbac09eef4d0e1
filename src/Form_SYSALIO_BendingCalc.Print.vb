' Print button recalculates bending, sets report type 5 and opens the report dialog modally unless
' bExpired.
Partial Public Class Form_SYSALIO_BendingCalc
    Inherits System.Windows.Forms.Form

    Private Sub Button_Print_Click(sender As Object, e As EventArgs) Handles Button_Print.Click
        Button_Focus.Focus()

        ' If expired, the click only moves focus.
        If bExpired = False Then
            Calc_Bending()
            iPrintReport_Type = 5
            Form_SYSALIO_Print_Reports.ShowDialog()
        End If
    End Sub

End Class

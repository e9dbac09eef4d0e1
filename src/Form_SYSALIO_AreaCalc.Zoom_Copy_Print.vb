' Handles three buttons of the area-calculation form: opening or closing a zoom window that shows
' this form's picture, copying the current inputs and results to the clipboard as tab-separated
' text, and opening the report print dialog. Each handler first moves focus to Button_Focus. Copy
' and print stop at once while bExpired is set, and both call Calc_Area first so the exported
' values match the current inputs.
Partial Public Class Form_SYSALIO_AreaCalc
    Inherits System.Windows.Forms.Form

    Private Sub Button_ZoomWindow_GFX_Click(sender As Object, e As EventArgs) _
        Handles Button_ZoomWindow_GFX.Click

        Dim Help_Point As New System.Drawing.Point

        Button_Focus.Focus()

        ' The zoom window is placed one pixel right of this form's client width, level with its
        ' top; a form at X=100 with client width 600 puts it at X=701.
        Help_Point.X = Me.Location.X + Me.ClientSize.Width + 1
        Help_Point.Y = Me.Location.Y
        Form_SYSALIO_ZoomWindow_GFX.Location = Help_Point

        ' The flag decides whether this click closes or opens the window, and each branch flips
        ' it.
        Select Case bAreaCalc_ZoomWindow_GFX_Show
            Case True
                bAreaCalc_ZoomWindow_GFX_Show = False
                Form_SYSALIO_ZoomWindow_GFX.Close()
            Case False
                bAreaCalc_ZoomWindow_GFX_Show = True
                ' The image is assigned only when opening, so a later image change here is not
                ' shown until the window is reopened.
                Form_SYSALIO_ZoomWindow_GFX.PictureBox_GFX.Image = Me.PictureBox_GFX.Image
                Form_SYSALIO_ZoomWindow_GFX.Show()
        End Select

    End Sub

    Private Sub Button_Copy_Click(sender As Object, e As EventArgs) _
        Handles Button_Copy.Click

        Dim text2save As String = ""
        Dim count As Integer

        Button_Focus.Focus()

        If bExpired Then
            Exit Sub
        End If

        Calc_Area()

        text2save = sLX_AreaCalc(11) & vbCrLf & vbCrLf
        text2save = text2save & Label_Head_AreaCalc.Text & vbCrLf & vbCrLf
        text2save = text2save & Label_Head_Input.Text & vbCrLf

        ' Decimal points become commas, so "2.5" is copied as "2,5".
        text2save = text2save & Label_Text_Inp1.Text & vbTab & Replace(TextBox_Inp1.Text, ".", ",") & vbTab & _
            ULabel_Inp1.Text & vbCrLf

        ' Column 2 of the selected type row holds its input count; a value of "3" adds inputs 2
        ' and 3 but not 4.
        If Val(sAreaCalc_Type(iAreaCalc_Auswahl, 2)) > 1 Then
            text2save = text2save & Label_Text_Inp2.Text & vbTab & Replace(TextBox_Inp2.Text, ".", ",") & vbTab & _
                ULabel_Inp2.Text & vbCrLf
        End If

        If Val(sAreaCalc_Type(iAreaCalc_Auswahl, 2)) > 2 Then
            text2save = text2save & Label_Text_Inp3.Text & vbTab & Replace(TextBox_Inp3.Text, ".", ",") & vbTab & _
                ULabel_Inp3.Text & vbCrLf
        End If

        If Val(sAreaCalc_Type(iAreaCalc_Auswahl, 2)) > 3 Then
            text2save = text2save & Label_Text_Inp4.Text & vbTab & Replace(TextBox_Inp4.Text, ".", ",") & vbTab & _
                ULabel_Inp4.Text & vbCrLf
        End If

        text2save = text2save & Label_Anz_Text.Text & vbTab & TextBox_Anz.Text & vbCrLf

        text2save = text2save & vbCrLf
        text2save = text2save & Label_Head_Results.Text & vbCrLf
        text2save = text2save & Label_A_Text.Text & vbTab & Label_A.Text & vbTab & ULabel_A.Text & vbCrLf
        text2save = text2save & Label_Ages_Text.Text & vbTab & Label_Ages.Text & vbTab & ULabel_Ages.Text & vbCrLf
        text2save += vbCrLf

        With DataGridView_Results
            ' Rows are read from index 0 to RowCount-1; an empty grid adds nothing.
            For count = 1 To .RowCount
                text2save = text2save & .Rows(count - 1).Cells(0).Value & vbTab & _
                    .Rows(count - 1).Cells(1).Value & vbTab & _
                    .Rows(count - 1).Cells(2).Value & vbCrLf
            Next
        End With

        Clipboard.Clear()
        Clipboard.SetData(DataFormats.Text, text2save)

        MsgBox(sLX_MSG(53, 7), MsgBoxStyle.Information, sLX_MSG(53, 1))

    End Sub

    Private Sub Button_Print_Click(sender As Object, e As EventArgs) _
        Handles Button_Print.Click

        Button_Focus.Focus()

        If bExpired Then
            Exit Sub
        End If

        Calc_Area()

        ' Report type 3 is set before the modal print form opens.
        iPrintReport_Type = 3
        Form_SYSALIO_Print_Reports.ShowDialog()

    End Sub

End Class

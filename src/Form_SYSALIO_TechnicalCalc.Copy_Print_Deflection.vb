' Three button handlers on the technical calculation form share the same start: move focus to
' Button_Focus, stop if bExpired is set, then call Calc_Technical before reading labels, dimension
' strings and the result grid. Copy builds a tab-separated text report from the inputs, material,
' results and every grid row, then puts it on the clipboard. Print and deflection write shared
' values (iPrintReport_Type, sTechCalc_Input, iDefCalc_DataMode) and then open another form
' modally, so those values must be set before ShowDialog.
Partial Public Class Form_SYSALIO_TechnicalCalc
    Inherits System.Windows.Forms.Form

    '#################################################################################################'
    Private Sub Button_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button_Copy.Click

        Dim sOut As String
        Dim iRC As Integer
        Dim iL As Integer

        Button_Focus.Focus()
        If bExpired Then Exit Sub

        Calc_Technical()
        sOut = ""
        ' The report is built as lines of label, tab and value, plus a tab and unit where present,
        ' with blank lines between the input, material and results sections.
        sOut = sLX_TechCalc(16) & vbCrLf & vbCrLf
        sOut &= Label_Head_Input.Text & vbCrLf
        sOut &= Label_Templates.Text & Chr(9) & Label_Templates_Text.Text & vbCrLf
        ' Each dimension has every period replaced by a comma, so a stored "12.5" appears as
        ' "12,5".
        sOut &= Label_Dim1.Text & Chr(9) & Replace(sTC_Dim(1), ".", ",") & Chr(9) & ULabel_Dim1.Text & vbCrLf
        ' Dimensions 2 to 6 are listed only when iTC_Standard_Start exceeds their index, while
        ' dimensions 1 and 7 always appear; with iTC_Standard_Start = 4, lines for dimensions 1,
        ' 2, 3 and 7 are written.
        If iTC_Standard_Start > 2 Then sOut &= Label_Dim2.Text & Chr(9) & Replace(sTC_Dim(2), ".", ",") & Chr(9) & ULabel_Dim2.Text & vbCrLf
        If iTC_Standard_Start > 3 Then sOut &= Label_Dim3.Text & Chr(9) & Replace(sTC_Dim(3), ".", ",") & Chr(9) & ULabel_Dim3.Text & vbCrLf
        If iTC_Standard_Start > 4 Then sOut &= Label_Dim4.Text & Chr(9) & Replace(sTC_Dim(4), ".", ",") & Chr(9) & ULabel_Dim4.Text & vbCrLf
        If iTC_Standard_Start > 5 Then sOut &= Label_Dim5.Text & Chr(9) & Replace(sTC_Dim(5), ".", ",") & Chr(9) & ULabel_Dim5.Text & vbCrLf
        If iTC_Standard_Start > 6 Then sOut &= Label_Dim6.Text & Chr(9) & Replace(sTC_Dim(6), ".", ",") & Chr(9) & ULabel_Dim6.Text & vbCrLf
        sOut &= Label_Dim7.Text & Chr(9) & Replace(sTC_Dim(7), ".", ",") & Chr(9) & ULabel_Dim7.Text & vbCrLf
        sOut &= vbCrLf
        sOut &= Label_Head_Material.Text & vbCrLf
        sOut &= Label_Mat.Text & Chr(9) & Label_Mat_Text.Text & vbCrLf
        sOut &= Label_Rho.Text & Chr(9) & Label_Rho_Text.Text & Chr(9) & ULabel_Rho.Text & vbCrLf
        sOut &= vbCrLf
        sOut &= Label_Head_Results.Text & vbCrLf
        sOut &= Label_Aq.Text & Chr(9) & Label_Aq_Text.Text & Chr(9) & ULabel_Aq.Text & vbCrLf
        sOut &= Label_Aoa.Text & Chr(9) & Label_Aoa_Text.Text & Chr(9) & ULabel_Aoa.Text & vbCrLf
        sOut &= Label_Vol.Text & Chr(9) & Label_Vol_Text.Text & Chr(9) & ULabel_Vol.Text & vbCrLf
        sOut &= Label_Mass.Text & Chr(9) & Label_Mass_Text.Text & Chr(9) & ULabel_Mass.Text & vbCrLf
        sOut &= vbCrLf

        sOut &= Label_Head_Results2.Text & vbCrLf
        With DataGridView_Results
            iRC = .RowCount
            ' The 1-based counter is shifted to the 0-based row index; with no rows the body never
            ' runs and only the heading line is output.
            For iL = 1 To iRC
                ' Each row contributes its first three cells, tab-separated; a cell whose Value is
                ' Nothing concatenates as an empty string.
                sOut &= .Rows(iL - 1).Cells(0).Value & Chr(9) & .Rows(iL - 1).Cells(1).Value & Chr(9) & .Rows(iL - 1).Cells(2).Value & vbCrLf
            Next iL
        End With

        ' The clipboard is emptied before the text is placed, and the user is then told with an
        ' information box.
        Clipboard.Clear()
        Clipboard.SetData(DataFormats.Text, sOut)
        MsgBox(sLX_MSG(53, 7), MsgBoxStyle.Information, sLX_MSG(53, 1))

    End Sub

    '#################################################################################################'
    Private Sub Button_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button_Print.Click

        Button_Focus.Focus()
        If bExpired Then Exit Sub

        Calc_Technical()
        ' Report type 2 is written to the shared variable before the print dialog is opened
        ' modally.
        iPrintReport_Type = 2
        Form_SYSALIO_Print_Reports.ShowDialog()

    End Sub

    '#################################################################################################'
    Private Sub Button_DeflectionCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button_DeflectionCalc.Click

        Button_Focus.Focus()
        If bExpired Then Exit Sub

        Calc_Technical()
        ' Each input row has four columns: columns 0 and 1 come from sTechnical_Values at the
        ' index iTC_AI_Pointer gives for that dimension (column 1 gets a trailing colon), column 2
        ' is the dimension with a decimal comma, and column 3 is the unit label text.
        sTechCalc_Input(1, 0) = sTechnical_Values(iTC_AI_Pointer(1), 1)
        sTechCalc_Input(1, 1) = sTechnical_Values(iTC_AI_Pointer(1), 2) & ":"
        sTechCalc_Input(1, 2) = Replace(sTC_Dim(1), ".", ",")
        sTechCalc_Input(1, 3) = ULabel_Dim1.Text
        ' Rows 2 to 6 use the same gate as the copied report, but dimension 7 is not passed here.
        If iTC_Standard_Start > 2 Then
            sTechCalc_Input(2, 0) = sTechnical_Values(iTC_AI_Pointer(2), 1)
            sTechCalc_Input(2, 1) = sTechnical_Values(iTC_AI_Pointer(2), 2) & ":"
            sTechCalc_Input(2, 2) = Replace(sTC_Dim(2), ".", ",")
            sTechCalc_Input(2, 3) = ULabel_Dim2.Text
        End If
        If iTC_Standard_Start > 3 Then
            sTechCalc_Input(3, 0) = sTechnical_Values(iTC_AI_Pointer(3), 1)
            sTechCalc_Input(3, 1) = sTechnical_Values(iTC_AI_Pointer(3), 2) & ":"
            sTechCalc_Input(3, 2) = Replace(sTC_Dim(3), ".", ",")
            sTechCalc_Input(3, 3) = ULabel_Dim3.Text
        End If
        If iTC_Standard_Start > 4 Then
            sTechCalc_Input(4, 0) = sTechnical_Values(iTC_AI_Pointer(4), 1)
            sTechCalc_Input(4, 1) = sTechnical_Values(iTC_AI_Pointer(4), 2) & ":"
            sTechCalc_Input(4, 2) = Replace(sTC_Dim(4), ".", ",")
            sTechCalc_Input(4, 3) = ULabel_Dim4.Text
        End If
        If iTC_Standard_Start > 5 Then
            sTechCalc_Input(5, 0) = sTechnical_Values(iTC_AI_Pointer(5), 1)
            sTechCalc_Input(5, 1) = sTechnical_Values(iTC_AI_Pointer(5), 2) & ":"
            sTechCalc_Input(5, 2) = Replace(sTC_Dim(5), ".", ",")
            sTechCalc_Input(5, 3) = ULabel_Dim5.Text
        End If
        If iTC_Standard_Start > 6 Then
            sTechCalc_Input(6, 0) = sTechnical_Values(iTC_AI_Pointer(6), 1)
            sTechCalc_Input(6, 1) = sTechnical_Values(iTC_AI_Pointer(6), 2) & ":"
            sTechCalc_Input(6, 2) = Replace(sTC_Dim(6), ".", ",")
            sTechCalc_Input(6, 3) = ULabel_Dim6.Text
        End If

        ' Data mode 3 is set after the input rows are filled and before the bending form opens
        ' modally.
        iDefCalc_DataMode = 3
        Form_SYSALIO_BendingCalc.ShowDialog()

    End Sub

End Class

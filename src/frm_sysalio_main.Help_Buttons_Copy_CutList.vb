' Handles the main form's help, info and registration buttons, and copies whichever list is
' currently shown to the clipboard as tab-separated text. The info buttons set update-check flags
' and load the version page into the WebBrowser control, open a modal dialog, or pass a web or
' mail address to Shell_Open. The copy handler picks the grid by iCutListViewMode, then adds, as
' the per-list flags allow, a block from Clip_ProjectDescription, a title line and a header line.
' It then adds every visible row, replaces the clipboard text and shows a confirmation.
Imports System.Drawing.Printing
Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    Private Sub Button_OrderAssistant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OrderAssistant.Click
        ' Every handler here first moves the focus to Button_Focus, away from the clicked button.
        Button_Focus.Focus()
        ' Marks the version request as manual but with its message off, unlike Button_UpdateCheck,
        ' which sets both flags to True.
        bUpdateCheck_manuell = True
        bUpdateCheck_ShowMessage = False
        ' sVC_Content is appended as the v query value; Navigate returns at once, so the order
        ' dialog opens while the page may still be loading.
        WebBrowser1.Navigate("https://www.lormelin.example/version/sysalio4.php?v=" & sVC_Content)
        frm_sysalio_orderform.ShowDialog()
    End Sub

    Private Sub Button_Activate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Activate.Click
        Button_Focus.Focus()
        'Registration
        frm_sysalio_register.ShowDialog()
        ' ShowDialog is modal, so bRegSuccess is read only after the registration dialog has
        ' closed; XHideActivate runs only when that flag is True.
        If bRegSuccess = True Then XHideActivate()
    End Sub

    Private Sub Button_UpdateCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_UpdateCheck.Click
        Button_Focus.Focus()
        bUpdateCheck_manuell = True
        ' Sends the same request as the order button, but with the message flag True.
        bUpdateCheck_ShowMessage = True
        WebBrowser1.Navigate("https://www.lormelin.example/version/sysalio4.php?v=" & sVC_Content)
    End Sub

    Private Sub Button_HP_lormelin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_HP_lormelin.Click
        Button_Focus.Focus()
        ' Of the link buttons, only this one sets bUpdateCheck_manuell; it sends no version
        ' request itself.
        bUpdateCheck_manuell = True
        Shell_Open("https://www.lormelin.example")
    End Sub

    Private Sub Button_HP_calnovia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_HP_calnovia.Click
        Button_Focus.Focus()
        Shell_Open("https://www.calnovia.example")
    End Sub

    Private Sub Button_Mail_lormelin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Mail_lormelin.Click
        Button_Focus.Focus()
        Shell_Open("mailto:lormelin@lormelin.example")
    End Sub

    Private Sub Button_Intro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Intro.Click
        Button_Focus.Focus()
        frm_sysalio_intro.ShowDialog()
    End Sub

    Private Sub Button_About_SYSALIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_About_SYSALIO.Click
        Button_Focus.Focus()
        frm_sysalio_info.ShowDialog()
    End Sub


    ''' <summary>
    ''' The project description (or, with bASteel_Pro and bASteel_Override_PD, the imported AS project
    ''' data) as every list's copy puts it above the table, ending with an empty line.
    ''' </summary>
    Private Function Clip_ProjectDescription() As String
        Dim sClip As String = ""
        Dim iCount As Integer
        ' Both flags must be True to use the imported block: a title line, then ten label/value
        ' lines whose label index is one higher than the value index (value 1 pairs with label 2).
        If bASteel_Pro = True And bASteel_Override_PD = True Then
            sClip = sClip & sLX_AS_ProjectData(1) & vbCrLf
            For iCount = 1 To 10
                ' Empty values are replaced by "-" in the source array itself, so the dash stays
                ' there after the copy; the other branch does the same.
                If sASteel_Import_PD(iCount) = "" Then sASteel_Import_PD(iCount) = "-"
                sClip = sClip & sLX_AS_ProjectData(iCount + 1) & vbTab & Trim(sASteel_Import_PD(iCount)) & vbCrLf
            Next
            sClip = sClip & vbNewLine
        Else
            sClip = sClip & sLX_PDescr(1) & vbCrLf
            ' Fields are written in the order 0, 1, 6, 2, 3, 4, 5, and the label index is always
            ' the field index plus 2, so field 6 appears third with label 8.
            If sPDescr(0) = "" Then sPDescr(0) = "-"
            sClip = sClip & sLX_PDescr(2) & vbTab & Trim(sPDescr(0)) & vbCrLf
            If sPDescr(1) = "" Then sPDescr(1) = "-"
            sClip = sClip & sLX_PDescr(3) & vbTab & Trim(sPDescr(1)) & vbCrLf
            If sPDescr(6) = "" Then sPDescr(6) = "-"
            sClip = sClip & sLX_PDescr(8) & vbTab & Trim(sPDescr(6)) & vbCrLf
            If sPDescr(2) = "" Then sPDescr(2) = "-"
            sClip = sClip & sLX_PDescr(4) & vbTab & Trim(sPDescr(2)) & vbCrLf
            If sPDescr(3) = "" Then sPDescr(3) = "-"
            sClip = sClip & sLX_PDescr(5) & vbTab & Trim(sPDescr(3)) & vbCrLf
            If sPDescr(4) = "" Then sPDescr(4) = "-"
            sClip = sClip & sLX_PDescr(6) & vbTab & Trim(sPDescr(4)) & vbCrLf
            If sPDescr(5) = "" Then sPDescr(5) = "-"

            ' Line feed characters are removed from this last field before trimming, so a
            ' multi-line entry is written after its label on the same line.
            sClip = sClip & sLX_PDescr(7) & vbTab & Trim(Replace(sPDescr(5), vbLf, "")) & vbCrLf
            ' The extra empty line separates the description block from the table that follows.
            sClip = sClip & vbNewLine
        End If
        Return sClip
    End Function

    Private Sub Button_Copy_CutList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Copy_CutList.Click
        Button_Focus.Focus()
        ' With bExpired set, the click does nothing and shows no message.
        If bExpired = True Then Exit Sub

        ' If the calculation is out of date, answering Yes cancels the copy; No copies the grids
        ' as they stand.
        If bProjectChanged_Calc = True Then
            Dim iAnswer As MsgBoxResult = MsgBox(sLX_MSG(20, 2) & vbNewLine & sLX_MSG(20, 3), MsgBoxStyle.YesNo + MsgBoxStyle.Question, sLX_MSG(20, 1))
            If iAnswer = vbYes Then Exit Sub
        End If
        Dim sClip As String
        sClip = ""
        Dim iCount As Integer
        Dim jCount As Integer
        ' Modes 1 to 4 copy the cut list, offcut list, order list and bar-wise cut list; any other
        ' value leaves sClip empty, and the empty text is still put on the clipboard.
        Select Case iCutListViewMode

            Case 1
                If bCutList_CopyProjectDescription = True Then sClip = sClip & Clip_ProjectDescription()

                If bCutList_CopyTName = True Then sClip = sClip & sLX_Main_CutList(6) & vbCrLf

                If bCutList_CopyHeaders = True Then
                    For iCount = 0 To DataGridView_CutList.ColumnCount - 1
                        ' Columns 4 and 13 are left out even when visible; the row loop below uses
                        ' the same test, so headers and cells stay aligned.
                        If DataGridView_CutList.Columns(iCount).Visible = True And iCount <> 4 And iCount <> 13 Then
                            sClip = sClip & DataGridView_CutList.Columns(iCount).HeaderText & vbTab
                        End If
                    Next iCount
                    sClip = sClip & vbCrLf
                End If

                ' Rows are counted from 1 and read at iCount - 1; with no rows, no data lines are
                ' added. Each line keeps a trailing tab, e.g. cells a, b, c give "a, tab, b, tab,
                ' c, tab, CR LF".
                For iCount = 1 To DataGridView_CutList.RowCount
                    For jCount = 0 To DataGridView_CutList.ColumnCount - 1
                        If DataGridView_CutList.Columns(jCount).Visible = True And jCount <> 4 And jCount <> 13 Then
                            ' Empty cells are set to "" in the grid itself so that ToString below
                            ' has a value to convert; the grid keeps the empty string afterwards.
                            If DataGridView_CutList.Rows(iCount - 1).Cells(jCount).Value = Nothing Then
                                DataGridView_CutList.Rows(iCount - 1).Cells(jCount).Value = ""
                            End If
                            sClip = sClip & DataGridView_CutList.Rows(iCount - 1).Cells(jCount).Value.ToString & vbTab
                        End If
                    Next jCount
                    sClip = sClip & vbCrLf
                Next iCount

            Case 2
                If bOffCutList_CopyProjectDescription = True Then sClip = sClip & Clip_ProjectDescription()

                ' Each list has its own flags and its own title line from sLX_Main_CutList (6, 7
                ' or 8).
                If bOffCutList_CopyTName = True Then sClip = sClip & sLX_Main_CutList(7) & vbCrLf

                If bOffCutList_CopyHeaders = True Then
                    For iCount = 0 To DataGridView_OffcutList.ColumnCount - 1
                        ' The offcut list leaves out only column 3, in the headers and in the rows
                        ' alike.
                        If DataGridView_OffcutList.Columns(iCount).Visible = True And iCount <> 3 Then
                            sClip = sClip & DataGridView_OffcutList.Columns(iCount).HeaderText & vbTab
                        End If
                    Next iCount
                    sClip = sClip & vbCrLf
                End If

                For iCount = 1 To DataGridView_OffcutList.RowCount
                    For jCount = 0 To DataGridView_OffcutList.ColumnCount - 1
                        If DataGridView_OffcutList.Columns(jCount).Visible = True And jCount <> 3 Then
                            If DataGridView_OffcutList.Rows(iCount - 1).Cells(jCount).Value = Nothing Then
                                DataGridView_OffcutList.Rows(iCount - 1).Cells(jCount).Value = ""
                            End If
                            sClip = sClip & DataGridView_OffcutList.Rows(iCount - 1).Cells(jCount).Value.ToString & vbTab
                        End If

                    Next jCount
                    sClip = sClip & vbCrLf
                Next iCount

            Case 3
                If bOrderList_CopyProjectDescription = True Then sClip = sClip & Clip_ProjectDescription()

                If bOrderList_CopyTName = True Then sClip = sClip & sLX_Main_CutList(8) & vbCrLf

                If bOrderList_CopyHeaders = True Then
                    For iCount = 0 To DataGridView_OrderList.ColumnCount - 1
                        ' The order list leaves out only column 5, in the headers and in the rows
                        ' alike.
                        If DataGridView_OrderList.Columns(iCount).Visible = True And iCount <> 5 Then
                            sClip = sClip & DataGridView_OrderList.Columns(iCount).HeaderText & vbTab
                        End If
                    Next iCount
                    sClip = sClip & vbCrLf
                End If

                For iCount = 1 To DataGridView_OrderList.RowCount
                    For jCount = 0 To DataGridView_OrderList.ColumnCount - 1
                        If DataGridView_OrderList.Columns(jCount).Visible = True And jCount <> 5 Then
                            If DataGridView_OrderList.Rows(iCount - 1).Cells(jCount).Value = Nothing Then
                                DataGridView_OrderList.Rows(iCount - 1).Cells(jCount).Value = ""
                            End If
                            sClip = sClip & DataGridView_OrderList.Rows(iCount - 1).Cells(jCount).Value.ToString & vbTab
                        End If
                    Next jCount
                    sClip = sClip & vbCrLf
                Next iCount

            Case 4
                ' The bar view reuses the cut list's description, title and header flags, but
                ' takes its title from sLX_PrintMenu(9).
                If bCutList_CopyProjectDescription = True Then sClip = sClip & Clip_ProjectDescription()

                If bCutList_CopyTName = True Then sClip = sClip & sLX_PrintMenu(9) & vbCrLf

                ' Adds a summary of label/value lines taken from the form's labels; measured
                ' values get their unit label as a third column.
                If bCutList_CopyAddInfo = True Then
                    ' In sum mode, two scheme lines are added and the summed bar label replaces
                    ' the single-bar label.
                    If bCutListBar_Sum = True Then
                        sClip = sClip & sLX_Main_CutList(26) & vbTab & Label_Actual_Scheme_Text.Text & vbCrLf
                        sClip = sClip & sLX_Main_CutList(21) & vbTab & Label_Schemes_Text.Text & vbCrLf
                    End If
                    sClip = sClip & sLX_Main_CutList(14) & vbTab & Label_HZ_Text.Text & vbCrLf
                    If bCutListBar_Sum = True Then
                        sClip = sClip & sLX_Main_CutList(15) & vbTab & Label_ActualBar_Sum_Text.Text & vbCrLf
                    Else
                        sClip = sClip & sLX_Main_CutList(15) & vbTab & Label_ActualBar_Text.Text & vbCrLf
                    End If
                    sClip = sClip & sLX_Main_CutList(16) & vbTab & Label_BarLength_Text.Text & vbTab & ULabel_BarLength.Text & vbCrLf
                    sClip = sClip & sLX_Main_CutList(24) & vbTab & Label_Cuttings_Text.Text & vbCrLf
                    sClip = sClip & sLX_Main_CutList(19) & vbTab & Label_CutAdd_Text.Text & vbTab & ULabel_CutAdd.Text & vbCrLf
                    sClip = sClip & sLX_Main_CutList(20) & vbTab & Label_EndAdd_Text.Text & vbTab & ULabel_EndAdd.Text & vbCrLf
                    sClip = sClip & sLX_Main_CutList(29) & vbTab & Label_ClampAdd_Text.Text & vbTab & ULabel_ClampAdd.Text & vbCrLf
                    sClip = sClip & sLX_Main_CutList(17) & vbTab & Label_Offcut_Text.Text & vbTab & ULabel_Offcut.Text & vbCrLf
                    sClip = sClip & sLX_Main_CutList(18) & vbTab & Label_Efficiency_Text.Text & vbTab & ULabel_Efficiency.Text & vbCrLf
                End If

                If bCutList_CopyHeaders = True Then
                    For iCount = 0 To DataGridView_CutListBar.ColumnCount - 1
                        ' Leaves out the same columns, 4 and 13, as the cut list grid.
                        If DataGridView_CutListBar.Columns(iCount).Visible = True And iCount <> 4 And iCount <> 13 Then
                            sClip = sClip & DataGridView_CutListBar.Columns(iCount).HeaderText & vbTab
                        End If
                    Next iCount
                    sClip = sClip & vbCrLf
                End If

                For iCount = 1 To DataGridView_CutListBar.RowCount
                    For jCount = 0 To DataGridView_CutListBar.ColumnCount - 1
                        If DataGridView_CutListBar.Columns(jCount).Visible = True And jCount <> 4 And jCount <> 13 Then
                            ' Unlike the other lists, blank cells are not written back into the
                            ' grid here; they are copied as empty text.
                            sClip = sClip & Convert.ToString(DataGridView_CutListBar.Rows(iCount - 1).Cells(jCount).Value) & vbTab
                        End If
                    Next jCount
                    sClip = sClip & vbCrLf
                Next iCount

        End Select


        ' Clearing first removes everything on the clipboard; the list is then stored in plain
        ' text format only.
        Clipboard.Clear()
        Clipboard.SetData(DataFormats.Text, sClip)
        ' The confirmation text depends on the mode: entry 3 for mode 1, up to entry 6 for mode 4.
        MsgBox(sLX_MSG(53, 2 + iCutListViewMode), MsgBoxStyle.Information, sLX_MSG(53, 1))

    End Sub


End Class

' Handles the main form's update-check response and the header-click sorting and column-width
' tracking of its list grids. When the browser finishes loading, the page text is scanned for
' eleven marker letters, A through K, and the text between the first and last occurrence of each
' becomes a version, price, database version or promo field. All eleven markers must be present
' before the settings are saved and any message is shown. A header click on a grid refills it,
' cycles a per-column sort state and clears the state of the other columns. A width change records
' the new width in a per-grid array indexed by the number in the column name.
Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Dim i As Integer

        sVC_Content = ""
        sVC_Content = WebBrowser1.DocumentText

        iVC_StartPos = 0
        iVC_EndPos = 0

        ' The first occurrence of the marker sets the start and every later occurrence moves the
        ' end, so the value is the text between the first and the last marker. For "xA1.2Ay",
        ' start is 2 and end is 6, so Mid(content, 3, 3) yields "1.2". Text that holds the marker
        ' only once leaves the end at 0.
        For i = 1 To Len(sVC_Content)
            If Mid(sVC_Content, i, 1) = "A" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "A" Then
                iVC_EndPos = i
            End If
        Next
        ' A missing or single marker abandons parsing, so no later field is read and the settings
        ' file is not saved.
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then
            GoTo UpdateCheck_Failed
        End If
        sVC_VersionServer = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)

        ' Both positions are reset before each scan because the start test relies on iVC_StartPos
        ' being 0.
        iVC_StartPos = 0
        iVC_EndPos = 0
        For i = 1 To sVC_Content.Length
            If Mid(sVC_Content, i, 1) = "B" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "B" Then
                iVC_EndPos = i
            End If
        Next
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then
            GoTo UpdateCheck_Failed
        End If
        sVC_Price_Basic = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)

        iVC_StartPos = 0
        iVC_EndPos = 0
        For i = 1 To sVC_Content.Length
            If Mid(sVC_Content, i, 1) = "C" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "C" Then
                iVC_EndPos = i
            End If
        Next
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then
            GoTo UpdateCheck_Failed
        End If
        sVC_Price = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)

        iVC_StartPos = 0
        iVC_EndPos = 0
        For i = 1 To sVC_Content.Length
            If Mid(sVC_Content, i, 1) = "D" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "D" Then
                iVC_EndPos = i
            End If
        Next
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then
            GoTo UpdateCheck_Failed
        End If
        sVC_UPrice = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)

        iVC_StartPos = 0
        iVC_EndPos = 0
        For i = 1 To sVC_Content.Length
            If Mid(sVC_Content, i, 1) = "E" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "E" Then
                iVC_EndPos = i
            End If
        Next
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then
            GoTo UpdateCheck_Failed
        End If
        sVC_DB_Version = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)

        ' The promo count is rebuilt from zero on every parse. It rises once for each of the three
        ' promo slots whose second value is numerically above zero.
        iOA_PromoCount = 0
        iVC_StartPos = 0
        iVC_EndPos = 0
        For i = 1 To sVC_Content.Length
            If Mid(sVC_Content, i, 1) = "F" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "F" Then
                iVC_EndPos = i
            End If
        Next
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then
            GoTo UpdateCheck_Failed
        End If
        sOA_PromoCode(1, 0) = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)

        iVC_StartPos = 0
        iVC_EndPos = 0
        For i = 1 To sVC_Content.Length
            If Mid(sVC_Content, i, 1) = "G" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "G" Then
                iVC_EndPos = i
            End If
        Next
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then
            GoTo UpdateCheck_Failed
        End If
        sOA_PromoCode(1, 1) = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)
        ' Val yields 0 for empty or non-numeric text, so such a slot does not add to the count.
        If Val(sOA_PromoCode(1, 1)) > 0 Then
            iOA_PromoCount += 1
        End If

        iVC_StartPos = 0
        iVC_EndPos = 0
        For i = 1 To sVC_Content.Length
            If Mid(sVC_Content, i, 1) = "H" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "H" Then
                iVC_EndPos = i
            End If
        Next
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then
            GoTo UpdateCheck_Failed
        End If
        sOA_PromoCode(2, 0) = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)

        iVC_StartPos = 0
        iVC_EndPos = 0
        For i = 1 To sVC_Content.Length
            If Mid(sVC_Content, i, 1) = "I" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "I" Then
                iVC_EndPos = i
            End If
        Next
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then
            GoTo UpdateCheck_Failed
        End If
        sOA_PromoCode(2, 1) = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)
        If Val(sOA_PromoCode(2, 1)) > 0 Then
            iOA_PromoCount += 1
        End If

        iVC_StartPos = 0
        iVC_EndPos = 0
        For i = 1 To sVC_Content.Length
            If Mid(sVC_Content, i, 1) = "J" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "J" Then
                iVC_EndPos = i
            End If
        Next
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then
            GoTo UpdateCheck_Failed
        End If
        sOA_PromoCode(3, 0) = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)

        iVC_StartPos = 0
        iVC_EndPos = 0
        For i = 1 To sVC_Content.Length
            If Mid(sVC_Content, i, 1) = "K" And iVC_StartPos = 0 Then
                iVC_StartPos = i
            ElseIf Mid(sVC_Content, i, 1) = "K" Then
                iVC_EndPos = i
            End If
        Next
        If iVC_StartPos = 0 Or iVC_EndPos = 0 Then
            GoTo UpdateCheck_Failed
        End If
        sOA_PromoCode(3, 1) = Mid(sVC_Content, iVC_StartPos + 1, iVC_EndPos - iVC_StartPos - 1)
        If Val(sOA_PromoCode(3, 1)) > 0 Then
            iOA_PromoCount += 1
        End If

        ' Saving happens only after all eleven markers were found and before any message, so the
        ' parsed values are stored even when no message is shown.
        Ini_Save(sAppDataFolder & "\PreCut\sysalio.ini")

        ' When messages are off, the check ends silently after saving.
        If Not bUpdateCheck_ShowMessage Then
            Exit Sub
        End If

        ' Equal versions show a confirmation only for a check the user started. An automatic check
        ' stays silent.
        If sVC_Version = sVC_VersionServer Then
            If bUpdateCheck_manuell Then
                MsgBox(sLX_MSG(107, 2) & sVC_Version & sLX_MSG(107, 3), MsgBoxStyle.Information, sLX_MSG(107, 1))
            End If
            Exit Sub
        End If

        If Not bShareware Then
            If Mid(sVC_Version, 1, 2) = Mid(sVC_VersionServer, 1, 2) Then
                MsgBox(sLX_MSG(108, 2) & sVC_Version & sLX_MSG(108, 3) & ControlChars.NewLine &
                   sLX_MSG(108, 4) & sVC_VersionServer & sLX_MSG(108, 5) & ControlChars.NewLine _
                   & ControlChars.NewLine _
                   & sLX_MSG(108, 8), MsgBoxStyle.Information, sLX_MSG(108, 1))
            Else
                MsgBox(sLX_MSG(108, 2) & sVC_Version & sLX_MSG(108, 3) & ControlChars.NewLine &
                   sLX_MSG(108, 4) & sVC_VersionServer & sLX_MSG(108, 5) & ControlChars.NewLine _
                   & ControlChars.NewLine _
                   & sLX_MSG(108, 6) & ControlChars.NewLine _
                   & sLX_MSG(108, 7) & ControlChars.NewLine _
                   & sLX_MSG(108, 8), MsgBoxStyle.Information, sLX_MSG(108, 1))
            End If
        Else
            ' Shareware copies always get the short notice, whatever the version prefix.
            MsgBox(sLX_MSG(108, 2) & sVC_Version & sLX_MSG(108, 3) & ControlChars.NewLine &
                   sLX_MSG(108, 4) & sVC_VersionServer & sLX_MSG(108, 5) & ControlChars.NewLine _
                   & ControlChars.NewLine _
                   & sLX_MSG(108, 8), MsgBoxStyle.Information, sLX_MSG(108, 1))
        End If
        ' This exit keeps the success path from falling through into the failure label.
        Exit Sub

' This is reached whenever a marker is missing or appears only once. The failure notice is also
' shown only for a manual check.
UpdateCheck_Failed:
        If bUpdateCheck_manuell Then
            MsgBox(sLX_MSG(109, 2), MsgBoxStyle.Information, sLX_MSG(109, 1))
        End If

    End Sub

    ''' <summary>
    ''' The flag stays True while the grid is refilled, sorted and summed, and is cleared at the
    ''' end.
    ''' </summary>
    Private Sub DataGridView_CutList_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView_CutList.ColumnHeaderMouseClick

        iCL_E = e.ColumnIndex

        bCutList_DGVColHeadClick = True
        ' Refilling comes before sorting so that the sort applies to the freshly loaded rows.
        Fill_DGV_CutList()

        ' The state per column is 0 (cleared), 1 (ascending) or 2 (descending). Both 0 and 2 lead
        ' to ascending, so repeated clicks on one column alternate ascending, descending,
        ' ascending.
        Select Case iCutList_SortField(iCL_E)
            Case 0, 2
                DataGridView_CutList.Sort(DataGridView_CutList.Columns(iCL_E), System.ComponentModel.ListSortDirection.Ascending)
                iCutList_SortField(iCL_E) = 1
            Case 1
                DataGridView_CutList.Sort(DataGridView_CutList.Columns(iCL_E), System.ComponentModel.ListSortDirection.Descending)
                iCutList_SortField(iCL_E) = 2
        End Select

        ' Clearing every other column means that switching to a new column always starts with
        ' ascending.
        For iCL_Scan As Integer = 0 To DataGridView_CutList.Columns.Count - 1
            If iCL_Scan <> iCL_E Then
                iCutList_SortField(iCL_Scan) = 0
            End If
        Next

        ' Sums are redrawn after the sort when the sum display is enabled.
        If bCutList_ShowSum Then
            DGV_CutList_ShowSum()
        End If

        bCutList_DGVColHeadClick = False

    End Sub
    ''' <summary>
    ''' This handler uses iCutList_SortField, the same state array as the cut list grid. Its reset
    ''' loop counts the cut list grid's columns, so header clicks on either grid act on one shared
    ''' sort state.
    ''' </summary>
    Private Sub DataGridView_CutListBar_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView_CutListBar.ColumnHeaderMouseClick

        iCL_E = e.ColumnIndex

        bCutListBar_DGVColHeadClick = True
        Fill_DGV_CutListBar()

        Select Case iCutList_SortField(iCL_E)
            Case 0, 2
                DataGridView_CutListBar.Sort(DataGridView_CutListBar.Columns(iCL_E), System.ComponentModel.ListSortDirection.Ascending)
                iCutList_SortField(iCL_E) = 1
            Case 1
                DataGridView_CutListBar.Sort(DataGridView_CutListBar.Columns(iCL_E), System.ComponentModel.ListSortDirection.Descending)
                iCutList_SortField(iCL_E) = 2
        End Select

        For iCL_Scan As Integer = 0 To DataGridView_CutList.Columns.Count - 1
            If iCL_Scan <> iCL_E Then
                iCutList_SortField(iCL_Scan) = 0
            End If
        Next

        If bCutList_ShowSum Then
            DGV_CutListBar_ShowSum()
        End If

        bCutListBar_DGVColHeadClick = False

    End Sub
    ''' <summary>
    ''' The off-cut list follows the same refill, cycle and reset pattern, with its own state array
    ''' iOffCutList_SortField.
    ''' </summary>
    Private Sub DataGridView_OffcutList_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView_OffcutList.ColumnHeaderMouseClick

        iOCL_E = e.ColumnIndex

        bOffCutList_DGVColHeadClick = True
        Fill_DGV_OffCutList()

        Select Case iOffCutList_SortField(iOCL_E)
            Case 0, 2
                DataGridView_OffcutList.Sort(DataGridView_OffcutList.Columns(iOCL_E), System.ComponentModel.ListSortDirection.Ascending)
                iOffCutList_SortField(iOCL_E) = 1
            Case 1
                DataGridView_OffcutList.Sort(DataGridView_OffcutList.Columns(iOCL_E), System.ComponentModel.ListSortDirection.Descending)
                iOffCutList_SortField(iOCL_E) = 2
        End Select

        For iOCL_Scan As Integer = 0 To DataGridView_OffcutList.Columns.Count - 1
            If iOCL_Scan <> iOCL_E Then
                iOffCutList_SortField(iOCL_Scan) = 0
            End If
        Next

        If bOffCutList_ShowSum Then
            DGV_OffCutList_ShowSum()
        End If

        bOffCutList_DGVColHeadClick = False

    End Sub
    ''' <summary>
    ''' The order list follows the same pattern, with iOrderList_SortField and its own flag.
    ''' </summary>
    Private Sub DataGridView_OrderList_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView_OrderList.ColumnHeaderMouseClick

        iOL_E = e.ColumnIndex

        bOrderList_DGVColHeadClick = True
        Fill_DGV_OrderList()

        Select Case iOrderList_SortField(iOL_E)
            Case 0, 2
                DataGridView_OrderList.Sort(DataGridView_OrderList.Columns(iOL_E), System.ComponentModel.ListSortDirection.Ascending)
                iOrderList_SortField(iOL_E) = 1
            Case 1
                DataGridView_OrderList.Sort(DataGridView_OrderList.Columns(iOL_E), System.ComponentModel.ListSortDirection.Descending)
                iOrderList_SortField(iOL_E) = 2
        End Select

        For iOL_Scan As Integer = 0 To DataGridView_OrderList.Columns.Count - 1
            If iOL_Scan <> iOL_E Then
                iOrderList_SortField(iOL_Scan) = 0
            End If
        Next

        If bOrderList_ShowSum Then
            DGV_OrderList_ShowSum()
        End If

        bOrderList_DGVColHeadClick = False

    End Sub


    Private Sub DataGridView_CutList_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles DataGridView_CutList.ColumnWidthChanged

        Dim sCol As String = e.Column.Name
        ' Column names carry an index after their first character. For "C3", Substring gives "3",
        ' so the width goes to slot 3. The rest of the name must be numeric for the conversion.
        Dim iCol As Integer = CType(Int(sCol.Substring(1)), Integer)
        ' Widths are recorded only while the grid has rows. The bar grid is given the same width
        ' only when it also has rows, which keeps the matching columns of the two grids aligned.
        If DataGridView_CutList.RowCount > 0 Then
            iCutList_ColWidth(iCol) = DataGridView_CutList.Columns(sCol).Width
            If DataGridView_CutListBar.RowCount > 0 Then
                DataGridView_CutListBar.Columns(sCol).Width = iCutList_ColWidth(iCol)
            End If
        End If

    End Sub
    ''' <summary>
    ''' This mirrors the cut list handler. The bar grid's width is stored in the same
    ''' iCutList_ColWidth slot and copied back to the cut list grid.
    ''' </summary>
    Private Sub DataGridView_CutListBar_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles DataGridView_CutListBar.ColumnWidthChanged

        Dim sCol As String = e.Column.Name
        Dim iCol As Integer = CType(Int(sCol.Substring(1)), Integer)
        If DataGridView_CutListBar.RowCount > 0 Then
            iCutList_ColWidth(iCol) = DataGridView_CutListBar.Columns(sCol).Width
            If DataGridView_CutList.RowCount > 0 Then
                DataGridView_CutList.Columns(sCol).Width = iCutList_ColWidth(iCol)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Off-cut widths are stored in their own array and are not mirrored to another grid.
    ''' </summary>
    Private Sub DataGridView_OffcutList_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles DataGridView_OffcutList.ColumnWidthChanged
        Dim sCol As String = e.Column.Name
        Dim iCol As Integer = CType(Int(sCol.Substring(1)), Integer)
        If DataGridView_OffcutList.RowCount > 0 Then
            iOffCutList_ColWidth(iCol) = DataGridView_OffcutList.Columns(sCol).Width
        End If
    End Sub
    ''' <summary>
    ''' Order list widths go to iOrderList_ColWidth, using the same name-to-index rule.
    ''' </summary>
    Private Sub DataGridView_OrderList_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles DataGridView_OrderList.ColumnWidthChanged
        Dim sCol As String = e.Column.Name
        Dim iCol As Integer = CType(Int(sCol.Substring(1)), Integer)
        If DataGridView_OrderList.RowCount > 0 Then
            iOrderList_ColWidth(iCol) = DataGridView_OrderList.Columns(sCol).Width
        End If
    End Sub
    Private Sub DataGridView_PartList_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles DataGridView_PartList.ColumnWidthChanged
        Dim sCol As String = e.Column.Name
        ' The PDF button column has no number and no stored width.
        If sCol = "PDF" Then Exit Sub
        Dim iCol As Integer = CType(Int(sCol.Substring(1)), Integer)
        ' As with the other grids, a width change on an empty grid is not stored.
        If DataGridView_PartList.RowCount > 0 Then
            iPartsList_ColWidth(iCol) = DataGridView_PartList.Columns(sCol).Width
        End If
    End Sub
End Class

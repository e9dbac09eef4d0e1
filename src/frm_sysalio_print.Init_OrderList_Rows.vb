' Prepares the layout values used when printing the program's lists: per-column print visibility
' and widths for the order list, row height, font size, rows per page and total page count for
' each list type. Init_OrderList first fills the order-list visibility slots and then calls
' Init_ZH. Init_ZH picks font and row height for the list selected by iPrintListType and then
' calls Init_ResultsPerPage. Together they share their results through form fields: iZH,
' iFontSize, iPrinterOrientation, iResultsPerPage and iSeitenAnz. After that, Init_OrderList
' scales the on-screen grid column widths to the printable width. ModString is a separate helper
' that shortens a cell text with an ellipsis so it fits a given width.
Imports System.Drawing.Printing

Partial Public Class frm_sysalio_print
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills iOrderList_SPvisible and iOrderList_SPGB for print slots 0 to 16 of the order list.
    ''' The slot numbers are print positions, not grid column numbers: each slot is mapped by hand
    ''' to one grid column.
    ''' </summary>
    Private Sub Init_OrderList()
        ' Slot 1 follows visibility flag 1. Slots 3, 4, 5, 7, 8, 9 and 10 follow flags 15, 5, 8,
        ' 10, 12, 13 and 14 in that order.
        If bOrderList_ColVisible(1) = True Then
            iOrderList_SPvisible(1) = 1
        Else
            iOrderList_SPvisible(1) = 0
        End If
        ' Slots 2 and 6 are printed whatever the user's column choice, so the width sum below is
        ' never empty of columns.
        iOrderList_SPvisible(2) = 1
        If bOrderList_ColVisible(15) = True Then
            iOrderList_SPvisible(3) = 1
        Else
            iOrderList_SPvisible(3) = 0
        End If
        If bOrderList_ColVisible(5) = True Then
            iOrderList_SPvisible(4) = 1
        Else
            iOrderList_SPvisible(4) = 0
        End If
        If bOrderList_ColVisible(8) = True Then
            iOrderList_SPvisible(5) = 1
        Else
            iOrderList_SPvisible(5) = 0
        End If
        iOrderList_SPvisible(6) = 1
        If bOrderList_ColVisible(10) = True Then
            iOrderList_SPvisible(7) = 1
        Else
            iOrderList_SPvisible(7) = 0
        End If
        If bOrderList_ColVisible(12) = True Then
            iOrderList_SPvisible(8) = 1
        Else
            iOrderList_SPvisible(8) = 0
        End If
        If bOrderList_ColVisible(13) = True Then
            iOrderList_SPvisible(9) = 1
        Else
            iOrderList_SPvisible(9) = 0
        End If
        If bOrderList_ColVisible(14) = True Then
            iOrderList_SPvisible(10) = 1
        Else
            iOrderList_SPvisible(10) = 0
        End If
        ' Only slots 1 to 10 can be printed in the order list; slot 0 and slots 11 to 16 are
        ' forced hidden.
        iOrderList_SPvisible(0) = 0
        For for1 = 11 To 16
            iOrderList_SPvisible(for1) = 0
        Next

        ' Must come after the visibility slots are set, because for list type 4 Init_ZH reads
        ' iOrderList_SPvisible(4) to decide whether rows are tall enough for a graphic.
        Call Init_ZH()
        Dim iResultsWidth As Integer
        ' Start from the full printable width; fixed-width columns are subtracted before the rest
        ' is shared out proportionally.
        iResultsWidth = iPrint_MaxBreite
        Dim iSumCellWidth As Integer
        iSumCellWidth = 0
        Dim dWidth As Decimal
        dWidth = 0.0
        ' Slot 4 takes no width from the grid. It gets a fixed width from the graphic print size
        ' (52 for size 1, 66 for size 2, 40 otherwise), which is reserved before scaling.
        If iOrderList_SPvisible(4) = 1 Then
            Select Case iOrderList_GFX_PrintSize
                Case 1
                    iOrderList_SPGB(4) = 52
                Case 2
                    iOrderList_SPGB(4) = 66
                Case Else
                    iOrderList_SPGB(4) = 40
            End Select
            iResultsWidth = iResultsWidth - iOrderList_SPGB(4)
        End If
        ' Adds the on-screen widths of exactly those text columns that are scaled further down, so
        ' the factor spreads the remaining width over them.
        If iOrderList_SPvisible(1) = 1 Then
            iSumCellWidth = iSumCellWidth + frm_sysalio_main.DataGridView_OrderList.Columns("C1").Width
        End If
        iSumCellWidth = iSumCellWidth + frm_sysalio_main.DataGridView_OrderList.Columns("C2").Width
        If iOrderList_SPvisible(3) = 1 Then
            iSumCellWidth = iSumCellWidth + frm_sysalio_main.DataGridView_OrderList.Columns("C15").Width
        End If
        If iOrderList_SPvisible(5) = 1 Then
            iSumCellWidth = iSumCellWidth + frm_sysalio_main.DataGridView_OrderList.Columns("C8").Width
        End If
        iSumCellWidth = iSumCellWidth + frm_sysalio_main.DataGridView_OrderList.Columns("C9").Width
        If iOrderList_SPvisible(7) = 1 Then
            iSumCellWidth = iSumCellWidth + frm_sysalio_main.DataGridView_OrderList.Columns("C10").Width
        End If
        If iOrderList_SPvisible(8) = 1 Then
            iSumCellWidth = iSumCellWidth + frm_sysalio_main.DataGridView_OrderList.Columns("C12").Width
        End If
        If iOrderList_SPvisible(9) = 1 Then
            iSumCellWidth = iSumCellWidth + frm_sysalio_main.DataGridView_OrderList.Columns("C13").Width
        End If
        If iOrderList_SPvisible(10) = 1 Then
            iSumCellWidth = iSumCellWidth + frm_sysalio_main.DataGridView_OrderList.Columns("C14").Width
        End If
        ' Scale factor from screen to print width. Example: print width 1000, graphic size 1
        ' leaves 948; with only C2 = 100 and C9 = 200 visible the sum is 300, so the factor is
        ' 3.16. If the grid widths sum to zero, the factor stays 0 and every width below becomes
        ' 0.
        If iSumCellWidth > 0 Then
            dWidth = iResultsWidth / iSumCellWidth
        End If

        ' Each visible column gets its screen width times the factor, truncated by Int. In the
        ' example, C2 gets 316 and C9 gets 632. Truncation can leave a few units of the width
        ' unused. Slots that are hidden are not written here.
        If iOrderList_SPvisible(1) = 1 Then
            iOrderList_SPGB(1) = Int(frm_sysalio_main.DataGridView_OrderList.Columns("C1").Width * dWidth)
        End If
        iOrderList_SPGB(2) = Int(frm_sysalio_main.DataGridView_OrderList.Columns("C2").Width * dWidth)
        If iOrderList_SPvisible(3) = 1 Then
            iOrderList_SPGB(3) = Int(frm_sysalio_main.DataGridView_OrderList.Columns("C15").Width * dWidth)
        End If
        If iOrderList_SPvisible(5) = 1 Then
            iOrderList_SPGB(5) = Int(frm_sysalio_main.DataGridView_OrderList.Columns("C8").Width * dWidth)
        End If
        iOrderList_SPGB(6) = Int(frm_sysalio_main.DataGridView_OrderList.Columns("C9").Width * dWidth)
        If iOrderList_SPvisible(7) = 1 Then
            iOrderList_SPGB(7) = Int(frm_sysalio_main.DataGridView_OrderList.Columns("C10").Width * dWidth)
        End If
        If iOrderList_SPvisible(8) = 1 Then
            iOrderList_SPGB(8) = Int(frm_sysalio_main.DataGridView_OrderList.Columns("C12").Width * dWidth)
        End If
        If iOrderList_SPvisible(9) = 1 Then
            iOrderList_SPGB(9) = Int(frm_sysalio_main.DataGridView_OrderList.Columns("C13").Width * dWidth)
        End If
        If iOrderList_SPvisible(10) = 1 Then
            iOrderList_SPGB(10) = Int(frm_sysalio_main.DataGridView_OrderList.Columns("C14").Width * dWidth)
        End If
        ' Unused slots get zero width to match their hidden state set above.
        iOrderList_SPGB(0) = 0
        For for1 = 11 To 16
            iOrderList_SPGB(for1) = 0
        Next
    End Sub

    ''' <summary>
    ''' Sets row height iZH, font size iFontSize, rows per page and page count iSeitenAnz for the
    ''' list chosen by iPrintListType. Any other type value leaves iZH at 16 and the page count
    ''' unchanged.
    ''' </summary>
    Private Sub Init_ZH()
        iZH = 16 'Zeilenhöhe
        Dim iRestSeiten As Decimal
        iRestSeiten = 0.0
        Select Case iPrintListType
            Case 1 ' Einzelteile
                ' Font setting 1 gives 8 pt text in 16-unit rows; any other value gives 10 pt in
                ' 20-unit rows.
                Select Case iPartsList_PrintFont
                    Case 1
                        iFontSize = 8
                        iZH = 16
                    Case Else
                        iFontSize = 10
                        iZH = 20
                End Select
                ' A visible graphic column overrides the text row height: 55 for graphic size 1,
                ' 76 for size 2, 38 otherwise. Either of the two checked slots is enough to
                ' trigger it.
                Select Case iPartsList_GFX_PrintSize
                    Case 1
                        If iPartsList_SPvisible(6) = 1 Then
                            iZH = 55
                        End If
                        If iPartsList_SPvisible(10) = 1 Then
                            iZH = 55
                        End If
                    Case 2
                        If iPartsList_SPvisible(6) = 1 Then
                            iZH = 76
                        End If
                        If iPartsList_SPvisible(10) = 1 Then
                            iZH = 76
                        End If
                    Case Else
                        If iPartsList_SPvisible(6) = 1 Then
                            iZH = 38
                        End If
                        If iPartsList_SPvisible(10) = 1 Then
                            iZH = 38
                        End If
                End Select
                ' Must run before the division below, because it sets iResultsPerPage from the
                ' orientation, the header choice and the row height just chosen.
                Call Init_ResultsPerPage(bPartsList_PrintProjectDescription, iZH)
                ' Page count is the quotient rounded up. The exact quotient is compared with its
                ' truncated value, and one page is added when they differ. Example: 45 parts at 44
                ' rows give 1.02 against 1, so 2 pages. A count of 0 gives 0 pages.
                iRestSeiten = (iPartsList_Count / iResultsPerPage)
                Dim dInteger As Decimal
                dInteger = Int(iPartsList_Count / iResultsPerPage)
                If iRestSeiten <> dInteger Then
                    iSeitenAnz = dInteger + 1
                Else
                    iSeitenAnz = dInteger
                End If
            Case 2 ' Zuschnitt
                Select Case iCutList_PrintFont
                    Case 1
                        iFontSize = 8
                        iZH = 16
                    Case Else
                        iFontSize = 10
                        iZH = 20
                End Select
                Select Case iCutList_GFX_PrintSize
                    Case 1
                        If iCutList_SPvisible(2) = 1 Then
                            iZH = 55
                        End If
                        If iCutList_SPvisible(7) = 1 Then
                            iZH = 55
                        End If
                    Case 2
                        If iCutList_SPvisible(2) = 1 Then
                            iZH = 76
                        End If
                        If iCutList_SPvisible(7) = 1 Then
                            iZH = 76
                        End If
                    Case Else
                        If iCutList_SPvisible(2) = 1 Then
                            iZH = 38
                        End If
                        If iCutList_SPvisible(7) = 1 Then
                            iZH = 38
                        End If
                End Select
                Call Init_ResultsPerPage(bCutList_PrintProjectDescription, iZH)
                Dim iSummenZeilen As Integer
                iSummenZeilen = 0
                ' An optional sum line takes one extra row and can push the list onto another
                ' page. Example: 44 cuts plus the sum at 44 rows give 45/44, so 2 pages instead of
                ' 1.
                If bCutList_ShowSum = True Then
                    iSummenZeilen = 1
                End If
                iRestSeiten = (iCutList_Count + iSummenZeilen) / iResultsPerPage
                Dim dInteger As Decimal
                dInteger = Int((iCutList_Count + iSummenZeilen) / iResultsPerPage)
                If iRestSeiten <> dInteger Then
                    iSeitenAnz = dInteger + 1
                Else
                    iSeitenAnz = dInteger
                End If
            ' The offcut list has only one graphic slot (slot 2) that can enlarge the row height.
            Case 3 ' Offcut-Liste
                Select Case iOffCutList_PrintFont
                    Case 1
                        iFontSize = 8
                        iZH = 16
                    Case Else
                        iFontSize = 10
                        iZH = 20
                End Select
                Select Case iOffCutList_GFX_PrintSize
                    Case 1
                        If iOffCutList_SPvisible(2) = 1 Then
                            iZH = 55
                        End If
                    Case 2
                        If iOffCutList_SPvisible(2) = 1 Then
                            iZH = 76
                        End If
                    Case Else
                        If iOffCutList_SPvisible(2) = 1 Then
                            iZH = 38
                        End If
                End Select
                Call Init_ResultsPerPage(bOffCutList_PrintProjectDescription, iZH)
                Dim iSummenZeilen As Integer
                iSummenZeilen = 0
                If bOffCutList_ShowSum = True Then
                    iSummenZeilen = 1
                End If
                iRestSeiten = (iOffCutList_Count + iSummenZeilen) / iResultsPerPage
                Dim dInteger As Decimal
                dInteger = Int((iOffCutList_Count + iSummenZeilen) / iResultsPerPage)
                If iRestSeiten <> dInteger Then
                    iSeitenAnz = dInteger + 1
                Else
                    iSeitenAnz = dInteger
                End If
            ' For the order list the graphic is in slot 4, the same slot that Init_OrderList gives
            ' a fixed width.
            Case 4 ' Bestellbezogene Auswertung
                Select Case iOrderList_PrintFont
                    Case 1
                        iFontSize = 8
                        iZH = 16
                    Case Else
                        iFontSize = 10
                        iZH = 20
                End Select
                Select Case iOrderList_GFX_PrintSize
                    Case 1
                        If iOrderList_SPvisible(4) = 1 Then
                            iZH = 55
                        End If
                    Case 2
                        If iOrderList_SPvisible(4) = 1 Then
                            iZH = 76
                        End If
                    Case Else
                        If iOrderList_SPvisible(4) = 1 Then
                            iZH = 38
                        End If
                End Select
                Call Init_ResultsPerPage(bOrderList_PrintProjectDescription, iZH)
                Dim iSummenZeilen As Integer
                iSummenZeilen = 0
                If bOrderList_ShowSum = True Then
                    iSummenZeilen = 1
                End If
                iRestSeiten = (iOrderList_Count + iSummenZeilen) / iResultsPerPage
                Dim dInteger As Decimal
                dInteger = Int((iOrderList_Count + iSummenZeilen) / iResultsPerPage)
                If iRestSeiten <> dInteger Then
                    iSeitenAnz = dInteger + 1
                Else
                    iSeitenAnz = dInteger
                End If
            ' List type 5 reuses the cut list's font, graphic and orientation settings, so it lays
            ' out rows like list type 2.
            Case 5 ' Stangenbezogene Einzelpositionsliste
                Select Case iCutList_PrintFont
                    Case 1
                        iFontSize = 8
                        iZH = 16
                    Case Else
                        iFontSize = 10
                        iZH = 20
                End Select
                Select Case iCutList_GFX_PrintSize
                    Case 1
                        If iCutList_SPvisible(2) = 1 Then
                            iZH = 55
                        End If
                        If iCutList_SPvisible(7) = 1 Then
                            iZH = 55
                        End If
                    Case 2
                        If iCutList_SPvisible(2) = 1 Then
                            iZH = 76
                        End If
                        If iCutList_SPvisible(7) = 1 Then
                            iZH = 76
                        End If
                    Case Else
                        If iCutList_SPvisible(2) = 1 Then
                            iZH = 38
                        End If
                        If iCutList_SPvisible(7) = 1 Then
                            iZH = 38
                        End If
                End Select
                Call Init_ResultsPerPage(bCutList_PrintProjectDescription, iZH)
                ' The smallest table value is 5, so after subtracting 2 the divisor stays at least
                ' 3.
                iResultsPerPage = iResultsPerPage - 2 'Kopfzeile wg. kleinerem Font ResultsPerPage verkleinert
                Dim iSummenZeilen As Integer
                iSummenZeilen = 0
                If bCutList_ShowSum = True Then
                    iSummenZeilen = 1
                End If
                ' When RadioButton1 is checked, all bar positions are paginated as one continuous
                ' list.
                If RadioButton1.Checked = True Then
                    iRestSeiten = (iCutListBar_Count + iSummenZeilen) / iResultsPerPage
                    Dim dInteger As Decimal
                    dInteger = Int((iCutListBar_Count + iSummenZeilen) / iResultsPerPage)
                    If iRestSeiten <> dInteger Then
                        iSeitenAnz = dInteger + 1
                    Else
                        iSeitenAnz = dInteger
                    End If
                Else
                    ' Otherwise each bar is paginated on its own, and the page counts are added
                    ' up, so every bar starts on a fresh page. iCLB_SumShowMap translates the
                    ' running index into an index of iCutPosAnzahl. Example: bars with 10 and 30
                    ' positions, a sum line and 20 rows per page give 1 + 2 = 3 pages. With no
                    ' bars the result is 0.
                    Dim iSeitenSum As Integer
                    iSeitenSum = 0
                    For for1 = 1 To iCLB_Sum_StangenAnz
                        iRestSeiten = (iCutPosAnzahl(iCLB_SumShowMap(for1)) + iSummenZeilen) / iResultsPerPage
                        Dim dInteger As Decimal
                        dInteger = Int((iCutPosAnzahl(iCLB_SumShowMap(for1)) + iSummenZeilen) / iResultsPerPage)
                        If iRestSeiten <> dInteger Then
                            iSeitenAnz = dInteger + 1
                        Else
                            iSeitenAnz = dInteger
                        End If
                        iSeitenSum = iSeitenSum + iSeitenAnz
                    Next
                    iSeitenAnz = iSeitenSum
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Looks up iResultsPerPage in a fixed table keyed by orientation, by whether the project
    ''' description header is printed, and by row height. The parameter iZH hides the form field of
    ''' the same name, but both hold the same value when called from Init_ZH.
    ''' </summary>
    Private Sub Init_ResultsPerPage(ByVal bPrintProjectDescription As Boolean, ByVal iZH As Integer)
        Dim bCalc As Boolean
        bCalc = True
        ' Landscape (2) is the default. Only an orientation setting of exactly 1 switches the
        ' selected list to portrait.
        iPrinterOrientation = 2
        Select Case iPrintListType
            Case 1 ' Einzelteile
                If iPartsList_PrinterOrientation = 1 Then
                    iPrinterOrientation = 1
                End If
            ' List types 2 and 5 share the cut list's orientation setting.
            Case 2, 5 ' Zuschnitt
                If iCutList_PrinterOrientation = 1 Then
                    iPrinterOrientation = 1
                End If
            Case 3 ' Offcut-Liste
                If iOffCutList_PrinterOrientation = 1 Then
                    iPrinterOrientation = 1
                End If
            Case 4 ' Bestellbezogene Auswertung
                If iOrderList_PrinterOrientation = 1 Then
                    iPrinterOrientation = 1
                End If
        End Select
        ' The description header uses page space, so every row height has fewer rows with it than
        ' without it. Example: portrait at row height 20 gives 38 rows with the header and 44
        ' without.
        Select Case iPrinterOrientation
            Case 1 ' Hochformat
                Select Case bPrintProjectDescription
                    Case True
                        Select Case iZH
                            Case 16
                                iResultsPerPage = 48
                            Case 20
                                iResultsPerPage = 38
                            Case 55
                                iResultsPerPage = 13
                            Case 76
                                iResultsPerPage = 9
                            ' Case Else catches row height 38, which Init_ZH sets for graphic
                            ' sizes other than 1 or 2. That gives 20 rows here, or 24, 12 and 14
                            ' in the other branches.
                            Case Else
                                iResultsPerPage = 20
                        End Select
                    Case Else '  keine Werkstückbezeichnung
                        Select Case iZH
                            Case 16
                                iResultsPerPage = 56
                            Case 20
                                iResultsPerPage = 44
                            Case 55
                                iResultsPerPage = 15
                            Case 76
                                iResultsPerPage = 11
                            Case Else
                                iResultsPerPage = 24
                        End Select
                End Select
            Case 2 ' Querformat
                Select Case bPrintProjectDescription
                    Case True
                        Select Case iZH
                            Case 16
                                iResultsPerPage = 30
                            Case 20
                                iResultsPerPage = 24
                            Case 55
                                iResultsPerPage = 8
                            Case 76
                                iResultsPerPage = 5
                            Case Else
                                iResultsPerPage = 12
                        End Select
                    Case Else '  keine Werkstückbezeichnung
                        Select Case iZH
                            Case 16
                                iResultsPerPage = 34
                            Case 20
                                iResultsPerPage = 27
                            Case 55
                                iResultsPerPage = 9
                            Case 76
                                iResultsPerPage = 6
                            Case Else
                                iResultsPerPage = 14
                        End Select
                End Select
        End Select
        Exit Sub
    End Sub

    ''' <summary>
    ''' Shortens AusgabeText in place so that, drawn in Arial at iFontSize, it fits within
    ''' iMaxStringLength in the units of g. The caller's string variable receives the shortened
    ''' text.
    ''' </summary>
    Public Sub ModString(ByVal e As PrintPageEventArgs, _
    ByVal g As System.Drawing.Graphics, _
    ByRef iFontSize As Integer, _
    ByRef AusgabeText As String, _
    ByVal iMaxStringLength As Integer)
        Using aFont As New Font("Arial", iFontSize, FontStyle.Regular)
            Dim iStringWidth As Integer
            ' MeasureString returns a fractional width, which is rounded to a whole number when
            ' stored in the Integer.
            iStringWidth = g.MeasureString(AusgabeText, aFont).Width
            If iStringWidth > iMaxStringLength Then
                ' Drops one character at a time from the end. The first pass keeps the full
                ' length. The loop stops at the first length narrower than the limit, or after
                ' trying 3 characters.
                For for1 = AusgabeText.Length To 3 Step -1
                    AusgabeText = AusgabeText.Substring(0, for1)
                    iStringWidth = g.MeasureString(AusgabeText, aFont).Width
                    If iStringWidth < iMaxStringLength Then
                        Exit For
                    End If
                Next
                ' The ellipsis is appended after any shortening. A too-wide text of fewer than 3
                ' characters skips the loop and only gets "..." added.
                AusgabeText = AusgabeText & "..."
            End If
        End Using

    End Sub


End Class

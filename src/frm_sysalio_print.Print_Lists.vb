Imports System.Drawing.Printing

Partial Public Class frm_sysalio_print
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A preview may draw the document again, so every run starts at page 1 and row 0.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        iSeite = 1
        ' PrintPage reads this counter both as the index of the next grid row and to decide
        ' HasMorePages. Without the reset, a second run would start at or past the last row and
        ' print only the frame and headings.
        iPrintResultCounter = 0
    End Sub

    ''' <summary>
    ''' Draws one page of the list iPrintListType (1 parts, 2 cut, 3 offcut, 4 order, 5 the bar
    ''' shown in the main window) in the page frame of PrintDocument2: title and logo, project
    ''' description, column headings, iResultsPerPage rows of the main window grid, footer and the
    ''' shareware watermark. Print slots, widths, row height and font come from Init_* and Init_ZH.
    ''' iPrintResultCounter holds the grid rows printed so far.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Under Mono a real printer page is drawn through a bitmap (text otherwise lands off its rows).
        If Print_Page_Mono(sender, e, AddressOf PrintDocument1_PrintPage) Then Exit Sub

        ' Only landscape pages keep the 50-unit extension on the left. The check below drops it in
        ' portrait, so the frame then reaches past the right margin only.
        Dim bLandscape As Boolean = True
        Dim i_PageOffset_Right As Integer = 50
        Dim i_PageOffset_H As Integer = 50
        Dim i_Logo_height As Integer = 43
        Dim sTemp As String
        Dim iLinepos As Integer
        Dim iOffset_ZH As Integer
        ' Holds the left edge of each slot, measured from MarginBounds.Left, and entry i+1 is the
        ' right edge of slot i. Twenty-one entries leave room for index 17, the right edge of slot
        ' 16.
        Dim iPositSums(20) As Integer
        Dim ImageLogo As Bitmap
        Dim g As Graphics = e.Graphics

        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

        If e.PageSettings.Landscape <> bLandscape Then i_PageOffset_H = 0
        ' This must be set before the Select below, because each Init_* routine shares this width
        ' among its slots. Example: a margin width of 1000 gives 1100 in landscape (both offsets)
        ' and 1050 in portrait (right offset only).
        iPrint_MaxBreite = e.MarginBounds.Width + i_PageOffset_H + i_PageOffset_Right

        ' Slot table of the list: grid column per print slot; image slots name "P:" (profile
        ' picture) or "G:" (cut shape) and the grid column holding the picture number.
        Dim dgv As DataGridView
        Dim iSPvisible() As Integer
        Dim iSPGB() As Integer
        Dim sCol() As String
        Dim iGFX_PrintSize As Integer
        Dim bColDone As Boolean = False
        ' Each branch points the shared locals at one list's arrays and grid. Everything after the
        ' Select works only through dgv, iSPvisible, iSPGB, sCol, iGFX_PrintSize and bColDone. Any
        ' type other than 1, 3 or 4 is treated as the cut list.
        Select Case iPrintListType
            Case 1
                bPrintProjectDescription = bPartsList_PrintProjectDescription
                Init_PartsList()
                dgv = frm_sysalio_main.DataGridView_PartList
                iSPvisible = iPartsList_SPvisible : iSPGB = iPartsList_SPGB
                iGFX_PrintSize = iPartsList_GFX_PrintSize
                ' Each sCol entry's index is the print slot and its text is the grid column to
                ' read. An empty entry draws neither a heading nor a cell, but a visible empty
                ' slot still takes width in iPositSums.
                sCol = {"", "C1", "C2", "C3", "C4", "C24", "P:C6", "C10", "C11", "C14", "G:C15", "C17", "C18", "C23", "", "", ""}
            Case 3
                bPrintProjectDescription = bOffCutList_PrintProjectDescription
                Init_OffcutList()
                dgv = frm_sysalio_main.DataGridView_OffcutList
                iSPvisible = iOffCutList_SPvisible : iSPGB = iOffCutList_SPGB
                iGFX_PrintSize = iOffCutList_GFX_PrintSize
                sCol = {"C0", "C11", "P:C2", "C6", "C7", "C8", "C9", "C10", "C12", "", "", "", "", "", "", "", ""}
            Case 4
                bPrintProjectDescription = bOrderList_PrintProjectDescription
                Init_OrderList()
                dgv = frm_sysalio_main.DataGridView_OrderList
                iSPvisible = iOrderList_SPvisible : iSPGB = iOrderList_SPGB
                iGFX_PrintSize = iOrderList_GFX_PrintSize
                sCol = {"", "C1", "C2", "C15", "P:C4", "C8", "C9", "C10", "C12", "C13", "C14", "", "", "", "", "", ""}
            Case Else '2 Zuschnitt, 5 Stange
                bPrintProjectDescription = bCutList_PrintProjectDescription
                Init_CutList()
                ' The layout comes from Init_CutList for both types, and only the grid the rows
                ' are read from differs.
                If iPrintListType = 2 Then dgv = frm_sysalio_main.DataGridView_CutList Else dgv = frm_sysalio_main.DataGridView_CutListBar
                iSPvisible = iCutList_SPvisible : iSPGB = iCutList_SPGB
                iGFX_PrintSize = iCutList_GFX_PrintSize
                sCol = {"C0", "C22", "P:C6", "C10", "C1", "C11", "C14", "G:C15", "C17", "C18", "C2", "C3", "C4", "C19", "C21", "", ""}
                ' Only the cut and bar lists can print the done column, so the other lists leave
                ' bColDone False and skip its heading, shift and line.
                bColDone = bCutList_PrintColDone
        End Select

        ' This is the vertical text offset inside a row. Row heights 16 and 20 from Init_ZH get 3
        ' and 4, and any other iZH gets 13.
        Select Case iZH
            Case 16
                iOffset_ZH = 3
            Case 20
                iOffset_ZH = 4
            Case Else
                iOffset_ZH = 13
        End Select

        'Außenrahmen der Seite
        Dim rectf As New Rectangle(e.MarginBounds.Left - i_PageOffset_H, e.MarginBounds.Top, e.MarginBounds.Width + i_PageOffset_Right + i_PageOffset_H, e.MarginBounds.Height + i_Logo_height)
        g.DrawRectangle(Pens.Black, rectf)

        'Titel
        Using myFont As New Font("Arial", 14, FontStyle.Bold)
            ' For types 1 to 4 the title entry is the list type plus 4, so 1 to 4 read entries 5
            ' to 8 and type 5 reads 9.
            If iPrintListType = 5 Then sTemp = sLX_PrintMenu(9) Else sTemp = sLX_PrintMenu(iPrintListType + 4)
            If e.PageSettings.Landscape Then sTemp = sLX_General(1) & " - " & sTemp
            ' The title is centred on the frame, not the margin box. Example: Left 50, Width 1000,
            ' both offsets 50, title 200 wide: x = 50 + 425 - 25 = 450, so the title runs from 450
            ' to 650 around the frame centre 550.
            g.DrawString(sTemp, myFont, Brushes.Black,
                         e.MarginBounds.Left + CInt((e.MarginBounds.Width + i_PageOffset_Right - g.MeasureString(sTemp, myFont).Width) / 2) - Int(i_PageOffset_H / 2),
                         e.MarginBounds.Top + 18)
        End Using

        ' Logo Rightaligned, max. 100 x 48
        If bPrintLogo Then
            ' Any exception while loading or scaling the file falls back to a built-in image
            ' chosen by bASteel_Pro, so ImageLogo is always set before DrawImage.
            Try
                Using imgFile As Image = Image.FromFile(sLogoFileName)
                    ImageLogo = mdl_basic_ini.AutoSizeImage(imgFile, 100, 48, False)
                End Using
            Catch ex As Exception
                If bASteel_Pro Then ImageLogo = My.Resources.calnovia_white_40x34 Else ImageLogo = My.Resources.lormelin_white_40x29
            End Try
            ' The logo is right-aligned in a 100 by 48 box that starts 58 left of the right
            ' margin, and it is centred vertically. Example: an 80 by 40 logo lands at Right - 38,
            ' Top + 6.
            g.DrawImage(ImageLogo, e.MarginBounds.Right - 58 + 100 - ImageLogo.Width, e.MarginBounds.Top + 2 + CInt(Int((48 - ImageLogo.Height) / 2)))
        End If

        'Überschrift mit Logo Auschlusslinie
        g.DrawLine(Pens.Black, e.MarginBounds.Left - i_PageOffset_H, e.MarginBounds.Top + 54, e.MarginBounds.Right + i_PageOffset_Right, e.MarginBounds.Top + 54)
        ' iLinepos is a height below MarginBounds.Top, starting 4 below the rule at Top + 54.
        ' Print_ProjectDescription and Print_BarHead take it ByRef and push it down past their
        ' blocks.
        iLinepos = 58

        If bPrintProjectDescription Then Print_ProjectDescription(e, iLinepos, i_PageOffset_H, i_PageOffset_Right)

        'Stange: Kopfdaten und Grafik der im Hauptfenster gezeigten Stange
        If iPrintListType = 5 Then Print_BarHead(e, iLinepos, i_PageOffset_H, i_PageOffset_Right)

        'Spaltenpositionen
        iPositSums(0) = 5 - i_PageOffset_H
        For i As Integer = 0 To 16
            If iSPvisible(i) = 1 Then iPositSums(i + 1) = iPositSums(i) + iSPGB(i) Else iPositSums(i + 1) = iPositSums(i)
        Next
        ' As in PrintDocument2: the done column comes first and the other columns move right.
        If bColDone Then
            ' Example: a 30-wide done column starts at -45, and slot 0 then starts at -15 instead
            ' of -45.
            iPositSums(15) = iPositSums(0)
            For i As Integer = 0 To 14
                iPositSums(i) += iSPGB(15)
            Next
        End If

        'Kopfzeile
        rectf = New Rectangle(e.MarginBounds.Left + 1 - i_PageOffset_H, e.MarginBounds.Top + iLinepos, e.MarginBounds.Width - 2 + i_PageOffset_Right + i_PageOffset_H, iZH)
        Using brushBackground As New Drawing2D.LinearGradientBrush(rectf, Color.White, Color.WhiteSmoke, Drawing2D.LinearGradientMode.Vertical)
            g.FillRectangle(brushBackground, rectf)
        End Using
        Using myFont As New Font("Arial", iFontSize, FontStyle.Bold)
            For i As Integer = 0 To 16
                ' Both tests are needed: a visible slot may have no grid column, and Print_Heading
                ' returns an empty heading for the cut list image slot 2.
                If iSPvisible(i) = 1 And sCol(i) <> "" Then
                    sTemp = Print_Heading(dgv, i, sCol(i))
                    ' Shortened as drawn: bold, with the "..." counted.
                    Dim iMaxWidth As Integer = iPositSums(i + 1) - iPositSums(i) - 4
                    If g.MeasureString(sTemp, myFont).Width > iMaxWidth Then
                        ' Characters are dropped from the end until the text plus "..." fits. The
                        ' loop stops at three characters even if that is still too wide, and a
                        ' heading of three characters or fewer never enters the loop but still
                        ' gets "...".
                        For k As Integer = sTemp.Length - 1 To 3 Step -1
                            sTemp = sTemp.Substring(0, k)
                            If g.MeasureString(sTemp & "...", myFont).Width < iMaxWidth Then Exit For
                        Next
                        sTemp = sTemp & "..."
                    End If
                    g.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(i), e.MarginBounds.Top + iLinepos + iOffset_ZH)
                End If
            Next
            ' The done column's heading is not in sCol, so it is drawn here at the moved left edge
            ' iPositSums(15).
            If bColDone Then g.DrawString(sLX_DGV_CutList_Columns(27), myFont, Brushes.Black, e.MarginBounds.Left + iPositSums(15), e.MarginBounds.Top + iLinepos + iOffset_ZH)
        End Using
        iLinepos += iZH
        g.DrawLine(Pens.Gainsboro, e.MarginBounds.Left + 1 - i_PageOffset_H, e.MarginBounds.Top + iLinepos, e.MarginBounds.Right - 1 + i_PageOffset_Right, e.MarginBounds.Top + iLinepos)

        'Zeilen
        Dim y_start As Integer = e.MarginBounds.Top + iLinepos
        Dim y_cf As Integer = y_start
        Dim iRows As Integer = dgv.Rows.Count
        ' The grid's empty new-row line is not a data row and is left out of the count.
        If dgv.AllowUserToAddRows Then iRows -= 1
        ' iPrintResultCounter carries over between pages. Example: 45 rows at 20 per page print
        ' rows 1 to 20, 21 to 40, then 41 to 45, and the loop then stops early on the third page.
        For i As Integer = 1 To iResultsPerPage
            If iPrintResultCounter >= iRows Then Exit For
            iPrintResultCounter += 1
            y_cf = y_start + (i - 1) * iZH
            Dim dgvRow As DataGridViewRow = dgv.Rows(iPrintResultCounter - 1)
            ' The sum row of the result lists starts with "∑:" and is printed bold under a line.
            Dim bSum As Boolean = (dgvRow.Cells(0).Value & "" = "∑:") Or (dgvRow.Cells(1).Value & "" = "∑:")

            ' Even counter values get the shaded background. Because the counter runs over the
            ' whole document, the stripes carry on across page breaks instead of restarting.
            If iPrintResultCounter / 2 = Int(iPrintResultCounter / 2) Then
                rectf = New Rectangle(e.MarginBounds.Left + 1 - i_PageOffset_H, y_cf, e.MarginBounds.Width - 2 + i_PageOffset_Right + i_PageOffset_H, iZH)
                Using brushBackground As New SolidBrush(Color.FromArgb(240, 241, 245))
                    g.FillRectangle(brushBackground, rectf)
                End Using
            End If
            If bSum Then g.DrawLine(Pens.Black, e.MarginBounds.Left - i_PageOffset_H, y_cf, e.MarginBounds.Right + i_PageOffset_Right, y_cf)

            Dim fsRow As FontStyle = FontStyle.Regular
            If bSum Then fsRow = FontStyle.Bold
            Using myFont As New Font("Arial", iFontSize, fsRow)
                For z As Integer = 0 To 16
                    If iSPvisible(z) = 1 And sCol(z) <> "" Then
                        ' A colon marks an image slot. Substring(2) gives the grid column with the
                        ' picture number ("P:C6" gives "C6"), and a leading "G" selects the cut
                        ' shape. The sum row has no picture.
                        If sCol(z).Contains(":") Then
                            If Not bSum Then Print_CellImage(g, dgvRow.Cells(sCol(z).Substring(2)).Value & "", sCol(z).StartsWith("G"), iGFX_PrintSize, e.MarginBounds.Left + iPositSums(z) + 1, y_cf + 3)
                        Else
                            sTemp = Trim(dgvRow.Cells(sCol(z)).Value & "")
                            Dim iWidth As Integer = iPositSums(z + 1) - iPositSums(z)
                            ' ModString is given the slot width less 10 as the room for the text.
                            ModString(e, g, iFontSize, sTemp, iWidth - 10)
                            Dim x As Integer = e.MarginBounds.Left + iPositSums(z)
                            ' Alignment comes from the column's DefaultCellStyle, not the cell.
                            ' Example: a slot at 100 that is 80 wide with text 30 wide:
                            ' right-aligned gives x 145, centred gives 100 + 40 - 15 - 1 = 124,
                            ' and any other alignment stays at 100.
                            Select Case dgv.Columns(sCol(z)).DefaultCellStyle.Alignment
                                Case DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.TopRight, DataGridViewContentAlignment.BottomRight
                                    x = x + iWidth - CInt(g.MeasureString(sTemp, myFont).Width) - 5
                                Case DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.BottomCenter
                                    x = x + Int(iWidth / 2) - CInt(g.MeasureString(sTemp, myFont).Width / 2) - 1
                            End Select
                            g.DrawString(sTemp, myFont, Brushes.Black, x, y_cf + iOffset_ZH)
                        End If
                    End If
                Next
            End Using
        Next

        'Spaltenlinien bis unter die letzte Zeile
        Dim i_Lastline As Integer = y_cf + iZH
        ' Lines start at the heading top and sit 4 units left of each visible slot from 1 up. Slot
        ' 0 gets no line here, only the done column's line below when bColDone is set.
        For z As Integer = 1 To 16
            If iSPvisible(z) = 1 Then g.DrawLine(Pens.Gainsboro, e.MarginBounds.Left + iPositSums(z) - 4, y_start - iZH, e.MarginBounds.Left + iPositSums(z) - 4, i_Lastline)
        Next
        If bColDone Then g.DrawLine(Pens.Gainsboro, e.MarginBounds.Left + iPositSums(0) - 4, y_start - iZH, e.MarginBounds.Left + iPositSums(0) - 4, i_Lastline)

        ' The footer reads iSeite before it is advanced below, so it shows the number of the page
        ' being drawn.
        Print_Footer(e, i_PageOffset_H, i_PageOffset_Right, i_Logo_height)

        If bShareware Then 'NETxxx
            Using myFont As New Font("Arial", 26, FontStyle.Bold)
                sTemp = sLX_General(20) 'NETxxx Free License
                For i As Integer = 0 To 3
                    ' The notice is repeated four times, 180 apart, at Top + 80, 260, 440 and 620.
                    g.DrawString(sTemp, myFont, Brushes.Black, e.MarginBounds.Left + 10, e.MarginBounds.Top + 80 + i * 180)
                Next
            End Using
        End If

        ' The next page starts at the row after the last one printed, because the counter is not
        ' reset between pages.
        If iPrintResultCounter < iRows Then
            iSeite += 1
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Column heading of a print slot. Cut and bar lists use the headings of PrintDocument2, the
    ''' other lists the heading of the grid column (image columns: the picture column).
    ''' </summary>
    Private Function Print_Heading(ByVal dgv As DataGridView, ByVal iSlot As Integer, ByVal sCol As String) As String
        ' Cut and bar list headings are fixed per slot, whatever grid column the slot reads. In
        ' slots 5, 8, 9 and 13 a unit is appended when bCutList_ColUnitVisible for that column is
        ' False.
        If iPrintListType = 2 Or iPrintListType = 5 Then
            Select Case iSlot
                Case 0 : Return sLX_DGV_CutList_Columns(0)
                Case 1 : Return sLX_DGV_CutList_Columns(28)
                Case 2 : Return ""
                Case 3 : Return sLX_DGV_CutList_Columns(10)
                Case 4 : Return sLX_DGV_CutList_Columns(25)
                Case 5 : If Not bCutList_ColUnitVisible(11) Then Return sLX_DGV_CutList_Columns(30) & " [" & sUnit_Length & "]" Else Return sLX_DGV_CutList_Columns(11)
                Case 6 : Return sLX_DGV_CutList_Columns(23)
                Case 7 : Return sLX_DGV_CutList_Columns(22)
                Case 8 : If Not bCutList_ColUnitVisible(17) Then Return sLX_DGV_CutList_Columns(17) & " [°]" Else Return sLX_DGV_CutList_Columns(17)
                Case 9 : If Not bCutList_ColUnitVisible(18) Then Return sLX_DGV_CutList_Columns(18) & " [°]" Else Return sLX_DGV_CutList_Columns(18)
                Case 10 : Return sLX_DGV_CutList_Columns(26)
                Case 11 : Return sLX_DGV_CutList_Columns(29)
                Case 12 : Return sLX_DGV_CutList_Columns(4)
                Case 13 : If Not bCutList_ColUnitVisible(19) Then Return sLX_DGV_CutList_Columns(31) & " [" & sUnit_Mass & "]" Else Return sLX_DGV_CutList_Columns(31)
                ' Slots 14 to 16 all share entry 24. The done column's heading is drawn by
                ' PrintPage itself from entry 27.
                Case Else : Return sLX_DGV_CutList_Columns(24)
            End Select
        End If
        ' An image slot's heading comes from the grid column after its picture column, because the
        ' picture-number column itself is not the one shown.
        Select Case sCol
            Case "P:C6" : Return dgv.Columns("C7").HeaderText
            Case "G:C15" : Return dgv.Columns("C16").HeaderText
            Case "P:C2" : Return dgv.Columns("C3").HeaderText
            Case "P:C4" : Return dgv.Columns("C5").HeaderText
        End Select
        Return dgv.Columns(sCol).HeaderText
    End Function

    ''' <summary>
    ''' Profile picture (P_Bitmap) or cut shape (G_Bitmap) of a row, in the print size of
    ''' PrintDocument2: profile 48/64, cut shape 64/96, else the 32 px bitmap itself. Numbers
    ''' outside "0".."999" (as in the grids' CellFormatting) draw nothing.
    ''' </summary>
    Private Sub Print_CellImage(ByVal g As Graphics, ByVal sNr As String, ByVal bCutShape As Boolean, ByVal iGFX_PrintSize As Integer, ByVal x As Integer, ByVal y As Integer)
        ' This is a text comparison, not a numeric one: "12" lies between "0" and "999" and
        ' passes, while "9999" sorts after "999" and is skipped.
        If sNr = "" Or Not (sNr >= "0" AndAlso sNr <= "999") Then Exit Sub
        Dim Zeichen_bmp As Bitmap
        If bCutShape Then Zeichen_bmp = G_Bitmap(Val(sNr)) Else Zeichen_bmp = P_Bitmap(Val(sNr))
        If Zeichen_bmp Is Nothing Then Exit Sub
        Select Case iGFX_PrintSize
            Case 1
                ' Sizes 1 and 2 draw a stretched copy. Any other size draws the stored bitmap
                ' unchanged.
                If bCutShape Then Zeichen_bmp = mdl_basic_ini.AutoStretchImage(Zeichen_bmp, 64) Else Zeichen_bmp = mdl_basic_ini.AutoStretchImage(Zeichen_bmp, 48)
            Case 2
                If bCutShape Then Zeichen_bmp = mdl_basic_ini.AutoStretchImage(Zeichen_bmp, 96) Else Zeichen_bmp = mdl_basic_ini.AutoStretchImage(Zeichen_bmp, 64)
        End Select
        g.DrawImage(Zeichen_bmp, x, y)
        ' Only the stretched copy of sizes 1 and 2 belongs to this row; P_Bitmap and G_Bitmap stay.
        If iGFX_PrintSize = 1 Or iGFX_PrintSize = 2 Then Zeichen_bmp.Dispose()
    End Sub

    ''' <summary>
    ''' Project description block of PrintDocument2 (standard version): labels sLX_PDescr(2..8),
    ''' values sPDescr(0..6), three columns in landscape, one wide column in portrait. With
    ''' bASteel_Pro and bASteel_Override_PD the AS project data take its place as in PrintDocument2:
    ''' the fields switched on in sAS_PD_Print fill the slots in order (landscape three columns of
    ''' three, portrait six rows and three beside them).
    ''' </summary>
    Private Sub Print_ProjectDescription(ByVal e As PrintPageEventArgs, ByRef iLinepos As Integer, ByVal i_PageOffset_H As Integer, ByVal i_PageOffset_Right As Integer)
        Dim g As Graphics = e.Graphics
        Dim x0 As Integer = e.MarginBounds.Left - i_PageOffset_H
        Dim rectProjDesc As New Rectangle(x0 + 1, e.MarginBounds.Top + iLinepos - 3, e.MarginBounds.Width - 2 + i_PageOffset_Right + i_PageOffset_H, 20)
        Using brushBackground As New Drawing2D.LinearGradientBrush(rectProjDesc, Color.WhiteSmoke, Color.Gainsboro, Drawing2D.LinearGradientMode.Vertical)
            g.FillRectangle(brushBackground, rectProjDesc)
        End Using
        Dim bAS As Boolean = bASteel_Pro And bASteel_Override_PD
        ' sLX_PDescr(1) is the title unless the AS override is on. With the override, the first
        ' character of sAS_PD_Print picks a title made of field 1's label and value, or label 1
        ' alone.
        Dim sTemp As String = sLX_PDescr(1)
        If bAS Then
            If Val(sAS_PD_Print.Substring(0, 1)) = 1 Then
                sTemp = sLX_AS_ProjectData(15) & ":  " & sASteel_Import_PD(1)
                ' The title with its value is shortened to a wider limit in landscape (1020) than
                ' in portrait (620).
                If e.PageSettings.Landscape Then ModString(e, g, 10, sTemp, 1020) Else ModString(e, g, 10, sTemp, 620)
            Else
                sTemp = sLX_AS_ProjectData(1)
            End If
        End If
        Using myFont2 As New Font("Arial", 10, FontStyle.Bold)
            g.DrawString(sTemp, myFont2, Brushes.Black, x0 + 10, e.MarginBounds.Top + iLinepos)
        End Using

        ' Label, value sPDescr index, label x, value x, row, max. length
        Dim iTab(,) As Integer
        Dim iHeight As Integer
        Dim iFont As Integer
        If e.PageSettings.Landscape Then
            ' Landscape places three columns at x 10, 400 and 700, with rows 0 to 2 in each.
            iTab = {{2, 0, 10, 100, 0, 46}, {3, 1, 10, 100, 1, 46}, {8, 6, 10, 100, 2, 46}, {4, 2, 400, 490, 0, 31}, {5, 3, 400, 490, 1, 31}, {7, 5, 400, 490, 2, 96}, {6, 4, 700, 790, 0, 46}}
            iHeight = 68
            iFont = 8
        Else
            ' Portrait uses one column of rows 0 to 5, except field 5, which shares row 3 at x
            ' 380. Hence the taller band, 114 against 68.
            iTab = {{2, 0, 10, 110, 0, 66}, {3, 1, 10, 110, 1, 66}, {8, 6, 10, 110, 2, 66}, {4, 2, 10, 110, 3, 36}, {5, 3, 380, 440, 3, 31}, {6, 4, 10, 110, 4, 66}, {7, 5, 10, 110, 5, 86}}
            iHeight = 114
            iFont = 9
        End If
        If bAS Then iFont = 8
        Using myFont2 As New Font("Arial", iFont, FontStyle.Regular)
            If bAS Then
                ' Field i (2..10) is printed when character i of sAS_PD_Print is 1, label 130 left of the value.
                Dim iSlot As Integer = 0
                For i As Integer = 2 To 10
                    ' Character i of sAS_PD_Print (1-based) switches field i. Val gives 0 for a
                    ' non-digit, so anything but a leading 1 leaves the field out and takes no
                    ' slot.
                    If Val(sAS_PD_Print.Substring(i - 1, 1)) = 1 Then
                        Dim iCol, iRow, iMax As Integer
                        If e.PageSettings.Landscape Then
                            ' Landscape fills columns of three, 357 apart: iSlot 4 goes to column
                            ' 357, row 1. Portrait fills rows 0 to 5 in the first column, then
                            ' column 337, so iSlot 8 goes to row 2 there.
                            iCol = Int(iSlot / 3) * 357 : iRow = iSlot Mod 3 : iMax = 210
                        ElseIf iSlot > 5 Then
                            iCol = 337 : iRow = iSlot - 6 : iMax = 190
                        Else
                            iCol = 0 : iRow = iSlot : iMax = 190
                        End If
                        iSlot += 1
                        ' Each row is 15 high and starts 21 below iLinepos. Row 2 is drawn at Top
                        ' + iLinepos + 51.
                        Dim y As Integer = e.MarginBounds.Top + iLinepos + 10 + iRow * 15 + 11
                        g.DrawString(sLX_AS_ProjectData(i + 1), myFont2, Brushes.Black, x0 + 10 + iCol, y)
                        sTemp = sASteel_Import_PD(i)
                        ModString(e, g, 8, sTemp, iMax)
                        g.DrawString(sTemp, myFont2, Brushes.Black, x0 + 140 + iCol, y)
                    End If
                Next
            Else
                For k As Integer = 0 To iTab.GetUpperBound(0)
                    Dim y As Integer = e.MarginBounds.Top + iLinepos + 10 + iTab(k, 4) * 15 + 11
                    g.DrawString(sLX_PDescr(iTab(k, 0)), myFont2, Brushes.Black, x0 + iTab(k, 2), y)
                    sTemp = Trim(sPDescr(iTab(k, 1)) & "")
                    If sTemp = "" Then sTemp = "-"
                    sTemp = Replace(sTemp, Chr(10), "")
                    ' A value over the limit keeps limit - 1 characters plus "...". Example: limit
                    ' 46 and 50 characters give 45 characters and "...".
                    If sTemp.Length > iTab(k, 5) Then sTemp = sTemp.Substring(0, iTab(k, 5) - 1) & "..."
                    g.DrawString(sTemp, myFont2, Brushes.Black, x0 + iTab(k, 3), y)
                Next
            End If
        End Using
        g.DrawLine(Pens.Black, x0, e.MarginBounds.Top + iLinepos + iHeight, e.MarginBounds.Right + i_PageOffset_Right, e.MarginBounds.Top + iLinepos + iHeight)
        ' The next block starts 4 below the closing rule: 72 below the band's top in landscape and
        ' 118 in portrait.
        iLinepos += iHeight + 4
    End Sub

    ''' <summary>
    ''' Bar data (labels of the main window's bar panel) and the bar graphic stretched to the page
    ''' width, two rows as in PrintDocument2.
    ''' </summary>
    Private Sub Print_BarHead(ByVal e As PrintPageEventArgs, ByRef iLinepos As Integer, ByVal i_PageOffset_H As Integer, ByVal i_PageOffset_Right As Integer)
        Dim g As Graphics = e.Graphics
        Dim x0 As Integer = e.MarginBounds.Left - i_PageOffset_H
        With frm_sysalio_main
            Dim sBar As String
            ' bCutListBar_Sum picks the summed bar text instead of the current bar's text.
            If bCutListBar_Sum Then sBar = .Label_ActualBar_Sum_Text.Text Else sBar = .Label_ActualBar_Text.Text
            ' Each row holds a label, a value, an x offset and a y offset. The six fields form
            ' three columns of two rows, at heights 2 and 17.
            Dim sField(,) As String = {
                {.Label_HZ.Text, .Label_HZ_Text.Text, "10", "2"},
                {.Label_ActualBar.Text, sBar, "10", "17"},
                {.Label_BarLength.Text, .Label_BarLength_Text.Text & " " & .ULabel_BarLength.Text, "500", "2"},
                {sLX_Main_CutList(25), .Label_Cuttings_Text.Text, "500", "17"},
                {.Label_Offcut.Text, .Label_Offcut_Text.Text & " " & .ULabel_Offcut.Text, "700", "2"},
                {.Label_Efficiency.Text, .Label_Efficiency_Text.Text & " " & .ULabel_Efficiency.Text, "700", "17"}}
            Using myFont As New Font("Arial", 8, FontStyle.Regular)
                For k As Integer = 0 To sField.GetUpperBound(0)
                    Dim x As Integer = x0 + CInt(sField(k, 2))
                    ' Landscape moves the second and third columns 150 to the right. Values in the
                    ' first column start 120 right of their label, the others 90.
                    If e.PageSettings.Landscape And k > 1 Then x = x + 150
                    Dim sTemp As String = Trim(sField(k, 1))
                    If sTemp = "" Then sTemp = "-"
                    ' Values over 66 characters keep 65 and get "...".
                    If sTemp.Length > 66 Then sTemp = sTemp.Substring(0, 65) & "..."
                    g.DrawString(sField(k, 0), myFont, Brushes.Black, x, e.MarginBounds.Top + iLinepos + CInt(sField(k, 3)))
                    If k < 2 Then x = x + 30
                    g.DrawString(sTemp, myFont, Brushes.Black, x + 90, e.MarginBounds.Top + iLinepos + CInt(sField(k, 3)))
                Next
            End Using
            ' The block takes three row heights in all: the data rows, then the bar graphic
            ' between two rules. Example: iZH 20 moves iLinepos down by 60.
            iLinepos += iZH
            g.DrawLine(Pens.Black, x0, e.MarginBounds.Top + iLinepos + iZH - 4, e.MarginBounds.Right + i_PageOffset_Right, e.MarginBounds.Top + iLinepos + iZH - 4)
            iLinepos += iZH
            Dim imgBar As Image
            ' Landscape and portrait each draw their own bar image from the main window. Without
            ' an image, only the rules are drawn.
            If e.PageSettings.Landscape Then imgBar = .PictureBox_Bar_Q.Image Else imgBar = .PictureBox_Bar_H.Image
            If imgBar IsNot Nothing Then
                g.DrawImage(mdl_basic_ini.AutoStretchImage_Bar(imgBar, e.MarginBounds.Width + i_PageOffset_Right + i_PageOffset_H - 2, iZH), x0 + 1, e.MarginBounds.Top + iLinepos - 3)
            End If
            g.DrawLine(Pens.Black, x0, e.MarginBounds.Top + iLinepos + iZH - 2, e.MarginBounds.Right + i_PageOffset_Right, e.MarginBounds.Top + iLinepos + iZH - 2)
            iLinepos += iZH
        End With
    End Sub

    ''' <summary>
    ''' Footer of both list pages (PrintDocument1 and PrintDocument2): rule, version, print date,
    ''' file, page x of y; the shareware version prints its notice above the page number. With
    ''' i_Logo_height 43 the lines are at Top + Height + 7, + 19 and + 31, below the rule at
    ''' Top + Height + 3.
    ''' </summary>
    Private Sub Print_Footer(ByVal e As PrintPageEventArgs, ByVal i_PageOffset_H As Integer, ByVal i_PageOffset_Right As Integer, ByVal i_Logo_height As Integer)
        Dim g As Graphics = e.Graphics
        ' yF is the bottom edge of the outer frame drawn in PrintPage, so the footer sits in the
        ' extra i_Logo_height below the margin box.
        Dim yF As Integer = e.MarginBounds.Top + e.MarginBounds.Height + i_Logo_height
        g.DrawLine(Pens.Black, e.MarginBounds.Left - i_PageOffset_H, yF - 40, e.MarginBounds.Right + i_PageOffset_Right, yF - 40)
        Using myFont3 As New Font("Arial", 6, FontStyle.Regular)
            Dim sTemp As String
            g.DrawString(sLX_PrintProject(3) & Application.ProductVersion, myFont3, Brushes.Black, e.MarginBounds.Left + 10 - i_PageOffset_H, yF - 36)
            g.DrawString(sLX_PrintProject(4) & Now.ToLongDateString & "   " & Now.ToLongTimeString, myFont3, Brushes.Black, e.MarginBounds.Left + 10 - i_PageOffset_H, yF - 24)
            g.DrawString(sLX_PrintProject(2) & sSYSALIO_FileNameFull, myFont3, Brushes.Black, e.MarginBounds.Left + 10 - i_PageOffset_H, yF - 12)
            sTemp = sLX_PrintProject(5) & CStr(iSeite) & sLX_PrintProject(6) & CStr(iSeitenAnz) 'NETxxx Seite X von X
            ' Val returns 0 for a licence number that does not start with digits, so such a
            ' number also takes this first branch unless shareware is set.
            If (Val(mdl_basic_ini.sLicNr) < 71 And bShareware = False) Then
                ' In this branch only the page number is printed. The other two also print a
                ' notice line above it and move both lines further left.
                g.DrawString(sTemp, myFont3, Brushes.Black, e.MarginBounds.Left + 510 + i_PageOffset_Right, yF - 24)
            ElseIf bShareware Then
                g.DrawString(sLX_General(20), myFont3, Brushes.Black, e.MarginBounds.Left + 450 + i_PageOffset_Right - Int(i_PageOffset_H / 2), yF - 36)
                g.DrawString(sTemp, myFont3, Brushes.Black, e.MarginBounds.Left + 450 + i_PageOffset_Right - Int(i_PageOffset_H / 2), yF - 24)
            Else
                g.DrawString(sLX_General(16), myFont3, Brushes.Black, e.MarginBounds.Left + 480 + i_PageOffset_Right - Int(i_PageOffset_H / 2), yF - 36)
                g.DrawString(sTemp, myFont3, Brushes.Black, e.MarginBounds.Left + 480 + i_PageOffset_Right - Int(i_PageOffset_H / 2), yF - 24)
            End If
        End Using
    End Sub

End Class

Imports System.Drawing.Printing

'Lists are printed through frm_sysalio_print's PrintPage code onto a bitmap page.
Module Test_Print

    'Prints one page of the list iPrintListType (A4 landscape, 100 dpi) and returns it.
    Private Function Print_Page(ByVal f As frm_sysalio_print, ByRef bMore As Boolean, Optional ByVal sHandler As String = "PrintDocument1_PrintPage") As Drawing.Bitmap
        Dim bmp As New Drawing.Bitmap(1169, 827)
        Using g As Drawing.Graphics = Drawing.Graphics.FromImage(bmp)
            g.Clear(Drawing.Color.White)
            Dim ps As New PageSettings()
            ps.Landscape = True
            Dim e As New PrintPageEventArgs(g, New Drawing.Rectangle(100, 100, 969, 627), New Drawing.Rectangle(0, 0, 1169, 827), ps)
            Run(f, sHandler, Nothing, e)
            bMore = e.HasMorePages
            Check(Graphics_Usable(g), sHandler & ": the page Graphics stays open for the print controller")
        End Using
        Return bmp
    End Function

    'The print controller ends the page with the page's Graphics (Mono loses or crashes the job if it was disposed).
    Private Function Graphics_Usable(ByVal g As Drawing.Graphics) As Boolean
        Try
            g.DrawLine(Drawing.Pens.White, 0, 0, 1, 1)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    'Number of pixel rows with dark pixels between y1 and y2 in the column band x1..x2.
    Private Function Ink_Rows(ByVal bmp As Drawing.Bitmap, ByVal x1 As Integer, ByVal x2 As Integer, ByVal y1 As Integer, ByVal y2 As Integer) As Integer
        Dim n As Integer = 0
        For y As Integer = y1 To y2
            For x As Integer = x1 To x2
                If bmp.GetPixel(x, y).GetBrightness() < 0.5 Then n += 1 : Exit For
            Next
        Next
        Return n
    End Function

    Private Function Main_Form() As frm_sysalio_main
        Fresh_Folders("print")
        Start_Init()
        Grid_ColWidths(80, iPartsList_ColWidth)
        Grid_ColWidths(60, iCutList_ColWidth, iOffCutList_ColWidth, iOrderList_ColWidth)
        Return Global.sysalio.My.MyProject.Forms.frm_sysalio_main
    End Function

    'iCount parts in the main window's parts list, the parts list chosen for printing.
    Private Function PartsList_Printed(ByVal iCount As Integer) As frm_sysalio_main
        Dim fMain As frm_sysalio_main = Main_Form()
        For i As Integer = 1 To iCount
            Part_Set(i, 2, "1", (1000 + i).ToString)
        Next
        iPartsList_Count = iCount
        fMain.Fill_DGV_PartsList()
        iPrintListType = 1
        Return fMain
    End Function

    Public Sub Test_Print_PartsList()
        Dim fMain As frm_sysalio_main = PartsList_Printed(30)
        Check(bShareware, "unregistered program")
        Check(fMain.DataGridView_PartList.Rows.Count = 30, "30 parts in the grid")

        bPartsList_PrintProjectDescription = False
        iPartsList_PrintFont = 1
        iPartsList_GFX_PrintSize = 0
        Dim f As New frm_sysalio_print
        Run(f, "PrintDocument1_BeginPrint", Nothing, New PrintEventArgs())
        Dim bMore As Boolean
        Dim bmp1 As Drawing.Bitmap = Print_Page(f, bMore)
        bmp1.Save(IO.Path.Combine(IO.Path.GetTempPath(), "sysalio_tests", "print", "page1.png"))
        Check(iPrintResultCounter = iResultsPerPage And iResultsPerPage < 30, "page 1 holds iResultsPerPage rows, got " & iPrintResultCounter)
        ' Length column: right half of the page below the headings carries one text line per row.
        Dim iInk As Integer = Ink_Rows(bmp1, 60, 1110, 140, 760)
        Check(iInk > iResultsPerPage * 6, "rows drawn on page 1, ink rows " & iInk)
        Dim iPages As Integer = 1
        Do While bMore And iPages < 10
            Print_Page(f, bMore)
            iPages += 1
        Loop
        Check(iPrintResultCounter = 30 And iPages = iSeitenAnz And iSeite = iSeitenAnz, "the list ends on page iSeitenAnz, got " & iPages & " of " & iSeitenAnz)
    End Sub

    'Calculated from Test_CutCalc's input (two groups on 6000 bars); each result view printed as Button_Print_CutList
    'chooses it: 2 cut list, 3 offcut list, 4 order list, 5 the bar shown (PrintDocument1) and all bars (PrintDocument2).
    Public Sub Test_Print_CutLists()
        Dim fMain As frm_sysalio_main = Main_Form()
        CutCalc_Input(1)
        fMain.Fill_DGV_PartsList()
        bCutListBar_Sum = True
        bCutList_ShowSum = True
        fMain.TextBox_Stck_PL.Text = "1"
        Run(fMain, "Button_Calc_Click")
        Check(iCutList_Count = 12, "12 cuts")

        For Each iType As Integer In {2, 3, 4, 5}
            iCutListViewMode = iType - 1
            Run(fMain, "CutList_ViewManager")
            iPrintListType = iType
            Dim f As New frm_sysalio_print
            f.RadioButton1.Checked = True
            Run(f, "PrintDocument1_BeginPrint", Nothing, New PrintEventArgs())
            Dim bMore As Boolean
            Dim bmp As Drawing.Bitmap = Print_Page(f, bMore)
            bmp.Save(IO.Path.Combine(IO.Path.GetTempPath(), "sysalio_tests", "print", "list" & iType & ".png"))
            Dim iPages As Integer = 1
            Do While bMore And iPages < 10
                Print_Page(f, bMore)
                iPages += 1
            Loop
            Dim dgv As DataGridView = {fMain.DataGridView_CutList, fMain.DataGridView_OffcutList, fMain.DataGridView_OrderList, fMain.DataGridView_CutListBar}(iType - 2)
            Check(iPrintResultCounter = dgv.Rows.Count And dgv.Rows.Count > 1 And iSeite = iPages, "list " & iType & ": all " & dgv.Rows.Count & " rows printed, got " & iPrintResultCounter)
            Dim iInk As Integer = Ink_Rows(bmp, 60, 1110, 160, 700)
            Check(iInk > dgv.Rows.Count * 6, "list " & iType & ": rows drawn, ink rows " & iInk)
        Next

        'The print data of the bar shown: its offcut and efficiency as the bar view shows them.
        fMain.Create_CLB_PrintData()
        Check(sCLB_AddInfo(6) = fMain.Label_Offcut_Text.Text & " " & sUnit_Length, "offcut " & sCLB_AddInfo(6) & ", bar view " & fMain.Label_Offcut_Text.Text)
        Check(Math.Abs(Val(Replace(Replace(sCLB_AddInfo(7), " %", ""), ",", ".")) - Val(Replace(fMain.Label_Efficiency_Text.Text, ",", "."))) < 0.01, "efficiency " & sCLB_AddInfo(7) & ", bar view " & fMain.Label_Efficiency_Text.Text)

        'All bars of the shown product (summary mode, PrintDocument2), one scheme a page.
        Dim f2 As New frm_sysalio_print
        Run(fMain, "Bitmap_Loader")
        Run(f2, "Init_ZH")
        iSeite = 1 : iPrintResultCounter = 0
        iCLB_Sum_StangenAnz_Counter = 0 : bPrint_NextBar = True : iCLB_Sum_Bar_Pointer_Old = iCLB_Sum_Bar_Pointer
        Dim bMore2 As Boolean
        Dim bmp2 As Drawing.Bitmap = Print_Page(f2, bMore2, "PrintDocument2_PrintPage")
        Check(Ink_Rows(bmp2, 60, 1110, 160, 700) > 20, "summary page: rows drawn")
    End Sub

    'Bar view left to right: a 3 mm part is narrower than a pixel of the bar picture, the bar is still drawn
    'and printed (type 5).
    Public Sub Test_Print_Bar_TinyPiece()
        Dim fMain As frm_sysalio_main = Main_Form()
        CutCalc_Input(1)
        Part_Set(2, 1, "1", "3")
        fMain.Fill_DGV_PartsList()
        iCutListViewMode = 4 : bBar_GFX_RL = False
        fMain.TextBox_Stck_PL.Text = "1"
        Run(fMain, "Button_Calc_Click")
        iPrintListType = 5
        Dim f As New frm_sysalio_print
        f.RadioButton1.Checked = True
        Run(f, "PrintDocument1_BeginPrint", Nothing, New PrintEventArgs())
        Check(Ink_Rows(Print_Page(f, False), 60, 1110, 160, 700) > 20, "bar with a 3 mm part printed")
    End Sub

    'A calculator report (area calculator, a rectangle) as its print button prints it.
    Public Sub Test_Print_Report_Area()
        Fresh_Folders("print_report")
        Start_Init()
        iAreaCalc_Unit_L_Pointer = 2 : iAreaCalc_Unit_A_Pointer = 4 : iAreaCalc_Unit_Ages_Pointer = 4
        iAreaCalc_Auswahl = 0 : iAreaCalc_Dec = 0
        Dim fArea As Form_SYSALIO_AreaCalc = Global.sysalio.My.MyProject.Forms.Form_SYSALIO_AreaCalc
        fArea.Show()
        fArea.RadioButton_Area1.Checked = True
        fArea.TextBox_Inp1.Text = "2000" : fArea.TextBox_Inp2.Text = "1000"
        Run(fArea, "Calc_Area")
        iPrintReport_Type = 3
        Dim f As New Form_SYSALIO_Print_Reports
        Dim bmp As New Drawing.Bitmap(850, 1100)
        Using g As Drawing.Graphics = Drawing.Graphics.FromImage(bmp)
            g.Clear(Drawing.Color.White)
            Dim e As New PrintPageEventArgs(g, New Drawing.Rectangle(100, 100, 650, 900), New Drawing.Rectangle(0, 0, 850, 1100), New PageSettings())
            Run(f, "PrintDocument1_PrintPage", Nothing, e)
            Check(Graphics_Usable(g), "report: the page Graphics stays open for the print controller")
        End Using
        bmp.Save(IO.Path.Combine(IO.Path.GetTempPath(), "sysalio_tests", "print_report", "area.png"))
        'Value column of the inputs and results (right-aligned before x = 380).
        Dim iInk As Integer = Ink_Rows(bmp, 300, 375, 140, 500)
        Check(iInk > 8 * 6, "inputs and five results drawn, ink rows " & iInk)
        fArea.Close()
    End Sub

    'The preview of the parts list (landscape) shows the whole page; Mono's preview pages are portrait.
    Public Sub Test_Print_Preview_Landscape()
        PartsList_Printed(4)
        Dim f As New frm_sysalio_print
        Run(f, "Init_ZH")
        f.PrintDocument1.DefaultPageSettings.Landscape = True
        Dim pc As New PreviewPrintController()
        f.PrintDocument1.PrintController = pc
        f.PrintDocument1.Print()
        Dim bmp As Drawing.Bitmap = pc.GetPreviewPageInfo()(0).Image
        bmp.Save(IO.Path.Combine(IO.Path.GetTempPath(), "sysalio_tests", "print", "preview.png"))
        'The frame's right edge (at 1119 of the page's 1169 units) is a line down the preview page.
        Dim xRight As Integer = CInt(bmp.Width * 1119 / 1169)
        Dim iInk As Integer = Ink_Rows(bmp, xRight - 3, xRight + 3, 0, bmp.Height - 1)
        Check(iInk > bmp.Width / 2, "the frame's right edge on the preview page, ink rows " & iInk & " of " & bmp.Width & "x" & bmp.Height)
    End Sub

    'Shortened column headings stay inside their columns (measured bold, with the "...").
    Public Sub Test_Print_Headings_Fit()
        PartsList_Printed(1)
        bPartsList_PrintProjectDescription = False
        Dim bmp As Drawing.Bitmap
        Dim bShareware_Old As Boolean = bShareware
        bShareware = False   'no watermark over the headings
        Try
            bmp = Print_Page(New frm_sysalio_print, False)
        Finally
            bShareware = bShareware_Old
        End Try
        'The last 3 units of each column (the separator sits 4 before the next column) carry no heading ink.
        Dim x As Integer = 100 + 5 - 50
        For i As Integer = 1 To 13
            If iPartsList_SPvisible(i) = 1 Then
                x += iPartsList_SPGB(i)
                Check(Ink_Rows(bmp, x - 3, x - 1, 158, 158 + iZH - 1) = 0, "heading of print slot " & i & " ends inside its column")
            End If
        Next
    End Sub

    'With the AS project data in place of the description, the list page prints the fields switched on
    'in sAS_PD_Print in slot order (landscape: slot 7 is row 1 of the third column, value at 140 + 714).
    Public Sub Test_Print_ASProjectData()
        PartsList_Printed(1)
        bPartsList_PrintProjectDescription = True
        For i As Integer = 1 To 10
            sASteel_Import_PD(i) = "Feld " & i & " mit langem Inhalt"
        Next
        sASteel_Import_PD(8) = "-"
        sAS_PD_Print = "1011111111"   'field 2 off: field 9 moves into slot 7, which field 8 ("-") takes with field 2 on
        Dim bmp As Drawing.Bitmap
        Dim bPro_Old As Boolean = bASteel_Pro
        Dim bOverride_Old As Boolean = bASteel_Override_PD
        bASteel_Pro = True : bASteel_Override_PD = True
        Try
            bmp = Print_Page(New frm_sysalio_print, False)
        Finally
            bASteel_Pro = bPro_Old : bASteel_Override_PD = bOverride_Old
        End Try
        Check(Ink_Rows(bmp, 50 + 140 + 714 + 20, 1100, 179, 192) > 5, "field 9 printed in slot 7")
    End Sub

End Module

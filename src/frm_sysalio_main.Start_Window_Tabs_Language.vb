Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

#Region "Start und Ende"

    ''' <summary>
    ''' The program start: data and settings first (Start_Init), then the window. The intro shows
    ''' as a splash once the main window is on screen, because it reads the licence and edition
    ''' state that the start sets.
    ''' </summary>
    Private Sub frm_sysalio_main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        bStart = True
        Start_Init()

        Color_Init()
        Bitmap_Loader()
        Language_Set()
        TB_Init()

        iFormBorderWidth = 2
        iFormBorderTolerance = 6
        iFormCornerTolerance = 16
        iForm_Width_Min = 800
        iForm_Height_Min = 500
        If iMainWindow_width < iForm_Width_Min Then iMainWindow_width = 1280
        If iMainWindow_height < iForm_Height_Min Then iMainWindow_height = 800
        Dim rScreen As Rectangle = Screen.PrimaryScreen.WorkingArea
        Me.Size = New Size(iMainWindow_width, iMainWindow_height)
        If Me.Width > rScreen.Width Then Me.Width = rScreen.Width
        If Me.Height > rScreen.Height Then Me.Height = rScreen.Height
        Me.Location = New Point(rScreen.Left + (rScreen.Width - Me.Width) \ 2, rScreen.Top + (rScreen.Height - Me.Height) \ 2)
        rBoundsRestore = Me.Bounds
        If bMainWindow_maximized Then Me.Bounds = rScreen

        ' Timer1 flashes the trial label between these two colours.
        Label_SW.Visible = bShareware
        Label_SW.ForeColor = Color.Orange
        Label_SW.Left = RadioButton_Help.Right + 20
        ' Only the unregistered program offers the activation (the designer shows the button).
        Button_Activate.Visible = bShareware
        ' Sized by its text like the other status labels (Mono draws no line that its fixed
        ' height cuts).
        Label_SB_Mass_Price.AutoSize = True

        Fill_DGV_PartsList()
        DGV_Reset()
        TB_Manager()

        Ini_Save(sAppDataFolder & "\PreCut\sysalio.ini")
    End Sub

    Private Sub frm_sysalio_main_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        frm_sysalio_intro.ShowDialog()
        If bLoadLast And Len(sRecent4(0)) > 7 Then Project_Open(sRecent4(0))
        bStart = False
        ' "Update automatically at start" of the exchange-rate dialog: the form's own update (with
        ' its message when the download fails), kept in the rates file like the dialog's Apply.
        If bUpdate_ExchangeRates Then
            frm_sysalio_exchange_rates.ECB_Update()
            If Not bExchangeRates_UpdateError Then
                Currencies_Save(sAppDataFolder & "\PreCut\currencies.rdb")
                Fill_DGV_PartsList()
            End If
        End If
        ' "Check for a new version at program start": the Help tab's check, which here reports
        ' only a newer version (bUpdateCheck_manuell False).
        If bSetAutoUpdateCheck Then
            bUpdateCheck_manuell = False
            bUpdateCheck_ShowMessage = True
            WebBrowser1.Navigate("https://www.lormelin.example/version/sysalio4.php?v=" & sVC_Content)
        End If
    End Sub

    Private Sub frm_sysalio_main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not Project_SaveQuestion() Then
            e.Cancel = True
            Exit Sub
        End If
        If bMainWindow_maximized Then
            iMainWindow_width = rBoundsRestore.Width
            iMainWindow_height = rBoundsRestore.Height
        ElseIf Me.WindowState = FormWindowState.Normal Then
            iMainWindow_width = Me.Width
            iMainWindow_height = Me.Height
        End If
        Ini_Save(sAppDataFolder & "\PreCut\sysalio.ini")
        Project_Close()
    End Sub

#End Region

#Region "Fenster"

    Private Sub Label_W_End_Click(sender As Object, e As EventArgs) Handles Label_W_End.Click
        Me.Close()
    End Sub

    Private Sub Label_W_Min_Click(sender As Object, e As EventArgs) Handles Label_W_Min.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ' Maximised by hand, as Mono leaves WindowState to a window manager and reads it back as
    ' Normal: the window fills the working area and keeps its bounds to restore.
    Private rBoundsRestore As Rectangle

    Private Sub Label_W_Max_Click(sender As Object, e As EventArgs) Handles Label_W_Max.Click
        If bMainWindow_maximized Then
            bMainWindow_maximized = False
            Me.Bounds = rBoundsRestore
        Else
            rBoundsRestore = Me.Bounds
            bMainWindow_maximized = True
            Me.Bounds = Screen.FromControl(Me).WorkingArea
        End If
    End Sub

    ''' <summary>Stretches the window to the full height of the screen.</summary>
    Private Sub Label_W_Expand_Click(sender As Object, e As EventArgs) Handles Label_W_Expand.Click
        Dim rScreen As Rectangle = Screen.FromControl(Me).WorkingArea
        If bMainWindow_maximized Then Label_W_Max_Click(sender, e)
        Me.Top = rScreen.Top
        Me.Height = rScreen.Height
    End Sub

    Private Sub Label_W_Pos_Click(sender As Object, e As EventArgs) Handles Label_W_Pos.Click
        ComboBox_W_Pos.DroppedDown = True
    End Sub

    ''' <summary>Places the window on the left half, the right half or in the middle of the screen.</summary>
    Private Sub ComboBox_W_Pos_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox_W_Pos.SelectionChangeCommitted
        Dim rScreen As Rectangle = Screen.FromControl(Me).WorkingArea
        Dim iHalf As Integer = rScreen.Width \ 2
        If iHalf < iForm_Width_Min Then iHalf = iForm_Width_Min
        If bMainWindow_maximized Then Label_W_Max_Click(sender, e)
        Select Case ComboBox_W_Pos.SelectedIndex
            Case 0
                Me.Bounds = New Rectangle(rScreen.Left, rScreen.Top, iHalf, rScreen.Height)
            Case 1
                Me.Bounds = New Rectangle(rScreen.Right - iHalf, rScreen.Top, iHalf, rScreen.Height)
            Case 2
                Me.Location = New Point(rScreen.Left + (rScreen.Width - Me.Width) \ 2, rScreen.Top + (rScreen.Height - Me.Height) \ 2)
        End Select
        Button_Focus.Focus()
    End Sub

    Private Sub ComboBox_W_Pos_Recent4_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_W_Pos.DrawItem, ComboBox_Recent4.DrawItem
        Dim cmb As ComboBox = CType(sender, ComboBox)
        e.DrawBackground()
        If e.Index >= 0 Then TextRenderer.DrawText(e.Graphics, cmb.Items(e.Index).ToString, cmb.Font, e.Bounds, e.ForeColor, TextFormatFlags.VerticalCenter)
    End Sub

    ' Moving by the top bar and resizing by the window edges, with the mouse captured by the
    ' control that was pressed (the user32 calls of the Windows version do not exist here).
    Private pMouseDown As Point
    Private rBoundsDown As Rectangle

    Private Sub Panel_Top_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Top.MouseDown, Label_Top.MouseDown, Panel_TB_Top.MouseDown, Me.MouseDown
        If e.Button <> MouseButtons.Left Then Exit Sub
        pMouseDown = CType(sender, Control).PointToScreen(e.Location)
        rBoundsDown = Me.Bounds
        iSelectedBorder = Border_At(Me.PointToClient(pMouseDown))
        ' The window itself shows only in its frame and the gaps between the panels: it resizes.
        If sender Is Me And iSelectedBorder = 0 Then Exit Sub
        bMouseLeft_BorderDown = True
    End Sub

    Private Sub Panel_Top_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Top.MouseMove, Label_Top.MouseMove, Panel_TB_Top.MouseMove, Me.MouseMove
        If Not bMouseLeft_BorderDown Then
            If sender Is Me Then Me.Cursor = Border_Cursor(Border_At(e.Location))
            Exit Sub
        End If
        If bMainWindow_maximized Then Exit Sub
        Dim dx As Integer = Control.MousePosition.X - pMouseDown.X
        Dim dy As Integer = Control.MousePosition.Y - pMouseDown.Y
        Dim r As Rectangle = rBoundsDown
        ' Border codes: 0 move, 1 left, 2 right, 4 top, 8 bottom, added up in the corners. A
        ' border stops where the window would fall below its minimum size.
        If iSelectedBorder = 0 Then
            r.Offset(dx, dy)
        Else
            If (iSelectedBorder And 1) <> 0 And r.Width - dx < iForm_Width_Min Then dx = r.Width - iForm_Width_Min
            If (iSelectedBorder And 2) <> 0 And r.Width + dx < iForm_Width_Min Then dx = iForm_Width_Min - r.Width
            If (iSelectedBorder And 4) <> 0 And r.Height - dy < iForm_Height_Min Then dy = r.Height - iForm_Height_Min
            If (iSelectedBorder And 8) <> 0 And r.Height + dy < iForm_Height_Min Then dy = iForm_Height_Min - r.Height
            If (iSelectedBorder And 1) <> 0 Then r = Rectangle.FromLTRB(r.Left + dx, r.Top, r.Right, r.Bottom)
            If (iSelectedBorder And 2) <> 0 Then r.Width = r.Width + dx
            If (iSelectedBorder And 4) <> 0 Then r = Rectangle.FromLTRB(r.Left, r.Top + dy, r.Right, r.Bottom)
            If (iSelectedBorder And 8) <> 0 Then r.Height = r.Height + dy
        End If
        Me.Bounds = r
    End Sub

    Private Sub Panel_Top_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_Top.MouseUp, Label_Top.MouseUp, Panel_TB_Top.MouseUp, Me.MouseUp
        bMouseLeft_BorderDown = False
    End Sub

    Private Sub Panel_Top_DoubleClick(sender As Object, e As EventArgs) Handles Panel_Top.DoubleClick, Label_Top.DoubleClick
        Label_W_Max_Click(sender, e)
    End Sub

    ''' <summary>The border under a point of the window (0 = none, used as "move").</summary>
    Private Function Border_At(p As Point) As Integer
        Dim iBorder As Integer = 0
        If p.X < iFormBorderTolerance Then iBorder += 1
        If p.X >= ClientSize.Width - iFormBorderTolerance Then iBorder += 2
        If p.Y < iFormBorderTolerance Then iBorder += 4
        If p.Y >= ClientSize.Height - iFormBorderTolerance Then iBorder += 8
        ' Near a corner the neighbouring edge counts too.
        If iBorder = 1 Or iBorder = 2 Then
            If p.Y < iFormCornerTolerance Then iBorder += 4
            If p.Y >= ClientSize.Height - iFormCornerTolerance Then iBorder += 8
        ElseIf iBorder = 4 Or iBorder = 8 Then
            If p.X < iFormCornerTolerance Then iBorder += 1
            If p.X >= ClientSize.Width - iFormCornerTolerance Then iBorder += 2
        End If
        Return iBorder
    End Function

    Private Function Border_Cursor(iBorder As Integer) As Cursor
        Select Case iBorder
            Case 1, 2 : Return Cursors.SizeWE
            Case 4, 8 : Return Cursors.SizeNS
            Case 5, 10 : Return Cursors.SizeNWSE
            Case 6, 9 : Return Cursors.SizeNESW
            Case Else : Return Cursors.Default
        End Select
    End Function

    ''' <summary>
    ''' Lays out the window: the top bar, one toolbar row (the active tab's panel), the lists
    ''' between toolbar and status bar, and the status bar. The form has a thin frame of
    ''' iFormBorderWidth pixels around everything, which is where it can be resized.
    ''' </summary>
    Private Sub frm_sysalio_main_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        Dim b As Integer = iFormBorderWidth
        Dim w As Integer = ClientSize.Width - 2 * b
        Dim iTop As Integer

        Panel_Top.SetBounds(b, b, w, Panel_Top.Height)
        Label_W_End.Location = New Point(w - Label_W_End.Width, 0)
        Label_W_Max.Location = New Point(Label_W_End.Left - Label_W_Max.Width, 0)
        Label_W_Min.Location = New Point(Label_W_Max.Left - Label_W_Min.Width, 0)
        Label_W_Pos.Location = New Point(Label_W_Min.Left - Label_W_Pos.Width, 0)
        ComboBox_W_Pos.Location = New Point(Label_W_Pos.Left, 0)
        ComboBox_W_Pos.SendToBack()
        Label_W_Expand.Location = New Point(w - Label_W_Expand.Width, Panel_TB_Top.Top)
        Label_W_Expand.Visible = Not bMainWindow_maximized
        Panel_TB_Top.Width = Label_W_Expand.Left - Panel_TB_Top.Left

        iTop = Panel_Top.Bottom + 1
        For Each pnl As Panel In {Panel_TB_PartsList, Panel_TB_CutList, Panel_TB_Settings, Panel_TB_Extras, Panel_TB_Help}
            pnl.SetBounds(b, iTop, w, pnl.Height)
        Next
        iTop = Panel_TB_PartsList.Bottom + 1

        Panel_SB.SetBounds(b, ClientSize.Height - b - Panel_SB.Height, w, Panel_SB.Height)
        Label_SB_DateTime.Left = w - Label_SB_DateTime.Width
        PictureBox_TrafficLight.Left = Label_SB_DateTime.Left - PictureBox_TrafficLight.Width - 2

        Dim h As Integer = Panel_SB.Top - 1 - iTop
        If h < 20 Then h = 20
        For Each pnl As Panel In {Panel_DataGridView_PartList, Panel_DataGridView_CutList, Panel_DataGridView_OffcutList, Panel_DataGridView_OrderList}
            pnl.SetBounds(b, iTop, w, h)
            pnl.Controls(0).SetBounds(6, 6, w - 12, h - 12)
        Next
        Panel_CutListBar.SetBounds(b, iTop, w, Panel_CutListBar.Height)
        PictureBox_Bar.Width = w - 12
        ' The row above the bar keeps within the window: the Halbzeug panel (its text and buttons)
        ' gives up what the sum view's row lacks, and the panels right of it move along.
        Dim dx As Integer = w - Panel_HZ.Left - 6 - Panel_ActualBar_Sum.Width - Panel_Actual_Scheme.Width - Panel_Schemes.Width - Panel_Cuttings.Width - 40
        If dx < 200 Then dx = 200
        If dx > 500 Then dx = 500
        dx = dx - Panel_HZ.Width
        For Each c As Control In Panel_CutListBar.Controls
            If c.Top = Panel_HZ.Top And c.Left > Panel_HZ.Left Then c.Left += dx
        Next
        Panel_HZ.Width += dx : Label_HZ_Text.Width += dx : ComboBox_HZ.Width += dx
        Button_Combo_HZ.Left += dx : Button_CopyHZ.Left += dx
        h = Panel_SB.Top - 2 - Panel_CutListBar.Bottom
        If h < 20 Then h = 20
        Panel_DataGridView_CutListBar.SetBounds(b, Panel_CutListBar.Bottom + 1, w, h)
        ' The bar's figures stand in one row under the grid, as in the designer; each caption is
        ' as wide as its text, and the value and unit beside it move with it.
        iTop = Panel_DataGridView_CutListBar.Height - Panel_BarLength.Height - 10
        Dim iLeft As Integer = Panel_BarLength.Left
        For Each lbl As Label In {Label_BarLength, Label_CutAdd, Label_EndAdd, Label_Offcut, Label_Efficiency, Label_ClampAdd}
            Dim iGrow As Integer = lbl.PreferredWidth - lbl.Width
            For Each c As Control In lbl.Parent.Controls
                If c.Left > lbl.Left Then c.Left += iGrow
            Next
            lbl.Width += iGrow
            lbl.Parent.SetBounds(iLeft, iTop, lbl.Parent.Width + iGrow, lbl.Parent.Height)
            iLeft = lbl.Parent.Right + 6
        Next
        DataGridView_CutListBar.SetBounds(DataGridView_CutListBar.Left, DataGridView_CutListBar.Top, w - 2 * DataGridView_CutListBar.Left, iTop - 6 - DataGridView_CutListBar.Top)
    End Sub

#End Region

#Region "Register (Tabs)"

    Private Sub RadioButton_Tab_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_PartsList.CheckedChanged, RadioButton_CutList.CheckedChanged, RadioButton_Settings.CheckedChanged, RadioButton_Extras.CheckedChanged, RadioButton_Help.CheckedChanged
        If CType(sender, RadioButton).Checked Then TB_Manager()
    End Sub

    ''' <summary>
    ''' Shows the toolbar of the checked tab and its content (the parts list, or the cut-list view
    ''' chosen by iCutListViewMode), and enables the buttons that need a project, a changed project
    ''' or parts.
    ''' </summary>
    Public Sub TB_Manager()
        Panel_TB_PartsList.Visible = RadioButton_PartsList.Checked
        Panel_TB_CutList.Visible = RadioButton_CutList.Checked
        Panel_TB_Settings.Visible = RadioButton_Settings.Checked
        Panel_TB_Extras.Visible = RadioButton_Extras.Checked
        Panel_TB_Help.Visible = RadioButton_Help.Checked

        For Each rb As RadioButton In {RadioButton_PartsList, RadioButton_CutList, RadioButton_Settings, RadioButton_Extras, RadioButton_Help}
            If rb.Checked Then
                rb.ForeColor = Color.Black
            Else
                rb.ForeColor = Color.Gainsboro
            End If
        Next

        If RadioButton_CutList.Checked Then
            Panel_DataGridView_PartList.Visible = False
            If iCutListViewMode < 1 Or iCutListViewMode > 4 Then iCutListViewMode = 1
            CutList_ViewManager()
        Else
            Panel_DataGridView_CutList.Visible = False
            Panel_DataGridView_OffcutList.Visible = False
            Panel_DataGridView_OrderList.Visible = False
            Panel_DataGridView_CutListBar.Visible = False
            Panel_CutListBar.Visible = False
            Panel_DataGridView_PartList.Visible = True
        End If

        ' The parts list's totals and the calculation's state share one place in the status bar.
        Label_SB_Mass_Price.Visible = RadioButton_PartsList.Checked
        Label_SB_Stopwatch.Visible = Not RadioButton_PartsList.Checked

        Button_SaveFile.Enabled = bProjectChanged_Save
        Button_Copy_PartsList.Enabled = iPartsList_Count > 0
        Button_Print_PartsList.Enabled = iPartsList_Count > 0
        Button_Export.Enabled = iPartsList_Count > 0
        Button_RecEdit.Enabled = iPartsList_Count > 0
        Button_RecCopy.Enabled = iPartsList_Count > 0
        Button_RecDel.Enabled = iPartsList_Count > 0
        Button_Calc.Enabled = iPartsList_Count > 0
        TB_Manager_RecPos()
    End Sub

    ''' <summary>The top row cannot move up and the last row cannot move down.</summary>
    Private Sub TB_Manager_RecPos()
        If bPartsListPosEditor And DataGridView_PartList.RowCount > 0 Then
            Button_RecPos_Up.Enabled = iCR_Current > 0
            Button_RecPos_Down.Enabled = iCR_Current < DataGridView_PartList.RowCount - 1
        Else
            Button_RecPos_Up.Enabled = False
            Button_RecPos_Down.Enabled = False
        End If
    End Sub

#End Region

#Region "Sprache und Bilder"

    ''' <summary>
    ''' The window's texts in the loaded language. sLX_General(1) already carries the edition
    ''' (LanguageFile_Load). The status bar's part and cut counts are left to Fill_DGV_PartsList,
    ''' which every caller runs afterwards or has run with the same count and texts.
    ''' </summary>
    Private Sub Language_Set()
        Project_Title()
        If bShareware Then Label_SW.Text = sLX_General(20)

        RadioButton_PartsList.Text = sLX_Main_Header_Label_Buttons(1)
        RadioButton_CutList.Text = sLX_Main_Header_Label_Buttons(2)
        RadioButton_Settings.Text = sLX_Main_Header_Label_Buttons(3)
        RadioButton_Extras.Text = sLX_Main_Header_Label_Buttons(4)
        RadioButton_Help.Text = sLX_Main_Header_Label_Buttons(5)
        ToolTip_Label_Window.SetToolTip(Label_W_Min, sLX_Main_Header_Label_Buttons(6))
        ToolTip_Label_Window.SetToolTip(Label_W_Max, sLX_Main_Header_Label_Buttons(7))
        ToolTip_Label_Window.SetToolTip(Label_W_End, sLX_Main_Header_Label_Buttons(8))
        ToolTip_Label_Window.SetToolTip(Label_W_Expand, sLX_Main_Header_Label_Buttons(9))
        ToolTip_Label_Window.SetToolTip(Label_W_Pos, sLX_Main_Header_Label_Buttons(10))
        ComboBox_W_Pos.Items.Clear()
        For i As Integer = 11 To 13
            ComboBox_W_Pos.Items.Add(sLX_Main_Header_Label_Buttons(i) & "")
        Next

        Label_TB_PartsList_Sub1.Text = sLX_Main_PartsList(1)
        Button_NewProject.Text = sLX_Main_PartsList(2)
        Button_OpenFile.Text = sLX_Main_PartsList(3)
        Button_SaveFile.Text = sLX_Main_PartsList(4)
        Button_SaveFileAs.Text = sLX_Main_PartsList(5)
        Button_ProjectDescription.Text = sLX_Main_PartsList(6)
        Button_Print_PartsList.Text = sLX_Main_PartsList(7)
        Button_Copy_PartsList.Text = sLX_Main_PartsList(8)
        Label_TB_PartsList_Sub2.Text = sLX_Main_PartsList(9)
        Button_RecAdd.Text = sLX_Main_PartsList(10)
        Button_RecEdit.Text = sLX_Main_PartsList(11)
        Button_RecCopy.Text = sLX_Main_PartsList(12)
        Button_RecDel.Text = sLX_Main_PartsList(13)
        Label_TB_PartsList_Sub3.Text = sLX_Main_PartsList(14)
        Button_Import.Text = sLX_Main_PartsList(15)
        Button_Export.Text = sLX_Main_PartsList(16)
        Label_TB_PartsList_Sub4.Text = sLX_Main_PartsList(17)
        Button_AS_Import.Text = sLX_Main_PartsList(18)
        Button_AS_ProjectData.Text = sLX_Main_PartsList(19)

        Label_TB_CutList_Sub1.Text = sLX_Main_CutList(1)
        Button_Calc.Text = sLX_Main_CutList(2)
        Button_XCalc.Text = sLX_Main_CutList(3)
        Label_Stck_PL.Text = sLX_Main_CutList(4)
        Label_TB_CutList_Sub2.Text = sLX_Main_CutList(5)
        Button_ViewCutList.Text = sLX_Main_CutList(6)
        Button_ViewOffcutList.Text = sLX_Main_CutList(7)
        Button_ViewOrderList.Text = sLX_Main_CutList(8)
        Button_ViewCutListBar.Text = sLX_Main_CutList(28)
        Label_TB_CutList_Sub3.Text = sLX_Main_CutList(10)
        Button_Print_CutList.Text = sLX_Main_CutList(11)
        Button_Copy_CutList.Text = sLX_Main_CutList(12)
        Label_HZ.Text = sLX_Main_CutList(14)
        Label_ActualBar.Text = sLX_Main_CutList(15)
        Label_ActualBar_Sum.Text = sLX_Main_CutList(15)
        Label_BarLength.Text = sLX_Main_CutList(16)
        Label_Offcut.Text = sLX_Main_CutList(17)
        Label_Efficiency.Text = sLX_Main_CutList(18)
        Label_CutAdd.Text = sLX_Main_CutList(19)
        Label_EndAdd.Text = sLX_Main_CutList(20)
        Label_Schemes.Text = sLX_Main_CutList(21)
        Label_Cuttings.Text = sLX_Main_CutList(24)
        Label_Actual_Scheme.Text = sLX_Main_CutList(26)
        Label_ClampAdd.Text = sLX_Main_CutList(29)

        Label_TB_Settings_Sub1.Text = sLX_Main_Settings(1)
        Button_General.Text = sLX_Main_Settings(2)
        Button_ExchangeRates.Text = sLX_Main_Settings(3)
        Label_TB_Settings_Sub2.Text = sLX_Main_Settings(4)
        Button_StandardProperties.Text = sLX_Main_Settings(5)
        Button_Settings_SFP.Text = sLX_Main_Settings(6)
        Label_TB_Settings_Sub3.Text = sLX_Main_Settings(7)
        Button_PropPartsList.Text = sLX_Main_Settings(8)
        Button_PropCutList.Text = sLX_Main_Settings(9)
        Button_PropOffcutList.Text = sLX_Main_Settings(10)
        Button_PropOrderList.Text = sLX_Main_Settings(11)
        Label_TB_Settings_Sub4.Text = sLX_Main_Settings(12)
        Button_DataStructure.Text = sLX_Main_Settings(14)

        Label_TB_Extras_Sub1.Text = sLX_Main_Extras(1)
        Button_Mat_Editor.Text = sLX_Main_Extras(2)
        Button_HZ_Editor.Text = sLX_Main_Extras(3)
        Label_TB_Extras_Sub2.Text = sLX_Main_Extras(4)
        Button_AreaCalc.Text = sLX_Main_Extras(5)
        Button_TechnicalCalc.Text = sLX_Main_Extras(6)
        Button_TolCalc.Text = sLX_Main_Extras(7)
        Button_DeltaLCalc.Text = sLX_Main_Extras(8)
        Button_DeflectionCalc.Text = sLX_Main_Extras(9)
        Button_ValueFinder.Text = sLX_Main_Extras(10)
        Label_TB_Extras_Sub3.Text = sLX_Main_Extras(11)
        Button_View_ProfileData.Text = sLX_Main_Extras(12)

        Label_TB_Help_Sub1.Text = sLX_Main_Help(1)
        Button_Handbook.Text = sLX_Main_Help(2)
        Label_TB_Help_Sub2.Text = sLX_Main_Help(3)
        Button_SelectEdition.Text = sLX_Main_Help(4)
        Button_EULA.Text = sLX_Main_Help(5)
        Button_OrderAssistant.Text = sLX_Main_Help(6)
        Button_Activate.Text = sLX_Main_Help(7)
        Label_TB_Help_Sub3.Text = sLX_Main_Help(8)
        Button_UpdateCheck.Text = sLX_Main_Help(9)
        Button_HP_lormelin.Text = sLX_Main_Help(10)
        Button_HP_calnovia.Text = sLX_Main_Help(11)
        Button_Mail_lormelin.Text = sLX_Main_Help(12)
        Label_TB_Help_Sub4.Text = sLX_Main_Help(13)
        Button_Intro.Text = sLX_Main_Help(14)
        Button_About_SYSALIO.Text = sLX_Main_Help(15)

        ToolTip_RecPos_Up.SetToolTip(Button_RecPos_Up, sLX_Main_TT(1))
        ToolTip_RecPos_Down.SetToolTip(Button_RecPos_Down, sLX_Main_TT(2))

        Label_SB_Stopwatch.Text = sLX_Main_StatusBar(8)
    End Sub

    ''' <summary>
    ''' The custom profiles' icons in P_Bitmap 161 to 200 (custom profile i in slot 160 + i), from
    ''' the profile's own icon file or the numbered default icon.
    ''' </summary>
    Private Sub Bitmap_Loader_C()
        Dim sIconFile As String
        For i As Integer = 1 To iCProfil_Anz
            If i > 40 Then Exit For
            If sCProfil_IconFile(i) = "-" Or sCProfil_IconFile(i) = "" Then
                sIconFile = Application.StartupPath & "\gfx\user_icons\user_" & i.ToString("00") & "_32x32.png"
            Else
                sIconFile = sCProfil_IconFile(i)
            End If
            P_Bitmap(160 + i) = New Bitmap(sIconFile.Replace("\", IO.Path.DirectorySeparatorChar))
        Next
    End Sub

#End Region

End Class

' Turns the cut-list data held in the form's shared arrays into what the user sees and prints:
' print rows and header info for one bar, a bold sum row for the bar grid, and pictures drawn into
' two grid columns. Four view buttons set iCutListViewMode and call CutList_ViewManager, which
' shows one grid panel, marks its button and writes the status bar from the matching count.
' Button_Calc_Click saves the settings, resets the sort state of all four grids to the first
' column and starts CutCalc_Manager. Button_XCalc_Click raises bCalcExit and refills the three
' main grids from zero counts. Typing in TextBox_Stck_PL clears bCalcSuccesfull, so every view
' shows entry 8 of sLX_Main_StatusBar until the next successful run.
Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds print rows only for the bar selected by iCutListBar_Bar_Pointer; rows keep the same
    ''' index n as sSYSALIO_CutList, so rows of other bars stay Nothing. With an empty cut list it exits
    ''' at once, and the previous print data and totals stay as they were.
    ''' </summary>
    Public Sub Create_CLB_PrintData()
        If iCutList_Count < 1 Then Exit Sub
        ' Both totals are held as strings and restart at "0" on every build. They then grow by the
        ' mass and price of each matching row.
        sCLB_TotalMass = "0"
        sCLB_TotalPrice = "0"
        If bCutListBar_Sum Then
            ReDim sCLB_PrintData(iCutList_Count, 24)
        Else
            ReDim sCLB_PrintData(iCutList_Count, 24)
        End If
        Dim m, n, p As Integer
        Dim sLastBarNo, sZeros As String
        ' sZeros supplies the leading zeros that pad sLastBarNo back to four digits.
        m = 0 : p = 0 : sLastBarNo = "" : sZeros = "0000000000000000"
        ' A row belongs to the selected bar when its column 1 equals that bar's name. n starts at
        ' 1, so row 0 of sCLB_PrintData is never filled here.
        For n = 1 To iCutList_Count
            If (sSYSALIO_CutListBars(iCutListBar_Bar_Pointer) = sSYSALIO_CutList(n, 1)) Then
                ' Runs before row n is copied, so the copies and totals below see the row as it is
                ' after that call.
                Mass_Price_Actualizer(2, n)
                sCLB_PrintData(n, 1) = sSYSALIO_CutList(n, 1)
                sCLB_PrintData(n, 3) = sSYSALIO_CutList(n, 3)
                sCLB_PrintData(n, 4) = sSYSALIO_CutList(n, 4)
                sCLB_PrintData(n, 5) = sSYSALIO_CutList(n, 5)
                sCLB_PrintData(n, 7) = sSYSALIO_CutList(n, 7)
                sCLB_PrintData(n, 8) = sSYSALIO_CutList(n, 8)
                sCLB_PrintData(n, 9) = sSYSALIO_CutList(n, 9)
                sCLB_PrintData(n, 10) = sSYSALIO_CutList(n, 10)
                ' The unit is appended only to the printed copy. The totals below always read the
                ' raw value from sSYSALIO_CutList.
                If bCutList_ColUnitVisible(11) Then sCLB_PrintData(n, 11) = sSYSALIO_CutList(n, 11) & " " & sUnit_Length Else sCLB_PrintData(n, 11) = sSYSALIO_CutList(n, 11)
                If bCutList_ColUnitVisible(14) Then sCLB_PrintData(n, 14) = sSYSALIO_CutList(n, 14) & " " & sUnit_Length Else sCLB_PrintData(n, 14) = sSYSALIO_CutList(n, 14)
                sCLB_PrintData(n, 15) = sSYSALIO_CutList(n, 15)
                If bCutList_ColUnitVisible(17) Then sCLB_PrintData(n, 17) = sSYSALIO_CutList(n, 17) & "°" Else sCLB_PrintData(n, 17) = sSYSALIO_CutList(n, 17)
                If bCutList_ColUnitVisible(18) Then sCLB_PrintData(n, 18) = sSYSALIO_CutList(n, 18) & "°" Else sCLB_PrintData(n, 18) = sSYSALIO_CutList(n, 18)
                If bCutList_ColUnitVisible(19) Then sCLB_PrintData(n, 19) = sSYSALIO_CutList(n, 19) & " " & sUnit_Mass Else sCLB_PrintData(n, 19) = sSYSALIO_CutList(n, 19)
                ' The running total is turned back into a string on each assignment. Under a
                ' comma-decimal culture that string can contain a comma, so both sides are
                ' normalised before Val, which reads only a dot. Example: total "12.5" plus row
                ' mass "3,25" gives 15.75.
                sCLB_TotalMass = Val(Replace(sCLB_TotalMass, ",", ".")) + Val(Replace(sSYSALIO_CutList(n, 19), ",", "."))
                If bCutList_ColUnitVisible(20) Then sCLB_PrintData(n, 20) = sSYSALIO_CutList(n, 20) & " " & sCurrencyField(iCurrencyPointer, 1) Else sCLB_PrintData(n, 20) = sSYSALIO_CutList(n, 20)
                sCLB_TotalPrice = Val(Replace(sCLB_TotalPrice, ",", ".")) + Val(Replace(sSYSALIO_CutList(n, 20), ",", "."))
                sCLB_PrintData(n, 21) = sSYSALIO_CutList(n, 21)
                sCLB_PrintData(n, 22) = sSYSALIO_CutList(n, 22)
                ' The header block sCLB_AddInfo is filled from the pointers, the options and the
                ' offcut label, not from row n. Each matching row rewrites it the same way, and
                ' when no row matches it keeps its previous content.
                sCLB_AddInfo(0) = "# " & iCutListBar_HZ_Pointer.ToString & ":  " & sCutListBar_HZ_Field(iCutListBar_HZ_Pointer)
                sCLB_AddInfo(2) = dCL_Lieferlaenge(iCutListBar_HZ_Pointer).ToString & " " & sUnit_Length
                sCLB_AddInfo(4) = sCutListBar_HZ_Field_CutAdd(iCutListBar_HZ_Pointer) & " " & sUnit_Length
                ' When bUse_EndAdd is off, the end allowance prints as 0 with the unit, so the
                ' slot reads like the other lengths.
                If bUse_EndAdd Then sCLB_AddInfo(5) = dCL_EndAdd(iCutListBar_HZ_Pointer).ToString & " " & sUnit_Length Else sCLB_AddInfo(5) = "0" & " " & sUnit_Length
                sCLB_AddInfo(6) = Label_Offcut_Text.Text & " " & sUnit_Length
                ' Efficiency is the share of the delivered length that is not offcut. Example:
                ' length 6000 and offcut "300" give (6000 - 300) / 6000 * 100 = 95 %. An offcut
                ' label of "-" reads as 0 and gives 100 %.
                sCLB_AddInfo(7) = ((dCL_Lieferlaenge(iCutListBar_HZ_Pointer) - Val(Replace(Label_Offcut_Text.Text, ",", "."))) / dCL_Lieferlaenge(iCutListBar_HZ_Pointer) * 100).ToString & " %"
                If bCutListBar_Sum Then
                    ' m counts the matching rows from 1. It is the per-bar index into the sCLB_dyn
                    ' arrays, so their order must follow the order of the rows in sSYSALIO_CutList.
                    m = m + 1
                    ' In sum mode, the serial number and position come from the per-bar sCLB_dyn
                    ' arrays instead of columns 0 and 2 of the cut list.
                    sCLB_PrintData(n, 0) = sCLB_dyn_lfd_Nr(iCutListBar_Bar_Pointer, m)
                    sCLB_PrintData(n, 2) = sCLB_dyn_PL_Pos(iCutListBar_Bar_Pointer, m)
                    ' The scheme count picks the bar label. With 0 both fields show "-". With 1
                    ' the label is the bar name alone. With more, the label is a range from this
                    ' bar to the last bar of the same scheme.
                    If iSchnittschemaAnz(iCutListBar_Bar_Pointer) = 0 Then
                        sCLB_AddInfo(1) = "-"
                        sCLB_AddInfo(8) = "-"
                    Else
                        If iSchnittschemaAnz(iCutListBar_Bar_Pointer) = 1 Then
                            sCLB_AddInfo(1) = sSYSALIO_CutListBars(iCutListBar_Bar_Pointer)
                            sCLB_AddInfo(8) = iSchnittschemaAnz(iCutListBar_Bar_Pointer).ToString & " x"
                        Else
                            ' p is the number of bars sharing this scheme. The range end below is
                            ' computed from it.
                            p = iSchnittschemaAnz(iCutListBar_Bar_Pointer)
                            ' Takes the last four characters of the bar name as a number and adds
                            ' the scheme count minus one to get the number of the last bar.
                            ' Example: "B0007" with p = 3 gives 7 + 3 - 1 = 9, shown as
                            ' "B0007...0009". The name must have at least four characters, and
                            ' sLastBarNo at most four digits, or Substring throws.
                            sLastBarNo = (Val(Trim(sSYSALIO_CutListBars(iCutListBar_Bar_Pointer).Substring(sSYSALIO_CutListBars(iCutListBar_Bar_Pointer).Length - 4, 4))) + p - 1).ToString
                            sCLB_AddInfo(1) = sSYSALIO_CutListBars(iCutListBar_Bar_Pointer) & "..." & sZeros.Substring(0, 4 - sLastBarNo.Length) & sLastBarNo
                            sCLB_AddInfo(8) = iSchnittschemaAnz(iCutListBar_Bar_Pointer).ToString & " x"
                        End If
                    End If
                    ' In sum mode this field holds the cut-position count of the selected bar.
                    ' Without summing it holds iCutListBar_Count instead.
                    sCLB_AddInfo(3) = iCutPosAnzahl(iCutListBar_Bar_Pointer).ToString
                    sCLB_AddInfo(9) = sLX_Main_CutList(27) & " " & iCLB_Sum_Bar_Pointer.ToString
                Else
                    ' Without summing, columns 0 and 2 come straight from the cut list, and the
                    ' scheme fields 8 and 9 show "-".
                    sCLB_PrintData(n, 0) = sSYSALIO_CutList(n, 0)
                    sCLB_PrintData(n, 2) = sSYSALIO_CutList(n, 2)
                    sCLB_AddInfo(1) = sSYSALIO_CutListBars(iCutListBar_Bar_Pointer)
                    sCLB_AddInfo(3) = iCutListBar_Count.ToString
                    sCLB_AddInfo(8) = "-"
                    sCLB_AddInfo(9) = "-"
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Appends a bold sum row when column C19 or C20 is visible, taking their text from
    ''' sCellText_CLBar(19) and (20). It then scrolls to the first visible column of row 0 and
    ''' selects that row.
    ''' </summary>
    Private Sub DGV_CutListBar_ShowSum()
        With DataGridView_CutListBar
            ' One bold style, built from DefaultFont, is shared by every cell of the sum row that
            ' gets marked below.
            Dim cellstyle = New DataGridViewCellStyle
            cellstyle.Font = New Font(DefaultFont, FontStyle.Bold)
            If (.Columns.Item("C19").Visible = True Or .Columns.Item("C20").Visible = True) Then
                ' The new row is afterwards addressed as row iCutListBar_Count. That hits this row
                ' only if the grid held exactly iCutListBar_Count rows before the Add.
                .Rows.Add(New Object() {"∑:", " ", " ", "201", " ", " ", " ", " ", " ", " ", " ", " ", " ", " ", "999", " ", " ", " ", " ", " ", sCellText_CLBar(19), sCellText_CLBar(20), " "})
                If (.Columns.Item("C0").Visible = True) Then
                    .Item("C0", iCutListBar_Count).Selected = True
                    .Item("C0", iCutListBar_Count).Style = cellstyle
                End If
            End If
            ' These blocks run only when the sum row exists, because a visible C19 or C20 is the
            ' same condition that added it.
            If .Columns.Item("C19").Visible = True Then
                .Item("C19", iCutListBar_Count).Selected = True
                .Item("C19", iCutListBar_Count).Style = cellstyle
            End If
            If .Columns.Item("C20").Visible = True Then
                .Item("C20", iCutListBar_Count).Selected = True
                .Item("C20", iCutListBar_Count).Style = cellstyle
            End If
            ' FirstDisplayedCell throws when given a hidden cell, so the loop looks for the first
            ' visible column. It leaves at once on an empty grid.
            For i = 0 To .Columns.Count
                If .Columns.Item(i).Visible = True Then
                    If .Rows.Count <= 0 Then
                        Exit For
                    End If
                    .FirstDisplayedCell = .Rows(0).Cells(i)
                    Exit For
                End If
            Next
            If .Rows.Count > 0 Then
                .Rows(0).Selected = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Supplies the pictures at display time. Column 4 shows the P_Bitmap entry indexed by the
    ''' value in C6, and column 13 the G_Bitmap entry indexed by C15. A value that fails the range
    ''' check shows EmptyBitmap, and header rows (index -1) are left alone.
    ''' </summary>
    Private Sub DataGridView_CutListBar_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles DataGridView_CutListBar.CellFormatting
        Dim comparevalue As Object
        If e.RowIndex > -1 AndAlso e.ColumnIndex = 4 Then ' Picturebox Schnittschema
            comparevalue = DataGridView_CutListBar.Rows(e.RowIndex).Cells("C6").Value
            If comparevalue >= "0" AndAlso comparevalue <= "999" Then
                e.Value = P_Bitmap(CInt(DataGridView_CutListBar.Rows(e.RowIndex).Cells("C6").Value))
            Else
                e.Value = EmptyBitmap
            End If
        End If
        If e.RowIndex > -1 AndAlso e.ColumnIndex = 13 Then ' Picturebox Schnitte
            comparevalue = DataGridView_CutListBar.Rows(e.RowIndex).Cells("C15").Value
            If comparevalue >= "000" AndAlso comparevalue <= "999" Then
                e.Value = G_Bitmap(CInt(DataGridView_CutListBar.Rows(e.RowIndex).Cells("C15").Value))
            Else
                e.Value = EmptyBitmap
            End If
        End If
    End Sub

    Private Sub Button_ViewCutList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ViewCutList.Click
        ' Focus moves to Button_Focus first. The view is rebuilt only when the mode actually
        ' changes, so a second click on the active view does nothing.
        Button_Focus.Focus()
        If iCutListViewMode <> 1 Then iCutListViewMode = 1 : CutList_ViewManager()
    End Sub
    Private Sub Button_ViewOffcutList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ViewOffcutList.Click
        Button_Focus.Focus()
        If iCutListViewMode <> 2 Then iCutListViewMode = 2 : CutList_ViewManager()
    End Sub
    Private Sub Button_ViewOrderList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ViewOrderList.Click
        Button_Focus.Focus()
        If iCutListViewMode <> 3 Then iCutListViewMode = 3 : CutList_ViewManager()
    End Sub

    Private Sub Button_ViewCutListBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ViewCutListBar.Click
        Button_Focus.Focus()
        If iCutListViewMode <> 4 Then iCutListViewMode = 4 : CutList_ViewManager()
    End Sub

    Private Sub CutList_ViewManager()
        ' All four view buttons return to the light colour, and the chosen one is darkened below,
        ' so exactly one button is marked.
        Button_ViewCutList.BackColor = Color.FromArgb(220, 223, 228)
        Button_ViewOffcutList.BackColor = Color.FromArgb(220, 223, 228)
        Button_ViewOrderList.BackColor = Color.FromArgb(220, 223, 228)
        Button_ViewCutListBar.BackColor = Color.FromArgb(220, 223, 228)
        Select Case iCutListViewMode
            Case 1
                Button_ViewCutList.BackColor = Color.FromArgb(192, 200, 207)
                Panel_DataGridView_CutList.Visible = True
                Panel_DataGridView_OffcutList.Visible = False
                Panel_DataGridView_OrderList.Visible = False
                Panel_DataGridView_CutListBar.Visible = False
                Panel_CutListBar.Visible = False
                ' bShowCalcTime is a one-shot flag. When set, the status bar text stays as it is
                ' for this one switch and the flag is cleared, so the next switch shows the count
                ' again. After a failed or invalidated calculation, entry 8 is shown instead.
                Select Case bCalcSuccesfull
                    Case True
                        If bShowCalcTime = False Then
                            Label_SB_Stopwatch.Text = sLX_Main_StatusBar(3) & " " & iCutList_Count.ToString
                        Else
                            bShowCalcTime = False
                        End If
                    Case False
                        Label_SB_Stopwatch.Text = sLX_Main_StatusBar(8)
                End Select
                ' Copy and print are offered only when the shown list has at least one row. Each
                ' view checks its own count.
                If iCutList_Count < 1 Then
                    Button_Copy_CutList.Enabled = False
                    Button_Print_CutList.Enabled = False
                Else
                    Button_Copy_CutList.Enabled = True
                    Button_Print_CutList.Enabled = True
                End If
            Case 2
                Button_ViewOffcutList.BackColor = Color.FromArgb(192, 200, 207)
                Panel_DataGridView_CutList.Visible = False
                Panel_DataGridView_OffcutList.Visible = True
                Panel_DataGridView_OrderList.Visible = False
                Panel_DataGridView_CutListBar.Visible = False
                Panel_CutListBar.Visible = False
                Select Case bCalcSuccesfull
                    Case True
                        If bShowCalcTime = False Then
                            Label_SB_Stopwatch.Text = sLX_Main_StatusBar(4) & " " & iOffCutList_Count.ToString
                        Else
                            bShowCalcTime = False
                        End If
                    Case False
                        Label_SB_Stopwatch.Text = sLX_Main_StatusBar(8)
                End Select
                If iOffCutList_Count < 1 Then
                    Button_Copy_CutList.Enabled = False
                    Button_Print_CutList.Enabled = False
                Else
                    Button_Copy_CutList.Enabled = True
                    Button_Print_CutList.Enabled = True
                End If
            Case 3
                Button_ViewOrderList.BackColor = Color.FromArgb(192, 200, 207)
                Panel_DataGridView_CutList.Visible = False
                Panel_DataGridView_OffcutList.Visible = False
                Panel_DataGridView_OrderList.Visible = True
                Panel_DataGridView_CutListBar.Visible = False
                Panel_CutListBar.Visible = False
                Select Case bCalcSuccesfull
                    Case True
                        If bShowCalcTime = False Then
                            Label_SB_Stopwatch.Text = sLX_Main_StatusBar(5) & " " & iOrderList_Count.ToString
                        Else
                            bShowCalcTime = False
                        End If
                    Case False
                        Label_SB_Stopwatch.Text = sLX_Main_StatusBar(8)
                End Select
                If iOrderList_Count < 1 Then
                    Button_Copy_CutList.Enabled = False
                    Button_Print_CutList.Enabled = False
                Else
                    Button_Copy_CutList.Enabled = True
                    Button_Print_CutList.Enabled = True
                End If
            Case 4
                Button_ViewCutListBar.BackColor = Color.FromArgb(192, 200, 207)
                Panel_DataGridView_CutList.Visible = False
                Panel_DataGridView_OffcutList.Visible = False
                Panel_DataGridView_OrderList.Visible = False
                Panel_DataGridView_CutListBar.Visible = True
                Panel_CutListBar.Visible = True
                ' In sum mode, the four extra info panels are chained to the right of Panel_HZ
                ' with a 10-pixel gap each. Example: Panel_HZ at Left 10 with Width 200 puts
                ' Panel_ActualBar_Sum at 220. Without summing, only Panel_Cuttings moves, to sit
                ' after Panel_ActualBar.
                If bCutListBar_Sum = True Then
                    Panel_ActualBar.Visible = True
                    Panel_ActualBar_Sum.Visible = True
                    Panel_Actual_Scheme.Visible = True
                    Panel_Schemes.Visible = True
                    Panel_ActualBar_Sum.Left = (Panel_HZ.Left + Panel_HZ.Width + 10)
                    Panel_Actual_Scheme.Left = (Panel_ActualBar_Sum.Left + Panel_ActualBar_Sum.Width + 10)
                    Panel_Schemes.Left = (Panel_Actual_Scheme.Left + Panel_Actual_Scheme.Width + 10)
                    Panel_Cuttings.Left = (Panel_Schemes.Left + Panel_Schemes.Width + 10)
                Else
                    Panel_ActualBar.Visible = True
                    Panel_ActualBar_Sum.Visible = False
                    Panel_Actual_Scheme.Visible = False
                    Panel_Schemes.Visible = False
                    Panel_Cuttings.Left = (Panel_ActualBar.Left + Panel_ActualBar.Width + 10)
                End If
                Select Case bCalcSuccesfull
                    Case True
                        If bShowCalcTime = False Then
                            Label_SB_Stopwatch.Text = sLX_Main_StatusBar(3) & " " & iCutList_Count.ToString
                        Else
                            bShowCalcTime = False
                        End If
                    Case False
                        Label_SB_Stopwatch.Text = sLX_Main_StatusBar(8)
                End Select
                ' With no cuts, every bar label is reset to "-" and the bar picture is hidden
                ' before Bar_MoveManager runs, so it works on the emptied state.
                If iCutList_Count < 1 Then
                    Button_Copy_CutList.Enabled = False
                    Button_Print_CutList.Enabled = False
                    Label_HZ_Text.Text = "-"
                    Label_ActualBar_Text.Text = "-"
                    Label_BarLength_Text.Text = "-"
                    Label_CutAdd_Text.Text = "-"
                    Label_EndAdd_Text.Text = "-"
                    Label_ClampAdd_Text.Text = "-"
                    Label_Offcut_Text.Text = "-"
                    Label_Efficiency_Text.Text = "-"
                    PictureBox_Bar.Visible = False
                    Bar_MoveManager()
                    Label_ActualBar_Sum_Text.Text = "-"
                    Label_Schemes_Text.Text = "-"
                    Label_Cuttings_Text.Text = "-"
                Else
                    Button_Copy_CutList.Enabled = True
                    Button_Print_CutList.Enabled = True
                    PictureBox_Bar.Visible = True
                End If
        End Select
        ' Growing and shrinking the form by one pixel leaves its width unchanged but raises its
        ' resize handling, so the newly shown panels are laid out again.
        Me.Width = Me.Width + 1
        Me.Width = Me.Width - 1
    End Sub

    ''' <summary>
    ''' Accepts only digits and backspace in the stock field. Any accepted key invalidates the last
    ''' calculation and puts entry 8 of sLX_Main_StatusBar in the status bar.
    ''' </summary>
    Private Sub TextBox_Stck_PL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Stck_PL.KeyPress
        With TextBox_Stck_PL
            ' Codes 48 to 57 are the characters "0" to "9", and 8 is backspace.
            If (Asc(e.KeyChar) >= 48 AndAlso Asc(e.KeyChar) <= 57) OrElse Asc(e.KeyChar) = 8 Then
                bCalcSuccesfull = False
                Label_SB_Stopwatch.Text = sLX_Main_StatusBar(8)
            Else
                ' Setting Handled discards the key, so no other character reaches the text by
                ' typing.
                e.Handled = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Normalises the field when focus leaves it. Example: "007" becomes "7", and an empty or zero
    ''' value becomes "1", the smallest allowed.
    ''' </summary>
    Private Sub TextBox_Stck_PL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Stck_PL.Leave
        With TextBox_Stck_PL
            Dim i As Decimal
            i = Val(Replace(.Text, ",", "."))
            ' Decimal.ToString can produce a comma under some cultures, so it is turned back into
            ' a dot to match what Val reads.
            .Text = Replace(i.ToString, ",", ".")
            If Val(.Text) < 1 Then .Text = "1"
        End With
    End Sub

    ''' <summary>
    ''' Saves the settings to the ini file before the run, then resets sorting so every grid starts
    ''' ordered by its first column.
    ''' </summary>
    Private Sub Button_Calc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Calc.Click
        Button_Focus.Focus()
        Ini_Save(sAppDataFolder & "\PreCut\sysalio.ini")
        ' A sort field array marks the sort column with 1 and all others with 0. Switching the
        ' grids to programmatic sorting lets the code, not a header click, apply that order.
        For f1 = 0 To DataGridView_CutList.Columns.Count - 1
            DataGridView_CutList.Columns(f1).SortMode = DataGridViewColumnSortMode.Programmatic
            iCutList_SortField(f1) = 0
        Next
        iCutList_SortField(0) = 1
        For f2 = 0 To DataGridView_CutListBar.Columns.Count - 1
            DataGridView_CutListBar.Columns(f2).SortMode = DataGridViewColumnSortMode.Programmatic
            iCutList_SortField(f2) = 0
        Next
        iCutList_SortField(0) = 1
        For f3 = 0 To DataGridView_OffcutList.Columns.Count - 1
            DataGridView_OffcutList.Columns(f3).SortMode = DataGridViewColumnSortMode.Programmatic
            iOffCutList_SortField(f3) = 0
        Next
        iOffCutList_SortField(0) = 1
        For f4 = 0 To DataGridView_OrderList.Columns.Count - 1
            DataGridView_OrderList.Columns(f4).SortMode = DataGridViewColumnSortMode.Programmatic
            iOrderList_SortField(f4) = 0
        Next
        iOrderList_SortField(0) = 1
        ' The calculation starts only after all sort state has been reset.
        CutCalc_Manager()
    End Sub

    ''' <summary>
    ''' Sets bCalcExit, then zeroes each list count before its Fill call, so each grid is rebuilt
    ''' from a count of zero.
    ''' </summary>
    Private Sub Button_XCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_XCalc.Click
        bCalcExit = True
        iCutList_Count = 0
        Fill_DGV_CutList()
        iOffCutList_Count = 0
        Fill_DGV_OffCutList()
        iOrderList_Count = 0
        Fill_DGV_OrderList()
    End Sub
End Class

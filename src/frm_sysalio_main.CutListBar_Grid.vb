' Rebuilds the cut-list grid for one bar from scratch. It lists every row of the global cut list
' whose bar name matches the bar selected by iCutListBar_Bar_Pointer. Fill_DGV_CutListBar first
' creates the text columns, applying saved widths, visibility flags and unit settings. It then
' turns each matching row into padded, unit-suffixed cell texts and adds it, while adding up mass
' and price. When iCutListBar_Count is at least 1 and bars are in use, it then inserts the two
' image columns, builds the total texts and may call DGV_CutListBar_ShowSum. Its state lives in
' form-level arrays, flags and the totals dCutListBar_TotalMass and dCutListBar_TotalPrice, which
' are reset on each call.
Imports System.Drawing.Drawing2D
Imports vb = Microsoft.VisualBasic
Imports System.Math

Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

#Region "CutListBar"
    ''' <summary>
    ''' Each header text comes from sLX_DGV_CutList_Columns, and each width and visibility comes
    ''' from iCutList_ColWidth and bCutList_ColVisible, indexed by the column's number (C22 takes
    ''' its header from index 28). Columns with an empty header are always hidden and carry raw data
    ''' for other code.
    ''' </summary>
    Public Sub Fill_DGV_CutListBar()
        Dim Dummy_SName1 As String = ""
        Dim Dummy_QName1 As String = ""
        Dim Dummy_PName1 As String = ""
        Label_SB_Stopwatch.ForeColor = Color.White
        Dim sLX As String = "" 'Column header
        Dim sLT As String = "                                        " 'Spacer string
        Dim iLT As Integer = 10 'Spacer Value
        Dim sA As String = "" 'Work string
        ' A zero pointer is raised to 1, so the pointer is never left at 0 after this call.
        If iCLB_Sum_Bar_Pointer = 0 Then
            iCLB_Sum_Bar_Pointer = 1
        End If
        ' Pink style used only to mark the length cell of a row whose bar name is "XXXXX".
        Dim DefaultCellStyle_Bar_Markup As New DataGridViewCellStyle
        DefaultCellStyle_Bar_Markup.BackColor = Color.FromArgb(249, 164, 168)
        DefaultCellStyle_Bar_Markup.SelectionBackColor = Color.Tomato
        With DataGridView_CutListBar
            ' Rows go before the columns, so that no image cell is formatted while the columns are
            ' removed (Mono formats them and C15 is gone by then). The grid is rebuilt from scratch
            ' on each call.
            .RowCount = 0
            .ColumnCount = 0
            ' No Refresh here: Mono's grid would paint from its old horizontal scroll column and fail.

            .RowTemplate.Height = 34
            ' Columns are added in a fixed order, and the later Rows.Add calls fill cells by
            ' position in that order (C0, C22, C5, C6, C8, C9, C10, C1, C11, C12, C13, C14, C15,
            ' C17, C18, C2, C3, C4, C19, C20, C21, C23, C24). Adding, removing or reordering a
            ' column here needs the same change in both Rows.Add calls.
            .Columns.Add("C0", sLX_DGV_CutList_Columns(0))
            .Columns("C0").Width = iCutList_ColWidth(0)
            .Columns("C0").MinimumWidth = 56
            .Columns("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If Not bCutList_ColVisible(0) Then
                .Columns("C0").Visible = False
            End If
            .Columns.Add("C22", sLX_DGV_CutList_Columns(28)) 'Bar Mark no.
            .Columns("C22").Width = iCutList_ColWidth(22)
            .Columns("C22").MinimumWidth = 40
            .Columns("C22").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If Not bCutList_ColVisible(22) Then
                .Columns("C22").Visible = False
            End If
            ' Hidden data columns: C5 gets the profile type code (cut-list column 5) and C6 gets
            ' cut-list column 7.
            .Columns.Add("C5", "") 'Profil_Member_Nr
            .Columns("C5").Visible = False
            .Columns.Add("C6", "") 'Profil Nr
            .Columns("C6").Visible = False

            .Columns.Add("C8", "") 'Profil_min
            .Columns("C8").Visible = False
            .Columns.Add("C9", "") 'Profil_max
            .Columns("C9").Visible = False

            .Columns.Add("C10", sLX_DGV_CutList_Columns(10))
            .Columns("C10").Width = iCutList_ColWidth(10)
            .Columns("C10").MinimumWidth = 40
            .Columns("C10").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            If Not bCutList_ColVisible(10) Then
                .Columns("C10").Visible = False
            End If

            ' C1 holds the bar name (cut-list column 1) and is always hidden, because every row
            ' shown shares the same bar.
            .Columns.Add("C1", sLX_DGV_CutList_Columns(1)) 'Profil
            .Columns("C1").Width = iCutList_ColWidth(1) 'Profil
            .Columns("C1").MinimumWidth = 40
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("C1").Visible = False

            ' The unit flag decides where the unit appears. When it is true the unit is added to
            ' each cell and the header stays bare. Otherwise the header gets "[unit]" and the
            ' cells hold only the number.
            If bCutList_ColUnitVisible(11) Then
                sLX = sLX_DGV_CutList_Columns(11)
            Else
                sLX = sLX_DGV_CutList_Columns(11) & " [" & sUnit_Length & "]"
            End If
            .Columns.Add("C11", sLX) 'Lg
            .Columns("C11").Width = iCutList_ColWidth(11) 'Lg
            .Columns("C11").MinimumWidth = 40
            .Columns("C11").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Add("C12", "") 'Ausk_I0
            .Columns("C12").Visible = False 'Ausk_I0
            .Columns.Add("C13", "") 'Ausk_Ix
            .Columns("C13").Visible = False 'Ausk_Ix

            If bCutList_ColUnitVisible(14) Then
                sLX = sLX_DGV_CutList_Columns(14)
            Else
                sLX = sLX_DGV_CutList_Columns(14) & " [" & sUnit_Length & "]"
            End If
            .Columns.Add("C14", sLX) 'Ablängmaß
            .Columns("C14").Width = iCutList_ColWidth(14) 'Ablängmaß
            .Columns("C14").MinimumWidth = 40
            .Columns("C14").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            If Not bCutList_ColVisible(14) Then
                .Columns("C14").Visible = False
            End If

            ' C15 gets cut-list column 15. A value of "000" there replaces both angle cells with
            ' "-".
            .Columns.Add("C15", "") 'Bemerk.
            .Columns("C15").Visible = False

            If bCutList_ColUnitVisible(17) Then
                sLX = sLX_DGV_CutList_Columns(17)
            Else
                sLX = sLX_DGV_CutList_Columns(17) & " [°]"
            End If
            .Columns.Add("C17", sLX) 'Alpha
            .Columns("C17").Width = iCutList_ColWidth(17)
            .Columns("C17").MinimumWidth = 40
            .Columns("C17").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If Not bCutList_ColVisible(17) Then
                .Columns("C17").Visible = False
            End If

            If bCutList_ColUnitVisible(18) Then
                sLX = sLX_DGV_CutList_Columns(18)
            Else
                sLX = sLX_DGV_CutList_Columns(18) & " [°]"
            End If
            .Columns.Add("C18", sLX) 'Beta
            .Columns("C18").Width = iCutList_ColWidth(18)
            .Columns("C18").MinimumWidth = 40
            .Columns("C18").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If Not bCutList_ColVisible(18) Then
                .Columns("C18").Visible = False
            End If

            ' In alternative-angle mode each angle cell shows two numbers, so both angle columns
            ' need at least 80 pixels.
            If bCutList_Show_AlphaBetaAlt Then
                .Columns("C17").MinimumWidth = 80
                .Columns("C18").MinimumWidth = 80
            End If
            '==============================================================================
            .Columns.Add("C2", sLX_DGV_CutList_Columns(2)) 'Am.
            .Columns("C2").Width = iCutList_ColWidth(2)
            .Columns("C2").MinimumWidth = 40
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            If Not bCutList_ColVisible(2) Then
                .Columns("C2").Visible = False
            End If
            .Columns.Add("C3", sLX_DGV_CutList_Columns(3)) 'Name
            .Columns("C3").Width = iCutList_ColWidth(3)
            .Columns("C3").MinimumWidth = 40
            .Columns("C3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            If Not bCutList_ColVisible(3) Then
                .Columns("C3").Visible = False
            End If
            .Columns.Add("C4", sLX_DGV_CutList_Columns(4)) 'Ausk_txt
            .Columns("C4").Width = iCutList_ColWidth(4)
            .Columns("C4").MinimumWidth = 40
            .Columns("C4").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            If Not bCutList_ColVisible(4) Then
                .Columns("C4").Visible = False
            End If

            If bCutList_ColUnitVisible(19) Then
                sLX = sLX_DGV_CutList_Columns(19)
            Else
                sLX = sLX_DGV_CutList_Columns(19) & " [" & sUnit_Mass & "]"
            End If
            .Columns.Add("C19", sLX) 'Gewicht/lfdm
            .Columns("C19").Width = iCutList_ColWidth(19)
            .Columns("C19").MinimumWidth = 40
            .Columns("C19").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If Not bCutList_ColVisible(19) Then
                .Columns("C19").Visible = False
            End If

            If bCutList_ColUnitVisible(20) Then
                sLX = sLX_DGV_CutList_Columns(20)
            Else
                sLX = sLX_DGV_CutList_Columns(20) & " [" & sCurrencyField(iCurrencyPointer, 1) & "]"
            End If
            .Columns.Add("C20", sLX) 'Preis/lfdm
            .Columns("C20").Width = iCutList_ColWidth(20)
            .Columns("C20").MinimumWidth = 50
            .Columns("C20").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If Not bCutList_ColVisible(20) Then
                .Columns("C20").Visible = False
            End If

            .Columns.Add("C21", sLX_DGV_CutList_Columns(21)) 'Remarks
            .Columns("C21").Width = iCutList_ColWidth(21)
            .Columns("C21").MinimumWidth = 40
            .Columns("C21").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            If Not bCutList_ColVisible(21) Then
                .Columns("C21").Visible = False
            End If

            .Columns.Add("C23", "") 'Mass_Pos
            .Columns("C23").Visible = False
            .Columns.Add("C24", "") 'Mass_Price
            .Columns("C24").Visible = False

            ' These image columns are only created here. They are inserted after all rows are
            ' added, so the positional Rows.Add values line up with the text columns alone.
            Dim imageColumn As New DataGridViewImageColumn()
            imageColumn.Name = "C7" 'ToleranceSign
            imageColumn.HeaderText = ""
            imageColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

            Dim imageColumn2 As New DataGridViewImageColumn()
            imageColumn2.Name = "C16" 'TypeOfCut
            imageColumn2.HeaderText = sLX_DGV_CutList_Columns(16)
            imageColumn2.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

            ' Totals are reset on each rebuild and add up only the rows shown for this bar.
            dCutListBar_TotalMass = 0D
            dCutListBar_TotalPrice = 0D

            ' With bCutListBar_NoBar set, the grid is left with its columns but no rows, no image
            ' columns and no totals.
            If bCutListBar_NoBar = False Then
                Dim iRowCounter As Integer = 0
                For n As Integer = 1 To iCutList_Count
                    ' A row matches when its bar name (column 1) equals the entry of
                    ' sSYSALIO_CutListBars at the current bar pointer.
                    If sSYSALIO_CutListBars(iCutListBar_Bar_Pointer) = sSYSALIO_CutList(n, 1) Then
                        ' Runs for each matching row before its cells are read, so columns 19 and
                        ' 20 below are read after this call.
                        Mass_Price_Actualizer(2, n) 'Calculate the amout of mass and price only
                        ' Right-aligns by integer part: the integer part's digit count picks how
                        ' many of the 40 spaces go in front, making it 10 characters wide.
                        ' Example: "123.45" gives Floor = 123, length 3, so 7 spaces and then
                        ' "123.45". This needs an integer part of at most 10 characters. A comma
                        ' decimal stops Val at the comma, which still gives the integer part.
                        Dim n1 As Double = Floor(Val(sSYSALIO_CutList(n, 11)))
                        sA = n1.ToString()
                        sCellText_CL(11) = sLT.Substring(0, iLT - sA.Length) & sSYSALIO_CutList(n, 11)
                        If bCutList_ColUnitVisible(11) Then
                            sCellText_CL(11) = sCellText_CL(11) & " " & sUnit_Length
                        End If

                        ' The cut length is not padded, only given the optional unit.
                        sCellText_CL(14) = sSYSALIO_CutList(n, 14)
                        If bCutList_ColUnitVisible(14) Then
                            sCellText_CL(14) = sCellText_CL(14) & " " & sUnit_Length
                        End If

                        n1 = Floor(Val(sSYSALIO_CutList(n, 17)))
                        sA = n1.ToString()
                        sCellText_CL(17) = sLT.Substring(0, iLT - sA.Length) & sSYSALIO_CutList(n, 17)
                        If bCutList_ColUnitVisible(17) Then
                            sCellText_CL(17) = sCellText_CL(17) & "°"
                        End If

                        n1 = Floor(Val(sSYSALIO_CutList(n, 18)))
                        sA = n1.ToString()
                        sCellText_CL(18) = sLT.Substring(0, iLT - sA.Length) & sSYSALIO_CutList(n, 18)
                        If bCutList_ColUnitVisible(18) Then
                            sCellText_CL(18) = sCellText_CL(18) & "°"
                        End If

                        ' Adds the complement 90 − angle in brackets after each angle. Example:
                        ' alpha "45,5" becomes 45.5 once the comma is replaced, and the cell ends
                        ' with "  [44.5°]" when units are shown.
                        If bCutList_Show_AlphaBetaAlt Then
                            dAlphaAlt = 0
                            ' The comma is replaced with a dot because Val reads only a dot as the
                            ' decimal separator. Without it "45,5" would be read as 45.
                            dAlphaAlt = 90.0 - Val(Replace(sSYSALIO_CutList(n, 17), ",", "."))
                            sCellText_CL(17) = sCellText_CL(17) & "  [" & dAlphaAlt.ToString
                            If bCutList_ColUnitVisible(17) Then
                                sCellText_CL(17) = sCellText_CL(17) & "°]"
                            Else
                                sCellText_CL(17) = sCellText_CL(17) & "]"
                            End If

                            dBetaAlt = 0
                            dBetaAlt = 90.0 - Val(Replace(sSYSALIO_CutList(n, 18), ",", "."))
                            sCellText_CL(18) = sCellText_CL(18) & "  [" & dBetaAlt.ToString
                            If bCutList_ColUnitVisible(18) Then
                                sCellText_CL(18) = sCellText_CL(18) & "°]"
                            Else
                                sCellText_CL(18) = sCellText_CL(18) & "]"
                            End If
                        End If

                        ' This check comes after the angle texts and their complements, so "000"
                        ' in column 15 overrides everything built for both angles.
                        If sSYSALIO_CutList(n, 15) = "000" Then
                            sCellText_CL(17) = "-"
                            sCellText_CL(18) = "-"
                        End If
                        n1 = Math.Floor(Val(sSYSALIO_CutList(n, 19)))
                        sA = n1.ToString()
                        sCellText_CL(19) = sLT.Substring(0, iLT - sA.Length) & sSYSALIO_CutList(n, 19)
                        If bCutList_ColUnitVisible(19) Then
                            sCellText_CL(19) = sCellText_CL(19) & " " & sUnit_Mass
                        End If
                        ' The comma is replaced with a dot before Val so that decimal mass values
                        ' add up exactly and are not cut off at the comma.
                        dCutListBar_TotalMass = dCutListBar_TotalMass + Val(Replace(sSYSALIO_CutList(n, 19), ",", "."))

                        n1 = Math.Floor(Val(sSYSALIO_CutList(n, 20)))
                        sA = n1.ToString()
                        sCellText_CL(20) = sLT.Substring(0, iLT - sA.Length) & sSYSALIO_CutList(n, 20)
                        If bCutList_ColUnitVisible(20) Then
                            sCellText_CL(20) = sCellText_CL(20) & " " & sCurrencyField(iCurrencyPointer, 1)
                        End If
                        dCutListBar_TotalPrice = dCutListBar_TotalPrice + Val(Replace(sSYSALIO_CutList(n, 20), ",", "."))

                        ' For profile types 2, 4, 7, 8 and 9, the profile's entry in the matching
                        ' designation table is found by the index in column 6. The number name
                        ' (column 1 of that table) is then replaced in the profile name (cut-list
                        ' column 10) by the quality name, taken from the column that the type's
                        ' _BezK_No array gives. Example: name "P 100", number "100", quality "Q1"
                        ' gives "P Q1". For other types the name is shown unchanged.
                        Select Case Val(sSYSALIO_CutList(n, 5))
                            Case 2 'Siegerland
                                Dummy_SName1 = sSProfil_BezK(CInt(Val(sSYSALIO_CutList(n, 6))), 1) 'Number
                                Dummy_QName1 = sSProfil_BezK(CInt(sSYSALIO_CutList(n, 6)), iSProfil_BezK_No(CInt(Val(sSYSALIO_CutList(n, 6))))) 'Qualität
                                Dummy_PName1 = Replace(sSYSALIO_CutList(n, 10), Dummy_SName1, Dummy_QName1)
                            Case 4 'CPROFIL
                                Dummy_SName1 = sCProfil_BezK(CInt(Val(sSYSALIO_CutList(n, 6))), 1) 'Number
                                Dummy_QName1 = sCProfil_BezK(CInt(sSYSALIO_CutList(n, 6)), iCProfil_BezK_No(CInt(Val(sSYSALIO_CutList(n, 6))))) 'Qualität
                                Dummy_PName1 = Replace(sSYSALIO_CutList(n, 10), Dummy_SName1, Dummy_QName1)
                            Case 7 'Schüco VA
                                Dummy_SName1 = sVAProfil_BezK(CInt(Val(sSYSALIO_CutList(n, 6))), 1) 'Number
                                Dummy_QName1 = sVAProfil_BezK(CInt(sSYSALIO_CutList(n, 6)), iVAProfil_BezK_No(CInt(Val(sSYSALIO_CutList(n, 6))))) 'Qualität
                                Dummy_PName1 = Replace(sSYSALIO_CutList(n, 10), Dummy_SName1, Dummy_QName1)
                            Case 8 'Schüco ALU
                                Dummy_SName1 = sAluProfil_BezK(CInt(Val(sSYSALIO_CutList(n, 6))), 1) 'Number
                                Dummy_QName1 = sAluProfil_BezK(CInt(sSYSALIO_CutList(n, 6)), iAluProfil_BezK_No(CInt(Val(sSYSALIO_CutList(n, 6))))) 'Qualität
                                Dummy_PName1 = Replace(sSYSALIO_CutList(n, 10), Dummy_SName1, Dummy_QName1)
                            Case 9 'Brass_Profil
                                Dummy_SName1 = sBrassProfil_BezK(CInt(Val(sSYSALIO_CutList(n, 6))), 1) 'Number
                                Dummy_QName1 = sBrassProfil_BezK(CInt(sSYSALIO_CutList(n, 6)), iBrassProfil_BezK_No(CInt(Val(sSYSALIO_CutList(n, 6))))) 'Qualität
                                Dummy_PName1 = Replace(sSYSALIO_CutList(n, 10), Dummy_SName1, Dummy_QName1)
                            Case Else
                                Dummy_PName1 = sSYSALIO_CutList(n, 10)
                        End Select

                        ' In sum mode the first and sixteenth cells (C0 and C2) come from per-bar
                        ' arrays instead of cut-list columns 0 and 2. They are indexed by the bar
                        ' pointer and by a 1-based counter that grows only on matching rows, so
                        ' the third matching row reads entry 3.
                        If bCutListBar_Sum Then
                            iRowCounter = iRowCounter + 1
                            Dim sD0 As String = sCLB_dyn_lfd_Nr(iCutListBar_Bar_Pointer, iRowCounter)
                            Dim sD15 As String = sCLB_dyn_PL_Pos(iCutListBar_Bar_Pointer, iRowCounter)
                            .Rows.Add(sD0, sSYSALIO_CutList(n, 22), sSYSALIO_CutList(n, 5), sSYSALIO_CutList(n, 7), sSYSALIO_CutList(n, 8), sSYSALIO_CutList(n, 9), Dummy_PName1, sSYSALIO_CutList(n, 1),
                                      sCellText_CL(11), sSYSALIO_CutList(n, 12), sSYSALIO_CutList(n, 13),
                                      sCellText_CL(14), sSYSALIO_CutList(n, 15), sCellText_CL(17), sCellText_CL(18), sD15, sSYSALIO_CutList(n, 3),
                                      sSYSALIO_CutList(n, 4), sCellText_CL(19), sCellText_CL(20), sSYSALIO_CutList(n, 21), sSYSALIO_CutList(n, 23), sSYSALIO_CutList(n, 24))
                        Else
                            ' In normal mode every raw value comes directly from the cut-list row.
                            .Rows.Add(sSYSALIO_CutList(n, 0), sSYSALIO_CutList(n, 22), sSYSALIO_CutList(n, 5), sSYSALIO_CutList(n, 7), sSYSALIO_CutList(n, 8), sSYSALIO_CutList(n, 9), Dummy_PName1, sSYSALIO_CutList(n, 1),
                                      sCellText_CL(11), sSYSALIO_CutList(n, 12), sSYSALIO_CutList(n, 13),
                                      sCellText_CL(14), sSYSALIO_CutList(n, 15), sCellText_CL(17), sCellText_CL(18), sSYSALIO_CutList(n, 2), sSYSALIO_CutList(n, 3),
                                      sSYSALIO_CutList(n, 4), sCellText_CL(19), sCellText_CL(20), sSYSALIO_CutList(n, 21), sSYSALIO_CutList(n, 23), sSYSALIO_CutList(n, 24))
                        End If

                        ' The row just added is the last one, so Rows.Count − 1 addresses its
                        ' length cell.
                        If sSYSALIO_CutList(n, 1) = "XXXXX" Then
                            .Item("C11", .Rows.Count - 1).Selected = True
                            .Item("C11", .Rows.Count - 1).Style = DefaultCellStyle_Bar_Markup
                        End If
                    End If
                Next
                ' Totals and image columns are handled only when at least one bar exists. Mass is
                ' formatted with three decimals and price with two, each with the unit when unit
                ' cells are enabled.
                If iCutListBar_Count >= 1 Then 'Add total
                    sCellText_CLBar(19) = dCutListBar_TotalMass.ToString("f3")
                    If bCutList_ColUnitVisible(19) Then
                        sCellText_CLBar(19) = dCutListBar_TotalMass.ToString("f3") & " " & sUnit_Mass
                    End If
                    sCellText_CLBar(20) = dCutListBar_TotalPrice.ToString("f2")
                    If bCutList_ColUnitVisible(20) Then
                        sCellText_CLBar(20) = dCutListBar_TotalPrice.ToString("f2") & " " & sCurrencyField(iCurrencyPointer, 1)
                    End If
                    ' Index 4 puts C7 after C0, C22, C5 and C6. Once C7 is in place, index 13 puts
                    ' C16 just before C15.
                    DataGridView_CutListBar.Columns.Insert(4, imageColumn)
                    DataGridView_CutListBar.Columns.Insert(13, imageColumn2)
                    If Not bCutList_ColVisible(7) Then
                        DataGridView_CutListBar.Columns("C7").Visible = False
                    End If
                    If Not bCutList_ColVisible(16) Then
                        DataGridView_CutListBar.Columns("C16").Visible = False
                    End If
                    ' The sum display is skipped when the rebuild is caused by a column-header
                    ' click.
                    If bCutList_ShowSum And Not bCutListBar_DGVColHeadClick Then
                        DGV_CutListBar_ShowSum()
                    End If
                End If
            End If
        End With
    End Sub

#End Region

End Class

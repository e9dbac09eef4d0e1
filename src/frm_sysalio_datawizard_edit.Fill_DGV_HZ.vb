' Fills the DataGridView_HZ grid from the shared record table sDW_Typ, where each record is
' addressed by a 1-based index and a field number, and shows a status picture per record.
' Fill_DGV_HZ takes one of three paths: it appends the rows of the last type block, rewrites the
' rows of one type block in place, or clears the grid and rebuilds every column and row. All three
' paths turn the twelve length flags of field 17 into a readable list, turn decimal points into
' commas and map the same fields to the same columns. While the fill runs, bFillMode is True and
' the traffic-light picture is red, and both are reset when it ends. The CellFormatting handler
' then shows one of three pictures in the image column, chosen by the hidden C_Icon cell of the
' same row.
Partial Public Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created on the first fill and reused by every later call, so repeated fills share one font
    ''' object; the rebuild path also derives the row height from it.
    ''' </summary>
    Private oFontHZ As Font

#Region "Methods frm_sysalio_datawizard_edit"
    ''' <summary>
    ''' The first two paths fill cells of columns that only the rebuild path creates, so the rebuild
    ''' path must have run at least once before them. Records are read from sDW_Typ in consecutive
    ''' blocks of iDW_MatAnz records per type.
    ''' </summary>
    Private Sub Fill_DGV_HZ()

        ' The red light and the wait cursor are set before any work starts. Refresh repaints the
        ' picture at once, because the fill runs on the UI thread and would otherwise hold back
        ' painting until it ends.
        PictureBox_TrafficLight.Image = My.Resources.trafficlight_red
        PictureBox_TrafficLight.Refresh()

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Flag setzen:
        bFillMode = True

        Dim i As Integer = 0
        Dim j As Integer = 0
        ' Rebuilt for each record from the flags in field 17; it becomes the text of column C3.
        Dim sLengths As String = ""
        Dim iItemWidth As Integer = 0    ' alte Breite der Spalte 2 

        If oFontHZ Is Nothing Then oFontHZ = New Font("Arial", 12, FontStyle.Regular)
        Dim fontHZ = oFontHZ
        ' A new style object is made on each call and set as the grid's default cell style, so
        ' every cell without its own style uses the shared font.
        Dim styleHZ As New DataGridViewCellStyle

        styleHZ.Font = fontHZ
        ' .NET fills the colours a new style leaves empty from the grid's defaults, Mono draws them
        ' empty (invisible text), so they are set as .NET takes them.
        styleHZ.BackColor = SystemColors.Window
        styleHZ.ForeColor = DataGridView_HZ.ForeColor
        styleHZ.SelectionBackColor = SystemColors.Highlight
        styleHZ.SelectionForeColor = SystemColors.HighlightText
        DataGridView_HZ.DefaultCellStyle = styleHZ


        With DataGridView_HZ
            ' Columns("C2") is only read when the grid already has columns. On the first fill
            ' ColumnCount is 0, iItemWidth stays 0, and the rebuild path then falls back to its
            ' 200-pixel default.
            If .ColumnCount > 1 Then
                iItemWidth = .Columns("C2").Width
            End If

            ' Modes 2 and 3 are taken only when there are more than 10 types. With 10 or fewer
            ' types, or with any other mode, the grid is cleared and rebuilt in full.
            If iDataWizard_Dim_Mode = 2 And iDW_TypAnz > 10 Then

                For i = 1 To iDW_MatAnz
                    ' j points into the last type block: with iDW_TypAnz = 12 and iDW_MatAnz = 3
                    ' it runs 34, 35, 36. The rows are appended, so they sit at grid rows j - 1
                    ' only if the grid already holds the first (iDW_TypAnz - 1) * iDW_MatAnz
                    ' records.
                    j = Int((iDW_TypAnz - 1) * iDW_MatAnz) + i

                    ' Field 17 must hold at least 12 characters here, because this path puts in no
                    ' default for an empty field.
                    sLengths = ""
                    ' Flag positions 0 to 10 stand for the fixed lengths 1, 2, 3, 4, 5, 6, 8, 10,
                    ' 12, 15 and 18 m, in that order.
                    If sDW_Typ(j, 17).Substring(0, 1) = "1" Then sLengths = "1 m"
                    If sDW_Typ(j, 17).Substring(1, 1) = "1" Then
                        ' Length > 1 only tests whether the list already has an entry, since every
                        ' entry is at least three characters long, such as "1 m". The first entry
                        ' is written alone, and each later one is appended after "; ".
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 2 m"
                        Else
                            sLengths = "2 m"
                        End If
                    End If
                    If sDW_Typ(j, 17).Substring(2, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 3 m"
                        Else
                            sLengths = "3 m"
                        End If
                    End If
                    If sDW_Typ(j, 17).Substring(3, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 4 m"
                        Else
                            sLengths = "4 m"
                        End If
                    End If
                    If sDW_Typ(j, 17).Substring(4, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 5 m"
                        Else
                            sLengths = "5 m"
                        End If
                    End If
                    If sDW_Typ(j, 17).Substring(5, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 6 m"
                        Else
                            sLengths = "6 m"
                        End If
                    End If
                    If sDW_Typ(j, 17).Substring(6, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 8 m"
                        Else
                            sLengths = "8 m"
                        End If
                    End If
                    If sDW_Typ(j, 17).Substring(7, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 10 m"
                        Else
                            sLengths = "10 m"
                        End If
                    End If
                    If sDW_Typ(j, 17).Substring(8, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 12 m"
                        Else
                            sLengths = "12 m"
                        End If
                    End If
                    If sDW_Typ(j, 17).Substring(9, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 15 m"
                        Else
                            sLengths = "15 m"
                        End If
                    End If
                    If sDW_Typ(j, 17).Substring(10, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 18 m"
                        Else
                            sLengths = "18 m"
                        End If
                    End If
                    ' Flag position 11 adds a free length: field 18 divided by 1000, with the
                    ' point turned into a comma. Flags "101000000001" with field 18 "2500" give "1
                    ' m; 3 m; 2,5 m", and an empty field 18 gives Val 0 and so "0 m".
                    If sDW_Typ(j, 17).Substring(11, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; " & Replace((Val(sDW_Typ(j, 18)) / 1000).ToString, ".", ",") & " m"
                        Else
                            sLengths = Replace((Val(sDW_Typ(j, 18)) / 1000).ToString, ".", ",") & " m"
                        End If
                    End If


                    ' Seventeen values, one per column in the order left by the rebuild path,
                    ' which puts the image column C0 at index 1. The literal "0" fills C0, whose
                    ' shown picture comes from CellFormatting and not from this value.
                    .Rows.Add(j.ToString,
                                       "0",
                                       sDW_Typ(j, 16),
                                       sDW_Typ(j, 3),
                                       sDW_Typ(j, 1),
                                       Replace(sLengths, ".", ","),
                                       sDW_Typ(j, 2),
                                       Replace(sDW_Typ(j, 4), ".", ","),
                                       sUnit_BasicPrice(CInt(sDW_Typ(j, 5)), 1),
                                       Replace(sDW_Typ(j, 6), ".", ","),
                                       Replace(sDW_Typ(j, 7), ".", ","),
                                       Replace(sDW_Typ(j, 8), ".", ","),
                                       Replace(sDW_Typ(j, 9), ".", ","),
                                       Replace(sDW_Typ(j, 10), ".", ","),
                                       Replace(sDW_Typ(j, 11), ".", ","),
                                       sDW_Typ(j, 13),
                                       sDW_Typ(j, 15)
                                       )
                Next

            ElseIf iDataWizard_Dim_Mode = 3 And iDW_TypAnz > 10 Then

                Dim iGridIndex As Integer
                For i = 1 To iDW_MatAnz
                    ' (iDW_Dim_Index - 1) * iDW_MatAnz + i selects the block of the type at
                    ' iDW_Dim_Index. With iDW_Dim_Index = 4 and iDW_MatAnz = 3 it gives records
                    ' 10, 11, 12, written to the existing grid rows 9, 10, 11.
                    iGridIndex = Int(iDW_Dim_Index * iDW_MatAnz) - iDW_MatAnz + i
                    sLengths = ""
                    ' Same flag-to-length conversion as in mode 2, and field 17 again needs at
                    ' least 12 characters.
                    If sDW_Typ(iGridIndex, 17).Substring(0, 1) = "1" Then sLengths = "1 m"
                    If sDW_Typ(iGridIndex, 17).Substring(1, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 2 m"
                        Else
                            sLengths = "2 m"
                        End If
                    End If
                    If sDW_Typ(iGridIndex, 17).Substring(2, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 3 m"
                        Else
                            sLengths = "3 m"
                        End If
                    End If
                    If sDW_Typ(iGridIndex, 17).Substring(3, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 4 m"
                        Else
                            sLengths = "4 m"
                        End If
                    End If
                    If sDW_Typ(iGridIndex, 17).Substring(4, 1) = "1" Then

                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 5 m"
                        Else
                            sLengths = "5 m"
                        End If

                    End If
                    If sDW_Typ(iGridIndex, 17).Substring(5, 1) = "1" Then

                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 6 m"
                        Else
                            sLengths = "6 m"
                        End If

                    End If
                    If sDW_Typ(iGridIndex, 17).Substring(6, 1) = "1" Then

                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 8 m"
                        Else
                            sLengths = "8 m"
                        End If

                    End If
                    If sDW_Typ(iGridIndex, 17).Substring(7, 1) = "1" Then

                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 10 m"
                        Else
                            sLengths = "10 m"
                        End If

                    End If
                    If sDW_Typ(iGridIndex, 17).Substring(8, 1) = "1" Then

                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 12 m"
                        Else
                            sLengths = "12 m"
                        End If

                    End If
                    If sDW_Typ(iGridIndex, 17).Substring(9, 1) = "1" Then

                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 15 m"
                        Else
                            sLengths = "15 m"
                        End If

                    End If
                    If sDW_Typ(iGridIndex, 17).Substring(10, 1) = "1" Then

                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 18 m"
                        Else
                            sLengths = "18 m"
                        End If

                    End If
                    If sDW_Typ(iGridIndex, 17).Substring(11, 1) = "1" Then

                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; " & Replace((Val(sDW_Typ(iGridIndex, 18)) / 1000).ToString, ".", ",") & " m"
                        Else
                            sLengths = Replace((Val(sDW_Typ(iGridIndex, 18)) / 1000).ToString, ".", ",") & " m"
                        End If

                    End If


                    ' Cells are set by column name, so the position of the inserted image column
                    ' does not matter here. This path adds no rows, so the rows must already
                    ' exist, and row iGridIndex - 1 must hold record iGridIndex, as the rebuild
                    ' path lays them out.
                    .Rows(iGridIndex - 1).Cells("C_Icon").Value = sDW_Typ(iGridIndex, 16)
                    .Rows(iGridIndex - 1).Cells("C1").Value = sDW_Typ(iGridIndex, 3)
                    .Rows(iGridIndex - 1).Cells("C2").Value = sDW_Typ(iGridIndex, 1)
                    .Rows(iGridIndex - 1).Cells("C3").Value = Replace(sLengths, ".", ",")
                    .Rows(iGridIndex - 1).Cells("C4").Value = sDW_Typ(iGridIndex, 2)
                    .Rows(iGridIndex - 1).Cells("C5").Value = Replace(sDW_Typ(iGridIndex, 4), ".", ",")
                    ' Field 5 is converted with CInt and used as the first index into
                    ' sUnit_BasicPrice, in all three paths, so a field that is not a number throws
                    ' here.
                    .Rows(iGridIndex - 1).Cells("C6").Value = sUnit_BasicPrice(CInt(sDW_Typ(iGridIndex, 5)), 1)
                    .Rows(iGridIndex - 1).Cells("C7").Value = Replace(sDW_Typ(iGridIndex, 6), ".", ",")
                    .Rows(iGridIndex - 1).Cells("C8").Value = Replace(sDW_Typ(iGridIndex, 7), ".", ",")
                    .Rows(iGridIndex - 1).Cells("C9").Value = Replace(sDW_Typ(iGridIndex, 8), ".", ",")
                    .Rows(iGridIndex - 1).Cells("C10").Value = Replace(sDW_Typ(iGridIndex, 9), ".", ",")
                    .Rows(iGridIndex - 1).Cells("C11").Value = Replace(sDW_Typ(iGridIndex, 10), ".", ",")
                    ' Column C14 takes field 11 and sits between C11 and C12 in the grid, the same
                    ' order the values take in Rows.Add.
                    .Rows(iGridIndex - 1).Cells("C14").Value = Replace(sDW_Typ(iGridIndex, 11), ".", ",")
                    .Rows(iGridIndex - 1).Cells("C12").Value = sDW_Typ(iGridIndex, 13)
                    .Rows(iGridIndex - 1).Cells("C13").Value = sDW_Typ(iGridIndex, 15)


                    ' Repaints the grid after each record, so the changed rows show while the loop
                    ' is still running.
                    .Refresh()

                Next

            Else
                ' Setting RowCount and ColumnCount to 0 removes all rows and columns. The columns
                ' below are therefore built from scratch on every rebuild, including the image
                ' column inserted at the end.
                .RowCount = 0
                .ColumnCount = 0
                .Refresh()

                ' Mono draws no text at all in a row lower than the font plus 6 px, so the row
                ' follows the font.
                .RowTemplate.Height = fontHZ.Height + 6

                ' C_ID holds the 1-based record index as text, is hidden, and always receives the
                ' first value of each row.
                .Columns.Add("C_ID", "ID")
                .Columns("C_ID").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns("C_ID").Visible = False
                .Columns("C_ID").SortMode = DataGridViewColumnSortMode.NotSortable

                ' C_Icon holds field 16 and is hidden; CellFormatting reads it to pick the picture
                ' shown in C0.
                .Columns.Add("C_Icon", "Status")
                .Columns("C_Icon").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns("C_Icon").Visible = False
                .Columns("C_Icon").SortMode = DataGridViewColumnSortMode.NotSortable

                ' Header texts come from sLX_DataWizard_HZ, whose entry numbers match the column
                ' names. Every column is NotSortable, so a header click never reorders rows, and
                ' grid row i - 1 keeps holding record i, as mode 3 expects.
                .Columns.Add("C1", sLX_DataWizard_HZ(1))
                .Columns("C1").MinimumWidth = 40
                .Columns("C1").Width = 80
                .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns("C1").Visible = True
                .Columns("C1").SortMode = DataGridViewColumnSortMode.NotSortable


                .Columns.Add("C2", sLX_DataWizard_HZ(2))
                .Columns("C2").MinimumWidth = 60
                ' A C2 width that the user widened beyond 200 pixels survives the rebuild. A width
                ' of 200 or less, including the 0 of a first fill, is reset to 200.
                If iItemWidth > 200 Then
                    .Columns("C2").Width = iItemWidth
                Else
                    .Columns("C2").Width = 200     ' voreingestellter Wert 
                End If
                .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns("C2").Visible = True
                .Columns("C2").SortMode = DataGridViewColumnSortMode.NotSortable


                .Columns.Add("C3", sLX_DataWizard_HZ(3))
                .Columns("C3").MinimumWidth = 40
                .Columns("C3").Width = 70
                .Columns("C3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("C3").Visible = True
                .Columns("C3").SortMode = DataGridViewColumnSortMode.NotSortable

                .Columns.Add("C4", sLX_DataWizard_HZ(4))
                .Columns("C4").MinimumWidth = 40
                .Columns("C4").Width = 70
                .Columns("C4").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns("C4").Visible = True
                .Columns("C4").SortMode = DataGridViewColumnSortMode.NotSortable

                .Columns.Add("C5", sLX_DataWizard_HZ(5))
                .Columns("C5").MinimumWidth = 40
                .Columns("C5").Width = 70
                .Columns("C5").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("C5").Visible = True
                .Columns("C5").SortMode = DataGridViewColumnSortMode.NotSortable

                .Columns.Add("C6", sLX_DataWizard_HZ(6))
                .Columns("C6").MinimumWidth = 40
                .Columns("C6").Width = 70
                .Columns("C6").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns("C6").Visible = True
                .Columns("C6").SortMode = DataGridViewColumnSortMode.NotSortable

                .Columns.Add("C7", sLX_DataWizard_HZ(7))
                .Columns("C7").MinimumWidth = 40
                .Columns("C7").Width = 95
                .Columns("C7").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("C7").Visible = True
                .Columns("C7").SortMode = DataGridViewColumnSortMode.NotSortable

                .Columns.Add("C8", sLX_DataWizard_HZ(8))
                .Columns("C8").MinimumWidth = 40
                .Columns("C8").Width = 95
                .Columns("C8").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("C8").Visible = True
                .Columns("C8").SortMode = DataGridViewColumnSortMode.NotSortable

                .Columns.Add("C9", sLX_DataWizard_HZ(9))
                .Columns("C9").MinimumWidth = 40
                .Columns("C9").Width = 80
                .Columns("C9").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("C9").Visible = True
                .Columns("C9").SortMode = DataGridViewColumnSortMode.NotSortable

                .Columns.Add("C10", sLX_DataWizard_HZ(10))
                .Columns("C10").MinimumWidth = 40
                .Columns("C10").Width = 80
                .Columns("C10").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("C10").Visible = True
                .Columns("C10").SortMode = DataGridViewColumnSortMode.NotSortable

                .Columns.Add("C11", sLX_DataWizard_HZ(11))
                .Columns("C11").MinimumWidth = 40
                .Columns("C11").Width = 80
                .Columns("C11").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("C11").Visible = True
                .Columns("C11").SortMode = DataGridViewColumnSortMode.NotSortable

                ' C14 is added before C12 and C13, so it appears directly after C11 in the grid.
                .Columns.Add("C14", sLX_DataWizard_HZ(14))
                .Columns("C14").MinimumWidth = 40
                .Columns("C14").Width = 80
                .Columns("C14").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("C14").Visible = True
                .Columns("C14").SortMode = DataGridViewColumnSortMode.NotSortable

                .Columns.Add("C12", sLX_DataWizard_HZ(12))
                .Columns("C12").MinimumWidth = 40
                .Columns("C12").Width = 90
                .Columns("C12").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns("C12").Visible = True
                .Columns("C12").SortMode = DataGridViewColumnSortMode.NotSortable

                .Columns.Add("C13", sLX_DataWizard_HZ(13))
                .Columns("C13").MinimumWidth = 40
                .Columns("C13").Width = 90
                .Columns("C13").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("C13").Visible = True
                .Columns("C13").SortMode = DataGridViewColumnSortMode.NotSortable


                ' The image column is created here but inserted only after the rows are added.
                ' Rows.Add below therefore passes 16 values, and each existing row gains an empty
                ' C0 cell when the column is inserted.
                Dim col As New DataGridViewImageColumn
                col.Name = "C0"
                col.HeaderText = "□"
                col.MinimumWidth = 20
                ' DisplayedCells set on the column itself keeps it sized to its visible pictures,
                ' even after the grid's AutoSizeColumnsMode is set to None at the end.
                col.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

                ' Walks every record from 1 to iDW_TypAnz * iDW_MatAnz, so sDW_Typ must hold that
                ' many records starting at index 1.
                For i = 1 To iDW_TypAnz * iDW_MatAnz
                    sLengths = ""

                    ' In Visual Basic an empty string compares equal to Nothing, so a missing or
                    ' empty field 17 is replaced in sDW_Typ itself by thirteen zeros. The
                    ' Substring calls below then have enough characters for that record, and it
                    ' shows no lengths.
                    If sDW_Typ(i, 17) = Nothing Then sDW_Typ(i, 17) = "0000000000000"
                    If sDW_Typ(i, 17).Substring(0, 1) = "1" Then sLengths = "1 m"
                    If sDW_Typ(i, 17).Substring(1, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 2 m"
                        Else
                            sLengths = "2 m"
                        End If
                    End If
                    If sDW_Typ(i, 17).Substring(2, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 3 m"
                        Else
                            sLengths = "3 m"
                        End If
                    End If
                    If sDW_Typ(i, 17).Substring(3, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 4 m"
                        Else
                            sLengths = "4 m"
                        End If
                    End If
                    If sDW_Typ(i, 17).Substring(4, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 5 m"
                        Else
                            sLengths = "5 m"
                        End If
                    End If
                    If sDW_Typ(i, 17).Substring(5, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 6 m"
                        Else
                            sLengths = "6 m"
                        End If
                    End If
                    If sDW_Typ(i, 17).Substring(6, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 8 m"
                        Else
                            sLengths = "8 m"
                        End If
                    End If
                    If sDW_Typ(i, 17).Substring(7, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 10 m"
                        Else
                            sLengths = "10 m"
                        End If
                    End If
                    If sDW_Typ(i, 17).Substring(8, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 12 m"
                        Else
                            sLengths = "12 m"
                        End If
                    End If
                    If sDW_Typ(i, 17).Substring(9, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 15 m"
                        Else
                            sLengths = "15 m"
                        End If
                    End If
                    If sDW_Typ(i, 17).Substring(10, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; 18 m"
                        Else
                            sLengths = "18 m"
                        End If
                    End If
                    If sDW_Typ(i, 17).Substring(11, 1) = "1" Then
                        If sLengths.Length > 1 Then
                            sLengths = sLengths & "; " & Replace((Val(sDW_Typ(i, 18)) / 1000).ToString, ".", ",") & " m"
                        Else
                            sLengths = Replace((Val(sDW_Typ(i, 18)) / 1000).ToString, ".", ",") & " m"
                        End If
                    End If


                    ' Values follow the column order C_ID, C_Icon, C1 to C11, C14, C12, C13. That
                    ' is the record index, then fields 16, 3 and 1, the length list, fields 2 and
                    ' 4, the sUnit_BasicPrice entry for field 5, and fields 6, 7, 8, 9, 10, 11, 13
                    ' and 15.
                    .Rows.Add(i.ToString,
                               sDW_Typ(i, 16),
                               sDW_Typ(i, 3),
                               sDW_Typ(i, 1),
                               Replace(sLengths, ".", ","),
                               sDW_Typ(i, 2),
                               Replace(sDW_Typ(i, 4), ".", ","),
                               sUnit_BasicPrice(CInt(sDW_Typ(i, 5)), 1),
                               Replace(sDW_Typ(i, 6), ".", ","),
                               Replace(sDW_Typ(i, 7), ".", ","),
                               Replace(sDW_Typ(i, 8), ".", ","),
                               Replace(sDW_Typ(i, 9), ".", ","),
                               Replace(sDW_Typ(i, 10), ".", ","),
                               Replace(sDW_Typ(i, 11), ".", ","),
                               sDW_Typ(i, 13),
                               sDW_Typ(i, 15)
                               )
                Next
                ' Inserting at index 1 puts C0 between C_ID and C_Icon. That is the column index
                ' CellFormatting tests, and the position of the "0" in the mode 2 rows.
                .Columns.Insert(1, col)

            End If

        End With

        ' Whatever path ran, the first row is selected and iDW_HZ_Index is set to 1, the record
        ' index of that row; an empty grid leaves both unchanged.
        If DataGridView_HZ.Rows.Count > 0 Then
            DataGridView_HZ.Rows(0).Selected = True
            iDW_HZ_Index = 1
        End If

        ' Flag löschen:
        bFillMode = False
        ' The green light, like the red one at the start, is repainted at once with Refresh.
        PictureBox_TrafficLight.Image = My.Resources.trafficlight_green
        PictureBox_TrafficLight.Refresh()

        Me.Cursor = System.Windows.Forms.Cursors.Default

        ' erlaubt den User die Breiten der Spalten zu ändern
        DataGridView_HZ.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        ' These settings apply after every path, so a C2 width changed by the user is carried into
        ' the next rebuild through iItemWidth.
        DataGridView_HZ.AllowUserToResizeColumns = True

    End Sub
#End Region

#Region "Events frm_sysalio_datawizard_edit"
    ' DataGridView_HZ
    Private Sub DataGridView_HZ_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DataGridView_HZ.CellFormatting
        ' Row index -1 is the header row, which has no C_Icon cell to read.
        If e.RowIndex > -1 Then
            ' Index 1 is the image column C0, which the rebuild path inserts there.
            If e.ColumnIndex = 1 Then
                ' The stored C_Icon value is compared with 1 and 5; any other value, including an
                ' empty cell, shows picEmpty. Only the displayed value changes, and the C0 cell
                ' keeps its stored content.
                Select Case DataGridView_HZ.Rows(e.RowIndex).Cells("C_Icon").Value
                    Case 1 : e.Value = picFav.Image
                    Case 5 : e.Value = picDisabled.Image
                    Case Else : e.Value = picEmpty.Image
                End Select
            End If
        End If
    End Sub
#End Region

End Class

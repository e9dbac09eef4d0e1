' Fills the dimension grid of the data wizard edit form from the shared sDW_GeoData table. It
' either rebuilds all columns and rows or, for tables of more than 10 rows in modes 2 and 3, only
' appends the last row or rewrites one row. When bDW_Fill_DGV_Dim_Calc is set, each row's values
' first go through the Calc_ routine chosen by iDW_Standard_AqTyp, and the results in
' sDW_Standard_Res are written back into sDW_GeoData before display. Calculations receive numbers
' with dots as decimal separator, while the grid shows them with commas. bFillMode, the red
' traffic light and the wait cursor span the filling, and afterwards the button managers run and
' the calc flag is cleared.
#Region "Imports"

Imports System
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Drawing
Imports System.Windows.Forms

#End Region ' Imports

Partial Public Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

#Region "Fill_DGV_Dim"

    ''' <summary>
    ''' Reads sDW_GeoData rows 1 to iDW_TypAnz, with the name in column 0 and values in columns 1 to
    ''' 30, and reads the column type codes and header texts from sDW_GeoTypUnit.
    ''' </summary>
    Private Sub Fill_DGV_Dim()

        ' Refresh makes the red light paint at once, before the fill keeps the form busy.
        PictureBox_TrafficLight.Image = My.Resources.trafficlight_red
        PictureBox_TrafficLight.Refresh()
        Cursor = Cursors.WaitCursor

        ' --------------------------------------------------------------------------------------
        ' Datagrid anzeigen
        ' --------------------------------------------------------------------------------------

        bDW_Dim_ListPosEditor = False

        ' Stays True until the grid is filled and the count label is set.
        bFillMode = True

        Dim sGeoName_Signatur As String = ""

        Dim Width_C0 As Integer = 0

        ' Holds one row's display strings; index A feeds column "C" + A, and index 0 is not used.
        Dim s2(30) As String
        Dim t As Integer

        ' Datagrid für GeoDaten anzeigen. Aktualisieren.
        With DataGridView_Dim
            ' The name column width is captured only when the grid already has more than the ID
            ' column, so a width the user set survives the rebuild below.
            If .ColumnCount > 1 Then Width_C0 = .Columns("C0").Width
            ' Wenn wegen Berechnung das DGV neu gefüllt wird, dann Spaltenbreiten übernehmen.

            If bDW_Fill_DGV_Dim_Calc = False Then
                ' Outside calc mode, with more than 10 rows, mode 2 skips the rebuild and only
                ' appends the newest row, and mode 3 only rewrites the edited row. With 10 or
                ' fewer rows, or when recalculating, the whole grid is rebuilt.
                If iDataWizard_Dim_Mode = 2 And iDW_TypAnz > 10 Then GoTo Next1
                If iDataWizard_Dim_Mode = 3 And iDW_TypAnz > 10 Then GoTo Next2
            End If

            ' Alle Zeilen und Spalten entfernen
            .RowCount = 0
            .ColumnCount = 0
            .Refresh()

            .RowTemplate.Height = 20

            ' ID
            .Columns.Add("C_ID", "ID")
            .Columns("C_ID").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' The hidden ID column receives the 1-based row number t.
            .Columns("C_ID").Visible = False
            .Columns("C_ID").SortMode = DataGridViewColumnSortMode.NotSortable


            ' Bezeichnung der Geometriegröße
            .Columns.Add("C0", sLX_DataWizard(56))
            .Columns("C0").MinimumWidth = 60
            ' Only a saved width above 200 is kept, so a first fill (Width_C0 = 0) or a narrower
            ' column gets 200. Example: a saved 260 stays 260, and a saved 150 becomes 200.
            If Width_C0 > 200 Then
                .Columns("C0").Width = Width_C0
            Else
                .Columns("C0").Width = 200
            End If
            .Columns("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("C0").Visible = True
            .Columns("C0").SortMode = DataGridViewColumnSortMode.NotSortable
            ' Geometriewerte
            If iDW_GeoAnz > 1 Then
                ' All 30 value columns are created so every row can carry 30 values, and
                ' visibility below shows only the first iDW_GeoAnz - 1. With iDW_GeoAnz of 1 or
                ' less, the grid holds only C_ID and C0.
                For c = 1 To 30
                    sGeoName_Signatur = "C" + c.ToString

                    ' Geometriewert benennen, ausrichten, sichtbar machen, mini-Breite
                    If Val(sDW_GeoTypUnit(0, c)) = 1 Or Val(sDW_GeoTypUnit(0, c)) = 2 Then
                        .Columns.Add(sGeoName_Signatur, sDW_GeoTypUnit(1, c) + vbNewLine + sDW_GeoTypUnit(2, c) + " [" + sDW_GeoTypUnit(3, c) + "]")
                    Else
                        .Columns.Add(sGeoName_Signatur, sTechnical_Values(Val(sDW_GeoTypUnit(0, c)), 1) & vbNewLine & sTechnical_Values(Val(sDW_GeoTypUnit(0, c)), 2) & " [" & sTechnical_Values(Val(sDW_GeoTypUnit(0, c)), 3) & "]")
                    End If
                    .Columns(sGeoName_Signatur).MinimumWidth = 40

                    ' Spaltenbreite kalkulieren
                    ' .NET raises a width below MinimumWidth to it, Mono throws, so the width is raised here.
                    .Columns(sGeoName_Signatur).Width = 40
                    ' The grid width left after about 210 pixels is shared by the visible value
                    ' columns and floored by Int. Example: a grid 850 wide with iDW_GeoAnz 9 gives
                    ' Int(640 / 8) = 80. A grid 400 wide gives Int(190 / 8) = 23, so the column
                    ' stays at 40.
                    If Int((.Width - 210) / (iDW_GeoAnz - 1)) > 40 Then .Columns(sGeoName_Signatur).Width = Int((.Width - 210) / (iDW_GeoAnz - 1))

                    ' Codes "2" and "-" are left-aligned; any other code, blank included, is
                    ' right-aligned.
                    Select Case Trim(sDW_GeoTypUnit(0, c))
                        Case "2", "-"
                            .Columns(sGeoName_Signatur).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        Case Else
                            .Columns(sGeoName_Signatur).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End Select
                    .Columns(sGeoName_Signatur).SortMode = DataGridViewColumnSortMode.NotSortable
                    ' With iDW_GeoAnz 9, columns C1 to C8 are visible and C9 to C30 are hidden.
                    If c < iDW_GeoAnz Then
                        .Columns(sGeoName_Signatur).Visible = True
                    Else
                        .Columns(sGeoName_Signatur).Visible = False
                    End If
                Next c 'Geometriewert Ende
            End If

            ' Cleared before the row loop, so the message at the end reflects only what this loop
            ' leaves in the flag.
            bDW_AutoCalc_Error = False

            ' Alle Geometriedaten in das DGV eintragen.
            For t = 1 To iDW_TypAnz
                ' In calc mode every row is recomputed, whatever results it already stores.
                If bDW_Fill_DGV_Dim_Calc = True Then
                    'grundsätzlich berechnen!
                    Select Case iDW_Standard_AqTyp
                        Case 1
                            Calc_Vkt(Val(Replace(sDW_GeoData(t, 1), ",", ".")), iDW_Standard_Dec)
                        Case 2
                            Calc_Vkt_hohl(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), iDW_Standard_Dec)
                        Case 4
                            Calc_HPQ_mit_Radien(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), Val(Replace(sDW_GeoData(t, 4), ",", ".")), iDW_Standard_Dec)
                        Case 5
                            Calc_Fl(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), iDW_Standard_Dec)
                        Case 6
                            Calc_Fl_hohl(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), iDW_Standard_Dec)
                        Case 8
                            Calc_HPR_mit_Radien(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), Val(Replace(sDW_GeoData(t, 4), ",", ".")), Val(Replace(sDW_GeoData(t, 5), ",", ".")), iDW_Standard_Dec)
                        Case 9
                            Calc_Rd(Val(Replace(sDW_GeoData(t, 1), ",", ".")), iDW_Standard_Dec)
                        Case 10
                            Calc_Rohr(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), iDW_Standard_Dec)
                        Case 11
                            Calc_Skt(Val(Replace(sDW_GeoData(t, 1), ",", ".")), iDW_Standard_Dec)
                        Case 12
                            Calc_Halbrund(Val(Replace(sDW_GeoData(t, 1), ",", ".")), iDW_Standard_Dec)
                        Case 13
                            Calc_Flachhalbrund(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), iDW_Standard_Dec)
                        Case 14
                            Calc_Hohlrundstab(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), iDW_Standard_Dec)
                        Case 15
                            Calc_LS_g(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), iDW_Standard_Dec)
                        Case 16
                            Calc_Lg_mit_Radien(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), Val(Replace(sDW_GeoData(t, 4), ",", ".")), iDW_Standard_Dec)
                        Case 17
                            Calc_LS_ug(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), iDW_Standard_Dec)
                        Case 18
                            Calc_Lu_mit_Radien(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), Val(Replace(sDW_GeoData(t, 4), ",", ".")), Val(Replace(sDW_GeoData(t, 5), ",", ".")), iDW_Standard_Dec)
                        Case 19
                            Calc_TS(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), Val(Replace(sDW_GeoData(t, 4), ",", ".")), iDW_Standard_Dec)
                        Case 20
                            Calc_TS_mit_Radien(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), Val(Replace(sDW_GeoData(t, 4), ",", ".")), Val(Replace(sDW_GeoData(t, 5), ",", ".")), iDW_Standard_Dec)
                        Case 21
                            Calc_US(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), Val(Replace(sDW_GeoData(t, 4), ",", ".")), iDW_Standard_Dec)
                        Case 22
                            Calc_US_mit_Radien(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), Val(Replace(sDW_GeoData(t, 4), ",", ".")), Val(Replace(sDW_GeoData(t, 5), ",", ".")), iDW_Standard_Dec)
                        Case 23
                            Calc_ZS(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), Val(Replace(sDW_GeoData(t, 4), ",", ".")), iDW_Standard_Dec)
                        Case 24
                            Calc_ZNP(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), Val(Replace(sDW_GeoData(t, 4), ",", ".")), Val(Replace(sDW_GeoData(t, 5), ",", ".")), Val(Replace(sDW_GeoData(t, 6), ",", ".")), iDW_Standard_Dec)
                        Case 25
                            Calc_IS(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), Val(Replace(sDW_GeoData(t, 4), ",", ".")), iDW_Standard_Dec)
                        Case 26
                            Calc_IS_R(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), Val(Replace(sDW_GeoData(t, 4), ",", ".")), Val(Replace(sDW_GeoData(t, 5), ",", ".")), iDW_Standard_Dec)
                        Case 27
                            Calc_Ellipse(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), iDW_Standard_Dec)
                        Case 28
                            Calc_Hohlellipse(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), iDW_Standard_Dec)
                        Case 29
                            Calc_Lg_mit_R1(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), iDW_Standard_Dec)
                        Case 30
                            Calc_Lu_mit_R1(Val(Replace(sDW_GeoData(t, 1), ",", ".")), Val(Replace(sDW_GeoData(t, 2), ",", ".")), Val(Replace(sDW_GeoData(t, 3), ",", ".")), Val(Replace(sDW_GeoData(t, 4), ",", ".")), iDW_Standard_Dec)
                    End Select

                    ' Übergebe die Berechnungsergebnisse (Alle verfügbaren Geometrien) an das Grid.
                    For i = iDW_Standard_Start To iDW_Standard_End
                        ' Only columns iDW_Standard_Start to iDW_Standard_End are overwritten with
                        ' sDW_Standard_Res, and columns outside that range keep their stored
                        ' values.
                        sDW_GeoData(t, i) = sDW_Standard_Res(i)
                    Next i
                End If

                ' Alle Datenwerte im DGV ablegen, eine Position tiefer
                For A = 1 To 30
                    ' For display, dots become commas, while sDW_GeoData keeps its own form.
                    s2(A) = Replace(sDW_GeoData(t, A), ".", ",")
                Next A
                ' Grid row t - 1 gets t in C_ID, the name in C0 and s2(1) to s2(30) in C1 to C30,
                ' and the current column count is passed along with them.
                .Rows.Add(DGV_Values(.ColumnCount, t.ToString, sDW_GeoData(t, 0), s2(1), s2(2), s2(3), s2(4), s2(5), s2(6), s2(7), s2(8), s2(9), s2(10), s2(11), s2(12), s2(13), s2(14), s2(15), s2(16), s2(17), s2(18), s2(19), s2(20), s2(21), s2(22), s2(23), s2(24), s2(25), s2(26), s2(27), s2(28), s2(29), s2(30)))

            Next t
            ' Jumps past the two shortcut paths.
            GoTo Next3

Next1:
            ' The append path needs the grid to already hold rows 1 to iDW_TypAnz - 1 with the
            ' current columns, and it adds only the last data row.
            t = iDW_TypAnz
            For A = 1 To 30
                s2(A) = Replace(sDW_GeoData(t, A), ".", ",")
            Next A
            .Rows.Add(DGV_Values(.ColumnCount, t.ToString, sDW_GeoData(t, 0), s2(1), s2(2), s2(3), s2(4), s2(5), s2(6), s2(7), s2(8), s2(9), s2(10), s2(11), s2(12), s2(13), s2(14), s2(15), s2(16), s2(17), s2(18), s2(19), s2(20), s2(21), s2(22), s2(23), s2(24), s2(25), s2(26), s2(27), s2(28), s2(29), s2(30)))
            .Refresh()
            GoTo Next3
Next2:
            ' Data rows are 1-based and grid rows 0-based, so data row 5 is written to grid row 4.
            ' Columns and other rows stay untouched.
            .Rows(iDW_Dim_Index - 1).Cells("C0").Value = sDW_GeoData(iDW_Dim_Index, 0)
            For A = 1 To 30
                .Rows(iDW_Dim_Index - 1).Cells("C" + A.ToString).Value = Replace(sDW_GeoData(iDW_Dim_Index, A), ".", ",")
            Next A
            .Refresh()
Next3:
        End With
        ' Shows the total data row count, not only the rows changed by a shortcut path.
        Label_Info_BG_Count.Text = sLX_DataWizard(57) + ": " + iDW_TypAnz.ToString     ' "Anzahl"
        ' The label's right edge is aligned with the grid's right edge.
        Label_Info_BG_Count.Left = DataGridView_Dim.Right - Label_Info_BG_Count.Width

        bFillMode = False


        ' Dimenstabelle sofort auf Position stellen
        Select Case iDataWizard_Dim_Mode
            ' Modes 1, 2 and 3 leave the selection as it is, and any other mode selects the first
            ' row.
            Case 1, 2, 3
            Case Else


                If DataGridView_Dim.Rows.Count > 0 Then
                    DataGridView_Dim.Rows(0).Selected = True
                    iDW_Dim_CurrentRow = 0
                    If DataGridView_Dim.Rows.Count = 1 Then iDW_Dim_CurrentRow = 0
                    bDW_Dim_ListPosEditor = True
                End If

        End Select


        ' With any row present, the position editor flag is set in every mode, and the position
        ' buttons are updated before the general dimension buttons.
        If DataGridView_Dim.Rows.Count > 0 Then
            bDW_Dim_ListPosEditor = True
            Button_Manager_DimPos()
        End If

        Button_Manager_Dim()

        ' Cleared so the next call only redisplays unless a caller sets the flag again.
        bDW_Fill_DGV_Dim_Calc = False


        ' Reports once after the whole fill, instead of once per row.
        If bDW_AutoCalc_Error = True Then
            MsgBox(sLX_MSG(174, 2) + vbNewLine + sLX_MSG(174, 3), MsgBoxStyle.Information, sLX_MSG(174, 1))       ' Please check
        End If

        bDW_AutoCalc_Error = False

        PictureBox_TrafficLight.Image = My.Resources.trafficlight_green
        PictureBox_TrafficLight.Refresh()
        Cursor = Cursors.Default
        ' Widths set above stay fixed, and the user may resize columns afterwards.
        DataGridView_Dim.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView_Dim.AllowUserToResizeColumns = True

    End Sub


#End Region ' Fill_DGV_Dim


End Class ' frm_sysalio_datawizard_edit

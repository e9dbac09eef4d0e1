' Converts stored base quantities (area in m², volume in m³, mass in g) into the chosen display
' units and shows them with a comma as the decimal separator. It also rebuilds the three-column
' results grid, fills the template combo box and owner-draws its list items. Clear_Results and
' Fill_DGV_Results build the same grid columns. Show_Results rounds dTC_kgm, which
' Fill_DGV_Results writes into the grid's last row, so the shown figure is rounded only if
' Show_Results runs first. Picking a template calls Set_Template_TC.
Imports System.Drawing
Imports System.Math

Partial Public Class Form_SYSALIO_TechnicalCalc
    Inherits System.Windows.Forms.Form

#Region "subs functions"


    '260219 Anzeige Ergebnis
    Private Sub Show_Results()
        Dim m As Decimal = Nothing
        ' Column 2 of the unit table holds the conversion factor as text that may use a comma. Val
        ' only reads a dot as the decimal point and stops at a comma, so "0,5" would read as 0
        ' without the Replace. With a factor text of "10000" and dTC_Aq_m2 = 0.5, m becomes 5000.
        m = CDec(dTC_Aq_m2 * Val(Replace(sUnit_Area(iTC_Unit_Area_Aq_Pointer, 2), ",", ".")))
        ' Rounds to iTechCalc_Dec places, which must lie between 0 and 28 for Decimal. The
        ' invariant "G" format gives a dot, which is then swapped for a comma; 0.123456 with 3
        ' places shows "0,123".
        Label_Aq_Text.Text = Replace(Math.Round(m, iTechCalc_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture), ".", ",")
        '260226
        If m > 0 Then
            ' Copy and print need a positive cross-section area. Deflection also needs the density
            ' label, read back from its comma text, to be above zero.
            Button_Copy.Enabled = True
            Button_Print.Enabled = True
            Button_DeflectionCalc.Enabled = Val(Replace(Label_Rho_Text.Text, ",", ".")) > 0
        Else
            Button_Copy.Enabled = False
            Button_Print.Enabled = False
            Button_DeflectionCalc.Enabled = False
        End If


        Dim m1 As Decimal = Nothing
        m1 = CDec(dTC_Aoa_m2 * Val(Replace(sUnit_Area(iTC_Unit_Area_Aoa_Pointer, 2), ",", ".")))
        Label_Aoa_Text.Text = Replace(Math.Round(m1, iTechCalc_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture), ".", ",")

        Dim m2 As Decimal = Nothing
        m2 = CDec(dTC_Volume_m3 * Val(Replace(sUnit_Volume(iTC_Unit_Volume_Pointer, 2), ",", ".")))
        Label_Vol_Text.Text = Replace(Math.Round(m2, iTechCalc_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture), ".", ",")

        Dim m4 As Decimal = Nothing
        m4 = CDec(dTC_Mass_g * Val(Replace(sUnit_Mass_Field(iTC_Unit_Mass_Pointer, 2), ",", ".")))
        Label_Mass_Text.Text = Replace(Math.Round(m4, iTechCalc_Dec).ToString("G", System.Globalization.CultureInfo.InvariantCulture), ".", ",")

        '260219 Fehlende Werte in DGV_Results auf 3 Stellen hinter dem Komma runden wenn <=1 
        If dTC_kgm <= 1 Then
            ' Values up to 1 always keep exactly three decimals whatever iTechCalc_Dec is, so
            ' 0.04567 becomes 0.046. Larger values follow the user's decimal setting.
            dTC_kgm = Math.Round(dTC_kgm, 3)
        Else
            dTC_kgm = Math.Round(dTC_kgm, iTechCalc_Dec)
        End If

    End Sub


    '260201 Result Grid leeren
    Private Sub Clear_Results()
        ' Resets the four labels and leaves the grid with its header columns only. It disables the
        ' same three buttons that Show_Results disables for a zero area.
        Label_Aq_Text.Text = "0"
        Label_Aoa_Text.Text = "0"
        Label_Vol_Text.Text = "0"
        Label_Mass_Text.Text = "0"

        With DataGridView_Results
            .RowCount = 1
            ' Removing every column also discards the old rows. The three columns are then
            ' re-added with their widths, alignments and localized headers.
            .ColumnCount = 0
            .Refresh()
            .Columns.Add("C0", sLX_PartEdit(22))
            .Columns("C0").MinimumWidth = 302
            .Columns("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Add("C1", sLX_PartEdit(23))
            .Columns("C1").MinimumWidth = 80
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Add("C2", sLX_PartEdit(24))
            .Columns("C2").MinimumWidth = 70
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With
        Button_Copy.Enabled = False
        Button_Print.Enabled = False
        Button_DeflectionCalc.Enabled = False
    End Sub

    '251229 DGV_Results mit Ergebnissen füllen
    Private Sub Fill_DGV_Results()

        With DataGridView_Results
            .RowCount = 1
            .ColumnCount = 0
            .Refresh()
            ' The template height only affects rows added afterwards, so it is set before the
            ' Rows.Add calls.
            .RowTemplate.Height = 20
            .Columns.Add("C0", sLX_PartEdit(22))
            .Columns("C0").MinimumWidth = 302
            .Columns("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns.Add("C1", sLX_PartEdit(23))
            .Columns("C1").MinimumWidth = 80
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns.Add("C2", sLX_PartEdit(24))
            .Columns("C2").MinimumWidth = 70
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            ' Adds one row per standard result. iTC_AI_Pointer maps result index i to a row of
            ' sTechnical_Values, whose columns 1 and 2 form the caption and whose column 3 gives
            ' the unit.
            For i As Integer = iTC_Standard_Start To iTC_Standard_End
                .Rows.Add(
                sTechnical_Values(iTC_AI_Pointer(i), 1) & " " &
                sTechnical_Values(iTC_AI_Pointer(i), 2) & ":",
                Replace(sTC_Results(i), ".", ","),
                sTechnical_Values(iTC_AI_Pointer(i), 3))
            Next

            ' dTC_kgm is turned into text by the current culture before any dot is swapped for a
            ' comma.
            .Rows.Add(sLX_DefCalc(9), Replace(dTC_kgm, ".", ","), "kg/m")

        End With

    End Sub

    Private Sub Fill_ComboBox_Templates()
        With ComboBox_Templates
            .Items.Clear()
            ' Items 2 to 29 of the template texts give 28 entries. Combo positions 1 to 28 below
            ' are one-based.
            For i As Integer = 2 To 29
                .Items.Add(sLX_DataWizard_Temp(i))
            Next
            ' Maps the profile type code to a list position. The codes are not in list order, for
            ' example type 13 gives 7 and type 10 gives 8. An unknown code selects the first
            ' entry.
            Select Case iTC_Standard_AqTyp
                Case 1 'Platte()
                    iTC_Standard_ComboIndex = 1
                Case 2 'Platte(Stein)
                    iTC_Standard_ComboIndex = 2
                Case 5 'Kreis-Ring()
                    iTC_Standard_ComboIndex = 3
                Case 6 'Kreis-Ring(Stein)
                    iTC_Standard_ComboIndex = 4
                Case 9 'Rechteck-Ring
                    iTC_Standard_ComboIndex = 5
                Case 12 'Rechteck-Ring(Stein)
                    iTC_Standard_ComboIndex = 6
                Case 13 'Ellipse-Ring
                    iTC_Standard_ComboIndex = 7
                Case 10 'Ellipse()
                    iTC_Standard_ComboIndex = 8
                Case 14 'Ellipse-Ring(Stein)
                    iTC_Standard_ComboIndex = 9
                Case 11 'Ellipse()
                    iTC_Standard_ComboIndex = 10
                Case 4 'Rohr()
                    iTC_Standard_ComboIndex = 11
                Case 8 'Rohr(Stein)
                    iTC_Standard_ComboIndex = 12
                Case 15 'Winkel
                    iTC_Standard_ComboIndex = 13
                Case 29 'Winkel(Stein)
                    iTC_Standard_ComboIndex = 14
                Case 16 'IPE
                    iTC_Standard_ComboIndex = 15
                Case 17 'IPB
                    iTC_Standard_ComboIndex = 16
                Case 30 'HEA
                    iTC_Standard_ComboIndex = 17
                Case 18 'Schiene
                    iTC_Standard_ComboIndex = 18
                Case 19 'Trapez
                    iTC_Standard_ComboIndex = 19
                Case 20 'Eisen
                    iTC_Standard_ComboIndex = 20
                Case 21 'Ecken
                    iTC_Standard_ComboIndex = 21
                Case 22 'Ecken(Stein)
                    iTC_Standard_ComboIndex = 22
                Case 23 'Wand()
                    iTC_Standard_ComboIndex = 23
                Case 24 'Wand-Ring()
                    iTC_Standard_ComboIndex = 24
                Case 25 'Wand-Ring(Stein)
                    iTC_Standard_ComboIndex = 25
                Case 26 'Pendelwand()
                    iTC_Standard_ComboIndex = 26
                Case 27 'Pendelwand-Ring()
                    iTC_Standard_ComboIndex = 27
                Case 28 'Pendelwand-Ring(Stein)
                    iTC_Standard_ComboIndex = 28
                Case Else
                    iTC_Standard_ComboIndex = 1
            End Select
            ' Converts to a zero-based index, so type 30 gives SelectedIndex 16. Items.Clear left
            ' the index at -1, so this raises SelectedIndexChanged. That handler stores the
            ' zero-based index back into iTC_Standard_ComboIndex and calls Set_Template_TC.
            .SelectedIndex = iTC_Standard_ComboIndex - 1
            .Refresh()
        End With
    End Sub

#End Region

#Region "click events"

    Private Sub ComboBox_Templates_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Templates.DrawItem

        ' An index of -1 is drawn when no item exists, and there is nothing to paint.
        If e.Index < 0 Then Exit Sub
        ' Hintergrund und Text als Variable speichern
        Dim backColor As Color = Nothing
        Dim txt As String = CStr(ComboBox_Templates.Items(e.Index))
        ' Hot or selected items get the system highlight. Other items alternate between a
        ' grey-blue on even indexes and WhiteSmoke on odd ones.
        If CBool(e.State And DrawItemState.HotLight) Or
                    CBool(e.State And DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            If e.Index Mod 2 = 0 Then
                backColor = Color.FromArgb(225, 228, 232)
            Else
                backColor = Color.WhiteSmoke
            End If
            ' Box als Hintergrund
            Using backBrush As New SolidBrush(backColor)
                e.Graphics.FillRectangle(
                                    backBrush,
                                    e.Bounds
                                        )
            End Using
        End If
        ' Text darstellen
        Using foreBrush As New SolidBrush(e.ForeColor)
            ' Text starts at the item's top-left corner in the item's foreground colour. Each
            ' brush is disposed at the end of its Using block.
            e.Graphics.DrawString(
                            txt,
                            e.Font,
                            foreBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    '251229
    Private Sub Button_Combo_Templates_Click(sender As Object, e As EventArgs) Handles Button_Combo_Templates.Click
        With ComboBox_Templates
            ' Only opens the list and never closes it. Focus then moves to Button_Focus.
            If .DroppedDown = False Then
                .DroppedDown = True
            End If
        End With
        Button_Focus.Focus()
    End Sub

    '251229 aufklappen und ausfüllen
    Private Sub ComboBox_Templates_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Templates.SelectedIndexChanged
        'wenn Wert ausgewählt wurde
        iTC_Standard_ComboIndex = ComboBox_Templates.SelectedIndex
        ' The index stored here is zero-based, unlike the one-based value set in
        ' Fill_ComboBox_Templates. The label text gets a leading space before Set_Template_TC
        ' applies the template.
        Label_Templates_Text.Text = " " & ComboBox_Templates.SelectedItem.ToString
        Set_Template_TC()
    End Sub
#End Region
End Class

' Computes a weight, a second weight from the HGW value and a total price for a set of bar
' lengths, and shows them as rows of DataGridView_Info. Fill_DGV_Info does all of this work. It
' reads the KGM, HGW, base-price and user-length text boxes on every call, so the button,
' combo-box and checkbox handlers only change an input and call it again. Prices come from the
' shared sCurrencyField table, where each row is a currency with its text in columns 1 and 3 and
' its rate in column 2, together with iPEdi_CurrencyPointer and iPE_PriceUnitPointerAbsolut. While
' bProfileditor_Pro_Start is True the checkbox handlers skip the rebuild, and both combo boxes are
' drawn by hand and keep 1-based pointers to their selection.
Partial Public Class Form_SYSALIO_Profileditor_Pro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes the HGW value equal to the KGM value and rebuilds the grid, so both weight columns
    ''' then show the same numbers. Focus goes to Button_Focus first, so the clicked button does not
    ''' keep it.
    ''' </summary>
    Private Sub Buttonn_EquateMass_Click(sender As Object, e As EventArgs) Handles Button_EquateMass.Click
        Button_Focus.Focus()
        TextBox_HGW.Text = TextBox_KGM.Text
        Call Fill_DGV_Info()
    End Sub
    ''' <summary>
    ''' Adds one entry per currency row 1 to iCurrencyCount, shown as column 1 and column 3 joined
    ''' by " - ". Table rows are 1-based and combo items 0-based, so the start selection is
    ''' iCurrencyPointer - 1. A change of selection raises SelectedIndexChanged, which sets
    ''' iPEdi_CurrencyPointer and refills the grid. A pointer of 0 gives index -1, which leaves no
    ''' item selected.
    ''' </summary>
    Private Sub Fill_Combo_CurrencyBaseUnit()
        With ComboBox_CurrencyBaseUnit
            .Items.Clear()
            For i As Integer = 1 To iCurrencyCount
                .Items.Add(sCurrencyField(i, 1) & " - " & sCurrencyField(i, 3))
            Next i
            .SelectedIndex = iCurrencyPointer - 1
            .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Owner-draw handler. Index is negative when there is no item to draw, for example in an empty
    ''' list. Hot or selected items use the system highlight from DrawBackground. The others
    ''' alternate between a grey-blue for even indices and WhiteSmoke for odd ones, so the list
    ''' reads as stripes. The text is drawn at the top-left corner of the item bounds in
    ''' e.ForeColor, which follows the highlight state.
    ''' </summary>
    Private Sub ComboBox_CurrencyBaseUnit_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_CurrencyBaseUnit.DrawItem
        If e.Index < 0 Then Exit Sub
        Dim sText As String = CType(ComboBox_CurrencyBaseUnit.Items(e.Index), String)
        If (e.State And DrawItemState.HotLight) Or (e.State And DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            Dim cBackColor As Color = CType(IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            Using oBackBrush As New SolidBrush(cBackColor)
                e.Graphics.FillRectangle(oBackBrush, e.Bounds)
            End Using
        End If
        Using oTextBrush As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(sText, e.Font, oTextBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub
    ''' <summary>
    ''' Opens the currency list from a separate button. DroppedDown is only set while the list is
    ''' closed, and focus is then moved away from the button.
    ''' </summary>
    Private Sub Button_Combo_CurrencyBaseUnit_Click(sender As Object, e As EventArgs) Handles Button_Combo_CurrencyBaseUnit.Click
        With ComboBox_CurrencyBaseUnit
            If Not .DroppedDown = True Then
                .DroppedDown = True
            End If
        End With
        Button_Focus.Focus()
    End Sub
    ''' <summary>
    ''' Turns the 0-based selection back into a 1-based currency row. The label repeats the item
    ''' text with a leading space, and the grid is refilled so every total is shown in the newly
    ''' chosen currency.
    ''' </summary>
    Private Sub ComboBox_CurrencyBaseUnit_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox_CurrencyBaseUnit.SelectedIndexChanged
        iPEdi_CurrencyPointer = ComboBox_CurrencyBaseUnit.SelectedIndex + 1
        Label_CurrencyUnit_Text.Text = " " & sCurrencyField(ComboBox_CurrencyBaseUnit.SelectedIndex + 1, 1) & " - " & sCurrencyField(ComboBox_CurrencyBaseUnit.SelectedIndex + 1, 3)
        Call Fill_DGV_Info()
    End Sub
    ''' <summary>
    ''' Commas are turned into points because Val reads only a point as the decimal separator. An
    ''' empty or non-numeric box therefore becomes 0, which gives zero weights and prices rather
    ''' than an error. Example: "2,5" becomes "2.5" and then 2.5.
    ''' </summary>
    Private Sub Fill_DGV_Info()
        Dim dPEdi_KGM As Decimal = CDec(Val(Replace(TextBox_KGM.Text, ",", ".")))
        Dim dPEdi_HGW As Decimal = CDec(Val(Replace(TextBox_HGW.Text, ",", ".")))
        ' Stays 0 when the base price is not positive or the unit pointer matches no case, so that
        ' row's total shows 0.00.
        Dim dPEdi_PricePerUnit As Decimal = 0
        Dim dPEdi_BasicPrice As Decimal = CDec(Val(Replace(TextBox_BasicPrice.Text, ",", ".")))
        ' Slot 0 of these 13-slot arrays is unused. Slots 1 to 11 hold the fixed lengths in mm,
        ' and slot 12 holds the user length.
        Dim dPEdi_TotalPrice(12) As Decimal
        Dim dPEdi_LL(12) As Decimal
        dPEdi_LL(1) = 1000
        dPEdi_LL(2) = 2000
        dPEdi_LL(3) = 3000
        dPEdi_LL(4) = 4000
        dPEdi_LL(5) = 5000
        dPEdi_LL(6) = 6000
        dPEdi_LL(7) = 8000
        dPEdi_LL(8) = 10000
        dPEdi_LL(9) = 12000
        dPEdi_LL(10) = 15000
        dPEdi_LL(11) = 18000
        dPEdi_LL(12) = CDec(Val(Replace(TextBox_LL_User.Text, ",", ".")))
        Dim dPEdi_Weight_LL(12) As Decimal
        Dim dPEdi_HGW_LL(12) As Decimal
        Dim j As Integer 'für DGV - Anlage
        ' Every length is computed, even unchecked ones; the checkboxes only decide which rows are
        ' shown. With the KGM value taken per metre, length mm × KGM / 1000 gives kg. Example:
        ' 6000 mm and 2.5 give 6000 × 2.5 / 1000 = 15 kg.
        For i As Integer = 1 To 12
            dPEdi_Weight_LL(i) = dPEdi_LL(i) * dPEdi_KGM / 1000
            dPEdi_HGW_LL(i) = dPEdi_LL(i) * dPEdi_HGW / 1000
            dPEdi_PricePerUnit = 0
            ' Per-kg units price the HGW-based weight, per-t units divide that by another 1000,
            ' and per-m units price the length in metres. The result is in the base currency.
            ' Example for case 1: 15 kg × 1.20 = 18.
            If dPEdi_BasicPrice > 0 Then
                Select Case iPE_PriceUnitPointerAbsolut
                    Case 1               ' € / kg
                        dPEdi_PricePerUnit = dPEdi_HGW_LL(i) * dPEdi_BasicPrice
                    Case 2               ' € / t
                        dPEdi_PricePerUnit = dPEdi_HGW_LL(i) * dPEdi_BasicPrice / 1000
                    Case 3               ' € / m
                        dPEdi_PricePerUnit = dPEdi_LL(i) / 1000 * dPEdi_BasicPrice
                    Case 7               ' CHF / kg
                        ' Foreign price units are converted to base currency by dividing by that
                        ' currency's column 2 rate. The row is fixed per case (2 = CHF, 3 = US $,
                        ' 4 = GBP, 5 = YEN), independent of the selected currency. The rate must
                        ' be non-zero: Val gives 0 for an empty or non-numeric field, and the
                        ' resulting infinite Double cannot be converted to Decimal.
                        dPEdi_PricePerUnit = dPEdi_HGW_LL(i) * dPEdi_BasicPrice / Val(sCurrencyField(2, 2))
                    Case 8               ' CHF / t
                        dPEdi_PricePerUnit = dPEdi_HGW_LL(i) * dPEdi_BasicPrice / 1000 / Val(sCurrencyField(2, 2))
                    Case 9               ' CHF / m
                        dPEdi_PricePerUnit = dPEdi_LL(i) / 1000 * dPEdi_BasicPrice / Val(sCurrencyField(2, 2))
                    Case 13               ' US $ / kg
                        dPEdi_PricePerUnit = dPEdi_HGW_LL(i) * dPEdi_BasicPrice / Val(sCurrencyField(3, 2))
                    Case 14               ' US $ / t
                        dPEdi_PricePerUnit = dPEdi_HGW_LL(i) * dPEdi_BasicPrice / 1000 / Val(sCurrencyField(3, 2))
                    Case 15               ' US $ / m
                        dPEdi_PricePerUnit = dPEdi_LL(i) / 1000 * dPEdi_BasicPrice / Val(sCurrencyField(3, 2))
                    Case 19               ' GBP / kg
                        dPEdi_PricePerUnit = dPEdi_HGW_LL(i) * dPEdi_BasicPrice / Val(sCurrencyField(4, 2))
                    Case 20               ' GBP / t
                        dPEdi_PricePerUnit = dPEdi_HGW_LL(i) * dPEdi_BasicPrice / 1000 / Val(sCurrencyField(4, 2))
                    Case 21               ' GBP / m
                        dPEdi_PricePerUnit = dPEdi_LL(i) / 1000 * dPEdi_BasicPrice / Val(sCurrencyField(4, 2))
                    Case 25               ' YEN / kg
                        dPEdi_PricePerUnit = dPEdi_HGW_LL(i) * dPEdi_BasicPrice / Val(sCurrencyField(5, 2))
                    Case 26              ' YEN / t
                        dPEdi_PricePerUnit = dPEdi_HGW_LL(i) * dPEdi_BasicPrice / 1000 / Val(sCurrencyField(5, 2))
                    Case 27               ' YEN / m
                        dPEdi_PricePerUnit = dPEdi_LL(i) / 1000 * dPEdi_BasicPrice / Val(sCurrencyField(5, 2))
                End Select
            End If
            ' Converts from the base currency into the selected one with that row's column 2 rate,
            ' then rounds to 2 places. Example: 18 × rate 1 = 18.00. A CHF price shown in CHF is
            ' divided and then multiplied by the same rate, so the two cancel.
            dPEdi_TotalPrice(i) = CDec(Math.Round(dPEdi_PricePerUnit * Val(sCurrencyField(iPEdi_CurrencyPointer, 2)), 2))
        Next
        With DataGridView_Info
            ' Every call rebuilds the grid from nothing. Rows are cut back first, and setting
            ' ColumnCount to 0 then drops all columns and, with them, the remaining rows.
            .RowCount = 1
            .CurrentCell = Nothing 'Mono: removing the columns must not leave a current cell behind
            .ColumnCount = 0
            .Refresh()
            .RowTemplate.Height = 20
            ' Four columns, none sortable: a label column and two weight columns, right-aligned,
            ' then the price column. Header texts come from sLX_ProfilEditor entries 23, 14, 15
            ' and 16.
            .Columns.Add("C0", sLX_ProfilEditor(23))
            .Columns("C0").MinimumWidth = 220
            .Columns("C0").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("C0").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns.Add("C1", sLX_ProfilEditor(14))
            .Columns("C1").MinimumWidth = 130
            .Columns("C1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("C1").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns.Add("C2", sLX_ProfilEditor(15))
            .Columns("C2").MinimumWidth = 130
            .Columns("C2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("C2").SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns.Add("C3", sLX_ProfilEditor(16))
            .Columns("C3").MinimumWidth = 156
            .Columns("C3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("C3").SortMode = DataGridViewColumnSortMode.NotSortable

            ' Weights are written with the invariant culture, which always gives a point; that
            ' point is swapped for a comma after all rows are added. The price uses the current
            ' culture. From the 8000 mm box on, the array slot no longer matches the box position:
            ' 8000 reads slot 7 and label 39.
            If CheckBox_LL_1000.Checked Then
                .Rows.Add(sLX_ProfilEditor(33), Math.Round(dPEdi_Weight_LL(1), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", Math.Round(dPEdi_HGW_LL(1), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", dPEdi_TotalPrice(1).ToString("f2") & " " & sCurrencyField(iPEdi_CurrencyPointer, 1))
            End If
            If CheckBox_LL_2000.Checked Then
                .Rows.Add(sLX_ProfilEditor(34), Math.Round(dPEdi_Weight_LL(2), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", Math.Round(dPEdi_HGW_LL(2), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", dPEdi_TotalPrice(2).ToString("f2") & " " & sCurrencyField(iPEdi_CurrencyPointer, 1))
            End If
            If CheckBox_LL_3000.Checked Then
                .Rows.Add(sLX_ProfilEditor(35), Math.Round(dPEdi_Weight_LL(3), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", Math.Round(dPEdi_HGW_LL(3), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", dPEdi_TotalPrice(3).ToString("f2") & " " & sCurrencyField(iPEdi_CurrencyPointer, 1))
            End If
            If CheckBox_LL_4000.Checked Then
                .Rows.Add(sLX_ProfilEditor(36), Math.Round(dPEdi_Weight_LL(4), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", Math.Round(dPEdi_HGW_LL(4), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", dPEdi_TotalPrice(4).ToString("f2") & " " & sCurrencyField(iPEdi_CurrencyPointer, 1))
            End If
            If CheckBox_LL_5000.Checked Then
                .Rows.Add(sLX_ProfilEditor(37), Math.Round(dPEdi_Weight_LL(5), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", Math.Round(dPEdi_HGW_LL(5), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", dPEdi_TotalPrice(5).ToString("f2") & " " & sCurrencyField(iPEdi_CurrencyPointer, 1))
            End If
            If CheckBox_LL_6000.Checked Then
                .Rows.Add(sLX_ProfilEditor(38), Math.Round(dPEdi_Weight_LL(6), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", Math.Round(dPEdi_HGW_LL(6), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", dPEdi_TotalPrice(6).ToString("f2") & " " & sCurrencyField(iPEdi_CurrencyPointer, 1))
            End If
            If CheckBox_LL_8000.Checked Then
                .Rows.Add(sLX_ProfilEditor(39), Math.Round(dPEdi_Weight_LL(7), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", Math.Round(dPEdi_HGW_LL(7), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", dPEdi_TotalPrice(7).ToString("f2") & " " & sCurrencyField(iPEdi_CurrencyPointer, 1))
            End If
            If CheckBox_LL_10000.Checked Then
                .Rows.Add(sLX_ProfilEditor(40), Math.Round(dPEdi_Weight_LL(8), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", Math.Round(dPEdi_HGW_LL(8), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", dPEdi_TotalPrice(8).ToString("f2") & " " & sCurrencyField(iPEdi_CurrencyPointer, 1))
            End If
            If CheckBox_LL_12000.Checked Then
                .Rows.Add(sLX_ProfilEditor(41), Math.Round(dPEdi_Weight_LL(9), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", Math.Round(dPEdi_HGW_LL(9), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", dPEdi_TotalPrice(9).ToString("f2") & " " & sCurrencyField(iPEdi_CurrencyPointer, 1))
            End If
            If CheckBox_LL_15000.Checked Then
                .Rows.Add(sLX_ProfilEditor(42), Math.Round(dPEdi_Weight_LL(10), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", Math.Round(dPEdi_HGW_LL(10), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", dPEdi_TotalPrice(10).ToString("f2") & " " & sCurrencyField(iPEdi_CurrencyPointer, 1))
            End If
            If CheckBox_LL_18000.Checked Then
                .Rows.Add(sLX_ProfilEditor(43), Math.Round(dPEdi_Weight_LL(11), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", Math.Round(dPEdi_HGW_LL(11), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", dPEdi_TotalPrice(11).ToString("f2") & " " & sCurrencyField(iPEdi_CurrencyPointer, 1))
            End If
            If CheckBox_LL_User.Checked Then
                ' The user row adds the length to its label, for example 7500 becomes "7500 mm"
                ' with the invariant "g" format. Its weight and price come from slot 12.
                .Rows.Add(sLX_ProfilEditor(7) & " " & dPEdi_LL(12).ToString("g", System.Globalization.CultureInfo.InvariantCulture) & " mm", Math.Round(dPEdi_Weight_LL(12), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", Math.Round(dPEdi_HGW_LL(12), 3).ToString("f3", System.Globalization.CultureInfo.InvariantCulture) & " kg", dPEdi_TotalPrice(12).ToString("f2") & " " & sCurrencyField(iPEdi_CurrencyPointer, 1))
            End If
            ' Only cells 1 and 2, the weight columns, get the point swapped for a comma, for
            ' example "15.000 kg" becomes "15,000 kg". The label and price columns keep their
            ' text.
            For j = 1 To .RowCount    ' . = DataGridView_Info
                For k As Integer = 1 To 2
                    .Rows(j - 1).Cells(k).Value = Replace(.Rows(j - 1).Cells(k).Value, ".", ",")
                Next
            Next
        End With
    End Sub
    ''' <summary>
    ''' Four fixed choices, whose texts are sLX_ProfilEditor entries 27 to 30. The stored 1-based
    ''' pointer is turned into the start index, and the SelectedIndexChanged handler then updates
    ''' the label.
    ''' </summary>
    Private Sub Fill_Combo_Equate_LL()
        With ComboBox_Equate_LL
            .Items.Clear()
            For i As Integer = 1 To 4
                .Items.Add(sLX_ProfilEditor(26 + i))
            Next i
            .SelectedIndex = iEquate_LL_Pointer - 1
            .Refresh()
        End With
    End Sub
    Private Sub Button_Combo_Equate_LL_Click(sender As Object, e As EventArgs) Handles Button_Combo_Equate_LL.Click
        With ComboBox_Equate_LL
            If Not .DroppedDown = True Then
                .DroppedDown = True
            End If
        End With
        Button_Focus.Focus()
    End Sub
    ''' <summary>
    ''' Same striped owner drawing as the currency list: highlight for hot or selected items,
    ''' alternating fills for the rest.
    ''' </summary>
    Private Sub ComboBox_Equate_LL_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_Equate_LL.DrawItem
        If e.Index < 0 Then Exit Sub
        Dim sText As String = CType(ComboBox_Equate_LL.Items(e.Index), String)
        If (e.State And DrawItemState.HotLight) Or (e.State And DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            Dim cBackColor As Color = CType(IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            Using oBackBrush As New SolidBrush(cBackColor)
                e.Graphics.FillRectangle(oBackBrush, e.Bounds)
            End Using
        End If
        Using oTextBrush As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(sText, e.Font, oTextBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub
    ''' <summary>
    ''' Stores the choice as 1 to 4 and shows the matching text. The grid is not refilled here.
    ''' </summary>
    Private Sub ComboBox_Equate_LL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Equate_LL.SelectedIndexChanged
        iEquate_LL_Pointer = ComboBox_Equate_LL.SelectedIndex + 1
        Label_Equate_LL_Text.Text = sLX_ProfilEditor(26 + iEquate_LL_Pointer)
    End Sub
    ''' <summary>
    ''' Filters typed keys so the box holds only digits, backspace and at most one decimal
    ''' separator. The Select Case compares character codes: 44 and 46 are comma and point, 48 to 57
    ''' are the digits, and 8 is backspace. Any other key, a minus sign included, is rejected. Only
    ''' keystrokes pass through this handler.
    ''' </summary>
    Private Sub TextBox_ClampAdd_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_ClampAdd.KeyPress
        With TextBox_ClampAdd
            Dim sAktuellePreis As String
            Select Case Asc(e.KeyChar)
                'Falls Komma oder Punkt
                Case 44, 46
                    sAktuellePreis = .Text
                    ' A separator is always stored as ".", so looking for "." is enough to reject
                    ' a second separator, whether it is typed as a comma or a point.
                    If sAktuellePreis.IndexOf(".") > -1 Then
                        e.Handled = True
                    Else
                        If sAktuellePreis.Length = 0 Then
                            ' A comma or a point is always stored as ".", and it goes in at the
                            ' caret, in place of any selected text. An empty box becomes "0."
                            ' so the value never starts with a separator.
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If

                    'falls 0
                Case 48
                    sAktuellePreis = .Text
                    ' Rejects a second 0 only when the whole text is exactly "0", so "00" cannot
                    ' be typed. The caret position is not checked, so a 0 after other digits is
                    ' allowed.
                    If sAktuellePreis.IndexOf("0") = 0 And sAktuellePreis.Length = 1 Then
                        e.Handled = True
                    End If

                    'falls Zahl
                Case 49 To 57

                    'falls Löschen-Taste
                Case 8

                    'Ansonsten ist die Eingabe unzulässig
                Case Else
                    e.Handled = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Tidies the text when focus leaves. Empty or zero text becomes "0", a leading "." gets a 0 in
    ''' front (".5" becomes "0.5"), and a trailing "." is dropped ("12." becomes "12").
    ''' </summary>
    Private Sub TextBox_ClampAdd_Leave(sender As Object, e As System.EventArgs) Handles TextBox_ClampAdd.Leave
        With TextBox_ClampAdd
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                Else
                    'Letztes Zeichen "." ?
                    If Len(.Text) > 1 Then
                        If Mid(.Text, Len(.Text), 1) = "." Then
                            .Text = Mid(.Text, 1, Len(.Text) - 1)
                        End If
                    End If
                End If
            End If
            ' Passing the value through Decimal and back removes extra zeros, for example "007.50"
            ' becomes "7.5". ToString follows the current culture, so any comma is turned back
            ' into a point. A value too large for Decimal raises OverflowException, which is
            ' caught, so the tidied text stays as it is.
            Try
                Dim dHeight As Decimal = CDec(Val(Replace(.Text, ",", ".")))
                .Text = Replace(dHeight.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Each of the ten fixed-length handlers works the same way. During startup the flag is True,
    ''' so setting the boxes neither shows the warning icon nor refills the grid. After that, every
    ''' change shows the icon and rebuilds the rows.
    ''' </summary>
    Private Sub CheckBox_LL_1000_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_LL_1000.CheckedChanged
        If bProfileditor_Pro_Start = False Then
            PictureBox_Warning_Option.Visible = True
            Call Fill_DGV_Info()
        End If
    End Sub
    Private Sub CheckBox_LL_2000_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_LL_2000.CheckedChanged
        If bProfileditor_Pro_Start = False Then
            PictureBox_Warning_Option.Visible = True
            Call Fill_DGV_Info()
        End If
    End Sub
    Private Sub CheckBox_LL_3000_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_LL_3000.CheckedChanged
        If bProfileditor_Pro_Start = False Then
            PictureBox_Warning_Option.Visible = True
            Call Fill_DGV_Info()
        End If
    End Sub
    Private Sub CheckBox_LL_4000_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_LL_4000.CheckedChanged
        If bProfileditor_Pro_Start = False Then
            PictureBox_Warning_Option.Visible = True
            Call Fill_DGV_Info()
        End If
    End Sub
    Private Sub CheckBox_LL_5000_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_LL_5000.CheckedChanged
        If bProfileditor_Pro_Start = False Then
            PictureBox_Warning_Option.Visible = True
            Call Fill_DGV_Info()
        End If
    End Sub
    Private Sub CheckBox_LL_6000_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_LL_6000.CheckedChanged
        If bProfileditor_Pro_Start = False Then
            PictureBox_Warning_Option.Visible = True
            Call Fill_DGV_Info()
        End If
    End Sub
    Private Sub CheckBox_LL_12000_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_LL_12000.CheckedChanged
        If bProfileditor_Pro_Start = False Then
            PictureBox_Warning_Option.Visible = True
            Call Fill_DGV_Info()
        End If
    End Sub
    Private Sub CheckBox_LL_15000_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_LL_15000.CheckedChanged
        If bProfileditor_Pro_Start = False Then
            PictureBox_Warning_Option.Visible = True
            Call Fill_DGV_Info()
        End If
    End Sub
    Private Sub CheckBox_LL_18000_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_LL_18000.CheckedChanged
        If bProfileditor_Pro_Start = False Then
            PictureBox_Warning_Option.Visible = True
            Call Fill_DGV_Info()
        End If
    End Sub
    Private Sub CheckBox_LL_8000_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_LL_8000.CheckedChanged
        If bProfileditor_Pro_Start = False Then
            PictureBox_Warning_Option.Visible = True
            Call Fill_DGV_Info()
        End If
    End Sub
    Private Sub CheckBox_LL_10000_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_LL_10000.CheckedChanged
        If bProfileditor_Pro_Start = False Then
            PictureBox_Warning_Option.Visible = True
            Call Fill_DGV_Info()
        End If
    End Sub
    ''' <summary>
    ''' The length box can only be edited while the user row is on, and it gets focus when the row
    ''' is switched on. dPEdi_BarLength_mm is updated on every change, even during startup.
    ''' Fill_DGV_Info reads TextBox_LL_User directly, not this field.
    ''' </summary>
    Private Sub CheckBox_LL_User_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_LL_User.CheckedChanged
        TextBox_LL_User.Enabled = CheckBox_LL_User.Checked
        dPEdi_BarLength_mm = CDec(Val(Replace(TextBox_LL_User.Text, ",", ".")))
        If CheckBox_LL_User.Checked = True Then
            TextBox_LL_User.Focus()
        End If
        If bProfileditor_Pro_Start = False Then
            PictureBox_Warning_Option.Visible = True
            Call Fill_DGV_Info()
        End If
    End Sub

End Class

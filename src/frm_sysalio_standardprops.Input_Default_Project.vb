' Restricts two groups of numeric text boxes, the default fields and the matching "_P" project
' fields, to unsigned decimal input while typing, and rewrites each one into a normal number when
' focus leaves it. Each KeyPress handler admits digits, backspace and one point, and turns either
' separator key into a point. Each Leave handler passes the text through Val and Decimal so that a
' point is the separator, with no stray leading zero or leading or trailing point. Two radio
' buttons set bStBar_UseProjectSettings and switch which panel and which info pictures are active.
' The price-unit combo lists the "SYSALIO" rows of sUnit_BasicPrice: its fill routine and its
' SelectedIndexChanged handler keep the absolute and the "SYSALIO" pointers in step, and it draws
' its rows in alternating colours. Actualize_AllTheLists updates the parts-list rows and asks
' frm_sysalio_main to refill its grids.
Partial Public Class frm_sysalio_standardprops
    Inherits System.Windows.Forms.Form

    ' 01 .............  BasicPrice ....................................................................
    Private Sub TextBox_BasicPrice_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_BasicPrice.KeyPress
        ' ###################################################
        ' ## BasicPrice
        ' ###################################################
        Dim s1 As String
        With Me.TextBox_BasicPrice
            ' Asc gives the character code: 44 is the comma, 46 the point, 48 to 57 the digits 0
            ' to 9 and 8 the backspace. Any other key lands in Case Else and is dropped through
            ' e.Handled. That includes letters, a minus sign, a space and control characters other
            ' than backspace, such as Ctrl+V, which arrives as code 22.
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' ACCEPT ONE COMMA OR POINT, NOT MORE
                    s1 = .Text
                    ' Only a point is looked for because a typed comma is never stored: both keys
                    ' insert a point, which Val in the Leave handler can read. An empty field gets
                    ' "0.", so typing never starts the text with the separator. Otherwise the
                    ' point goes in at the caret, and e.Handled keeps the original key from being
                    ' inserted too.
                    If s1.IndexOf(".") > -1 Then
                        ' A second separator is refused even when the selection covers the
                        ' existing point, so keyboard input can hold at most one point.
                        e.Handled = True
                        Return
                    Else
                        If s1.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            ' SelectedText replaces any selected characters with the point, or
                            ' inserts it at the caret when nothing is selected. Example: the caret
                            ' between 1 and 5 in "15" gives "1.5". With the caret at the very
                            ' start of "15" the text becomes ".15", which the Leave handler turns
                            ' into "0.15".
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If

                Case 48
                    ' NOT A ZERO AS FIRST OTHER CHARACTER
                    s1 = .Text
                    ' Only a field that holds exactly "0" refuses another zero, so "00" cannot be
                    ' typed. Another digit after that zero is still allowed: "0" then "7" gives
                    ' "07", which the Leave handler reduces to "7". A zero in longer text passes,
                    ' as in "10" or "0." becoming "0.0".
                    If (s1.IndexOf("0") = 0 And s1.Length = 1) Then
                        e.Handled = True
                        Return
                    End If

                Case 49 To 57
                    ' ALL NUMBERS ARE WELCOME

                Case 8
                    ' BACKSPACE
                Case Else
                    e.Handled = True
            End Select

        End With
    End Sub
    ''' <summary>
    ''' Runs when focus leaves the field. The KeyPress filter only judges single keystrokes, so this
    ''' handler cleans up what they can leave behind: a leading zero, a leading or trailing point,
    ''' or a value that reads as zero.
    ''' </summary>
    Private Sub TextBox_BasicPrice_Leave(sender As Object, e As EventArgs) Handles TextBox_BasicPrice.Leave
        ' ###################################################
        ' ## BasicPrice
        ' ###################################################
        With Me.TextBox_BasicPrice
            ' Commas are replaced before calling Val because Val reads only a point as the decimal
            ' separator. Val stops at the first character it cannot parse and returns 0 for
            ' unreadable text. So "", ".", "0." and "0.000" all end as "0".
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            Else
                ' A leading point gets a zero in front, so ".25" becomes "0.25". Because a zero
                ' value was handled above, the text here has at least one non-zero digit.
                If Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    ' A trailing point is cut, so "12." becomes "12". The one-point rule of the
                    ' KeyPress handler means a text cannot start and end with a point here.
                    If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Try
                Try
                ' Val returns a Double, which is converted to Decimal and back to text, so
                ' redundant zeros disappear: "07" gives "7" and "2.50" gives "2.5".
                ' Decimal.ToString follows the current culture and may write a comma, so commas go
                ' back to points to match what the KeyPress handler produces.
                Dim cVal As Decimal = Val(Replace(.Text, ",", ".")) : .Text = Replace(cVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
            Catch ex As OverflowException
                ' A number beyond the Decimal range stays as entered.
            End Try
        End With
    End Sub

    ' 02 .............  kgm ..........................................................................
    Private Sub TextBox_kgm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_kgm.KeyPress
        ' ###################################################
        ' ## kgm
        ' ###################################################
        Dim s1 As String
        With Me.TextBox_kgm
            ' Uses the same key rules as TextBox_BasicPrice. Example: with "3" in the field and
            ' the caret at the end, the comma key gives "3.". After that, a further "." or "," is
            ' refused.
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' ACCEPT ONE COMMA OR POINT, NOT MORE
                    s1 = .Text
                    If s1.IndexOf(".") > -1 Then
                        e.Handled = True
                        Return
                    Else
                        If s1.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If

                Case 48
                    ' NOT A ZERO AS FIRST OTHER CHARACTER
                    s1 = .Text
                    ' Example: with the field at "0", another 0 is refused. With "0." it is
                    ' accepted and the text becomes "0.0", which the Leave handler later turns
                    ' back into "0".
                    If (s1.IndexOf("0") = 0 And s1.Length = 1) Then
                        e.Handled = True
                        Return
                    End If

                Case 49 To 57
                    ' ALL NUMBERS ARE WELCOME

                Case 8
                    ' BACKSPACE
                Case Else
                    e.Handled = True
            End Select

        End With
    End Sub
    ''' <summary>
    ''' Applies the same cleanup as the BasicPrice Leave handler, to the kgm field.
    ''' </summary>
    Private Sub TextBox_kgm_Leave(sender As Object, e As EventArgs) Handles TextBox_kgm.Leave
        ' ###################################################
        ' ## kgm
        ' ###################################################
        With Me.TextBox_kgm
            ' Example: "0.0" reads as zero and becomes "0". "007.80" passes the checks, and the
            ' Decimal round trip below turns it into "7.8".
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Try
                ' The outer Replace keeps a point as the separator even where the culture writes
                ' the Decimal with a comma, so a later Val call reads the full value and not just
                ' the whole part.
                Dim cVal As Decimal = Val(Replace(.Text, ",", ".")) : .Text = Replace(cVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ' 03 .............  Length .......................................................................
    Private Sub TextBox_Length_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Length.KeyPress
        ' ###################################################
        ' ## Length
        ' ###################################################
        Dim s1 As String
        With Me.TextBox_Length
            ' Uses the same filter as the other fields. Digits 1 to 9 and backspace pass
            ' untouched. A leading zero can still be followed by a digit, so "0" then "4" gives
            ' "04" until the Leave handler runs.
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' ACCEPT ONE COMMA OR POINT, NOT MORE
                    s1 = .Text
                    If s1.IndexOf(".") > -1 Then
                        e.Handled = True
                        Return
                    Else
                        If s1.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            ' Example: the text "120" with "20" selected becomes "1." after the
                            ' comma key, because the selection is replaced rather than kept.
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If

                Case 48
                    ' NOT A ZERO AS FIRST OTHER CHARACTER
                    s1 = .Text
                    If (s1.IndexOf("0") = 0 And s1.Length = 1) Then
                        e.Handled = True
                        Return
                    End If

                Case 49 To 57
                    ' ALL NUMBERS ARE WELCOME

                Case 8
                    ' BACKSPACE
                Case Else
                    e.Handled = True
            End Select

        End With
    End Sub
    ''' <summary>
    ''' Applies the same cleanup for the Length field, so the value is stored with a point and
    ''' without superfluous zeros.
    ''' </summary>
    Private Sub TextBox_Length_Leave(sender As Object, e As EventArgs) Handles TextBox_Length.Leave
        ' ###################################################
        ' ## Length
        ' ###################################################
        With Me.TextBox_Length
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            Else
                ' Example: ".5" can come from a point typed at the start of "5", and is rewritten
                ' to "0.5".
                If Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    ' Example: "1500." becomes "1500". Then the Decimal round trip leaves it
                    ' unchanged.
                    If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Try
                Dim cVal As Decimal = Val(Replace(.Text, ",", ".")) : .Text = Replace(cVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ' 04 .............  LLmin ........................................................................
    Private Sub TextBox_LLmin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_LLmin.KeyPress
        ' ###################################################
        ' ## LLmin
        ' ###################################################
        Dim s1 As String
        With Me.TextBox_LLmin
            ' Uses the same filter as the other default fields. The point check at IndexOf only
            ' looks for ".", since both separator keys store a point.
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' ACCEPT ONE COMMA OR POINT, NOT MORE
                    s1 = .Text
                    If s1.IndexOf(".") > -1 Then
                        e.Handled = True
                        Return
                    Else
                        If s1.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If

                Case 48
                    ' NOT A ZERO AS FIRST OTHER CHARACTER
                    s1 = .Text
                    ' IndexOf("0") = 0 and Length = 1 together mean the text is exactly "0". So
                    ' "05" or "0.5" can still take a further zero, for example "0.50".
                    If (s1.IndexOf("0") = 0 And s1.Length = 1) Then
                        e.Handled = True
                        Return
                    End If

                Case 49 To 57
                    ' ALL NUMBERS ARE WELCOME

                Case 8
                    ' BACKSPACE
                Case Else
                    e.Handled = True
            End Select

        End With
    End Sub
    Private Sub TextBox_LLmin_Leave(sender As Object, e As EventArgs) Handles TextBox_LLmin.Leave
        ' ###################################################
        ' ## LLmin
        ' ###################################################
        With Me.TextBox_LLmin
            ' Applies the same cleanup for LLmin. Example: "000" reads as zero and becomes "0".
            ' "0.750" keeps its value and comes out as "0.75".
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Try
                Dim cVal As Decimal = Val(Replace(.Text, ",", ".")) : .Text = Replace(cVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ' 05 .............  CutAdd .......................................................................
    Private Sub TextBox_CutAdd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_CutAdd.KeyPress
        ' ###################################################
        ' ## CutAdd
        ' ###################################################
        Dim s1 As String
        With Me.TextBox_CutAdd
            ' Uses the same filter as the other fields. An empty field that gets the comma key
            ' shows "0." with the caret after it, because AppendText adds the text at the end.
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' ACCEPT ONE COMMA OR POINT, NOT MORE
                    s1 = .Text
                    If s1.IndexOf(".") > -1 Then
                        e.Handled = True
                        Return
                    Else
                        If s1.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If

                Case 48
                    ' NOT A ZERO AS FIRST OTHER CHARACTER
                    s1 = .Text
                    ' Example: in an empty field a single 0 is allowed, but a second one right
                    ' after it is not.
                    If (s1.IndexOf("0") = 0 And s1.Length = 1) Then
                        e.Handled = True
                        Return
                    End If

                Case 49 To 57
                    ' ALL NUMBERS ARE WELCOME

                Case 8
                    ' BACKSPACE
                Case Else
                    e.Handled = True
            End Select

        End With
    End Sub
    Private Sub TextBox_CutAdd_Leave(sender As Object, e As EventArgs) Handles TextBox_CutAdd.Leave
        ' ###################################################
        ' ## CutAdd
        ' ###################################################
        With Me.TextBox_CutAdd
            ' Applies the same cleanup for CutAdd. Example: "3." loses its trailing point and
            ' becomes "3". "03" becomes "3" through the Decimal round trip.
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Try
                Dim cVal As Decimal = Val(Replace(.Text, ",", ".")) : .Text = Replace(cVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ' 06 .............  EndAdd .......................................................................
    Private Sub TextBox_EndAdd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_EndAdd.KeyPress
        ' ###################################################
        ' ## EndAdd
        ' ###################################################
        Dim s1 As String
        With Me.TextBox_EndAdd
            ' Uses the same filter as the other fields. No minus sign can be typed, so keyboard
            ' input cannot produce a negative value.
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' ACCEPT ONE COMMA OR POINT, NOT MORE
                    s1 = .Text
                    If s1.IndexOf(".") > -1 Then
                        e.Handled = True
                        Return
                    Else
                        If s1.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If

                Case 48
                    ' NOT A ZERO AS FIRST OTHER CHARACTER
                    s1 = .Text
                    ' Example: "0" refuses another 0, but "0" followed by "." gives "0.", and
                    ' zeros after the point are allowed, as in "0.05".
                    If (s1.IndexOf("0") = 0 And s1.Length = 1) Then
                        e.Handled = True
                        Return
                    End If

                Case 49 To 57
                    ' ALL NUMBERS ARE WELCOME

                Case 8
                    ' BACKSPACE
                Case Else
                    e.Handled = True
            End Select

        End With
    End Sub
    Private Sub TextBox_EndAdd_Leave(sender As Object, e As EventArgs) Handles TextBox_EndAdd.Leave
        ' ###################################################
        ' ## EndAdd
        ' ###################################################
        With Me.TextBox_EndAdd
            ' Applies the same cleanup for EndAdd. Example: "0.00" becomes "0". "12.0" becomes
            ' "12", because the Decimal made from the Double 12 prints without a fraction.
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Try
                Dim cVal As Decimal = Val(Replace(.Text, ",", ".")) : .Text = Replace(cVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ' .............  UserControl: Actualize_AllTheLists ...........................................
    Private Sub Actualize_AllTheLists()
        Dim i As Integer

        ' Rows are read from 1 to iPartsList_Count, so this part of sSYSALIO_PartsList is used
        ' 1-based.
        For i = 1 To iPartsList_Count
            ' Val of trimmed column 5 below 1 covers 0, negatives, fractions under 1 and text Val
            ' cannot read, such as an empty cell, since Val then returns 0. Example: "0" or ""
            ' match and "2" does not. Each matching row gets sStBar_Profil_Typ(1) in column 10,
            ' and both change flags are raised.
            If Val(Trim(sSYSALIO_PartsList(i, 5))) < 1 Then               ' Structure "St"
                sSYSALIO_PartsList(i, 10) = sStBar_Profil_Typ(1) : bProjectChanged_Save = True : bProjectChanged_Calc = True
            End If
        Next

        ' The flag is not reset in this method, so a True value set before the call also causes
        ' the refill, even when no row matched. The grids are refilled in the order parts, cut,
        ' off-cut, order.
        If bProjectChanged_Save = True Then
            frm_sysalio_main.Fill_DGV_PartsList() : frm_sysalio_main.Fill_DGV_CutList() : frm_sysalio_main.Fill_DGV_OffCutList() : frm_sysalio_main.Fill_DGV_OrderList()
        End If
        ' TB_Manager on the main form runs on every call, whether or not any row changed.
        frm_sysalio_main.TB_Manager()
    End Sub

    ' .............  UserControl: Fill_Combo_Unit_BasicPrice_P ....................................
    Private Sub Fill_Combo_Unit_BasicPrice_P()
        Dim i As Integer, cCB As ComboBox
        cCB = ComboBox_Unit_BasicPrice_P

        ' Clearing first lets this run many times without duplicate entries. Each item is column 1
        ' of a row whose trimmed column 4 is "SYSALIO", added in row order.
        cCB.Items.Clear()
        For i = 1 To iUnit_BasicPrice_Count
            If Trim(sUnit_BasicPrice(i, 4)) = "SYSALIO" Then cCB.Items.Add(sUnit_BasicPrice(i, 1))
            ' This is checked after the Add, so the count includes the current row. That makes the
            ' project pointer the 1-based position of the absolute unit among the "SYSALIO" rows.
            ' Example: rows 2, 4 and 5 are "SYSALIO" and the absolute pointer is 4, so the count is 2
            ' and the list shows its second item. If the absolute pointer names no row from 1 to
            ' iUnit_BasicPrice_Count, the project pointer keeps its earlier value.
            If i = iStdBar_Project_PriceUnitPointerAbsolut Then iStdBar_Project_PriceUnitPointerSYSALIO = (cCB.Items.Count)
        Next

        ' Turns the 1-based pointer into a 0-based index: pointer 2 selects the second item. A
        ' pointer of 0 gives -1, which leaves nothing selected, and a value beyond the list raises
        ' ArgumentOutOfRangeException. When the index changes, SelectedIndexChanged runs and
        ' recomputes both pointers and the label from the new position.
        cCB.SelectedIndex = iStdBar_Project_PriceUnitPointerSYSALIO - 1
        cCB.Refresh() : cCB = Nothing
    End Sub

    ' .............  ComboBox: ComboBox_Unit_BasicPrice_P: Draw ...................................
    Private Sub ComboBox_Unit_BasicPrice_P_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_Unit_BasicPrice_P.DrawItem
        ' Index -1 comes when there is no item to paint, so returning here avoids reading
        ' Items(-1).
        If e.Index < 0 Then Return
        Dim myText As String = CType(ComboBox_Unit_BasicPrice_P.Items.Item(e.Index), String)

        ' And binds tighter than Or, so this tests whether the HotLight flag or the Selected flag
        ' is set, and a non-zero result counts as True. Such items get the system highlight
        ' background from DrawBackground.
        If (e.State And DrawItemState.HotLight Or e.State And DrawItemState.Selected) Then
            e.DrawBackground()
        Else
            ' The other rows alternate by index: even indexes (0, 2, ...) get RGB 225, 228, 232
            ' and odd ones get WhiteSmoke. IIf evaluates both colours and returns an Object, which
            ' is why CType is needed.
            Dim bC As Color = CType(IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            ' The Using block disposes the brush as soon as the rectangle is filled, so no GDI
            ' brush is left for each painted row.
            Using oBrush As New SolidBrush(bC)
                e.Graphics.FillRectangle(oBrush, e.Bounds)
            End Using
        End If

        ' The text is drawn in e.ForeColor, which the event arguments set to match the item state,
        ' starting at the top-left corner of the item bounds.
        Using oBrush As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(myText, e.Font, oBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    ' .............  Button: Button_Combo_Unit_BasicPrice_P: Click ................................
    Private Sub Button_Combo_Unit_BasicPrice_P_Click(sender As Object, e As EventArgs) Handles Button_Combo_Unit_BasicPrice_P.Click
        With ComboBox_Unit_BasicPrice_P
            ' The list is opened only when it is closed; if it is already dropped down, nothing
            ' changes.
            If .DroppedDown = False Then .DroppedDown = True
        End With
        ' Focus then moves to Button_Focus, so the clicked button does not keep it.
        Button_Focus.Focus()
    End Sub

    ' .............  ComboBox: ComboBox_Unit_BasicPrice_P: SelectedIndexChanged ..................
    Private Sub ComboBox_Unit_BasicPrice_P_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Unit_BasicPrice_P.SelectedIndexChanged
        ' i1 counts the "SYSALIO" rows seen so far, and so plays the role of a 1-based list
        ' position.
        Dim i1 As Integer = 0
        With ComboBox_Unit_BasicPrice_P
            ' This must use the same filter and order as Fill_Combo_Unit_BasicPrice_P (trimmed
            ' column 4 equal to "SYSALIO", rows from 1), since it maps the list position back to a row
            ' of sUnit_BasicPrice. With rows 2, 4 and 5 as "SYSALIO", SelectedIndex 1 gives absolute
            ' pointer 4.
            For i As Integer = 1 To iUnit_BasicPrice_Count
                If Trim(sUnit_BasicPrice(i, 4)) = "SYSALIO" Then i1 = i1 + 1
                ' The test runs on every row. For an index of 0 or more, the count first reaches
                ' SelectedIndex + 1 right after a "SYSALIO" row, and Exit For stops there before a
                ' later non-"SYSALIO" row could match.
                If i1 = (.SelectedIndex + 1) Then
                    iStdBar_Project_PriceUnitPointerAbsolut = i : Exit For
                End If
            Next

            ' With SelectedIndex -1 this stores 0. In that case the loop above sets the absolute
            ' pointer to 1 when row 1 is not "SYSALIO", and leaves it unchanged otherwise, because
            ' i1 equals 0 only before the first "SYSALIO" row.
            iStdBar_Project_PriceUnitPointerSYSALIO = (.SelectedIndex + 1)
            ' The label shows column 1 of the absolute row, which is the same text the list shows
            ' for the selected item.
            ULabel_BasicPrice_P.Text = sUnit_BasicPrice(iStdBar_Project_PriceUnitPointerAbsolut, 1)

        End With
    End Sub

    ' .............  RadioButton: Default ........................................................
    Private Sub RadioButton_Default_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Default.CheckedChanged
        ' CheckedChanged fires on both radio buttons when the choice changes, including the one
        ' that loses its check. Testing Checked lets only the newly checked button act.
        If RadioButton_Default.Checked Then
            ' False selects the default values. Only Panel_Default stays editable, and the first
            ' set of info pictures is shown in place of the "_2" set.
            bStBar_UseProjectSettings = False
            Me.Panel_Default.Enabled = True
            Me.Panel_Project.Enabled = False
            PictureBox_Info_LLmin.Visible = True
            PictureBox_CutAdd.Visible = True
            PictureBox_EndAdd.Visible = True
            PictureBox_ClampAdd.Visible = True
            PictureBox_Info_LLmin_2.Visible = False
            PictureBox_CutAdd_2.Visible = False
            PictureBox_EndAdd_2.Visible = False
            PictureBox_ClampAdd_2.Visible = False
            ' Focus goes to TextBox_HZ after Panel_Default has been enabled on the lines above.
            TextBox_HZ.Focus()
        End If
    End Sub

    ' .............  RadioButton: Project ........................................................
    Private Sub RadioButton_Project_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Project.CheckedChanged
        If RadioButton_Project.Checked Then
            ' True selects the project values. The steps mirror the Default handler, with the
            ' panels and the two sets of info pictures swapped.
            bStBar_UseProjectSettings = True
            Me.Panel_Default.Enabled = False

            PictureBox_Info_LLmin.Visible = False
            PictureBox_CutAdd.Visible = False
            PictureBox_EndAdd.Visible = False
            PictureBox_ClampAdd.Visible = False
            PictureBox_Info_LLmin_2.Visible = True
            PictureBox_CutAdd_2.Visible = True
            PictureBox_EndAdd_2.Visible = True
            PictureBox_ClampAdd_2.Visible = True

            ' Panel_Project is enabled after the pictures are switched but before the Focus call
            ' below. A control inside a disabled container cannot take focus, so this order
            ' matters for TextBox_HZ_P.
            Me.Panel_Project.Enabled = True
            TextBox_HZ_P.Focus()
        End If
    End Sub

    ' 01_P ...........  BasicPrice_P ..............................................................
    Private Sub TextBox_BasicPrice_P_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_BasicPrice_P.KeyPress
        ' ###################################################
        ' ## BasicPrice_P
        ' ###################################################
        Dim s1 As String
        With Me.TextBox_BasicPrice_P
            ' The project price field uses the same key filter as TextBox_BasicPrice. Example:
            ' typing "9", ",", "5" gives "9.5".
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' ACCEPT ONE COMMA OR POINT, NOT MORE
                    s1 = .Text
                    If s1.IndexOf(".") > -1 Then
                        e.Handled = True
                        Return
                    Else
                        If s1.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If

                Case 48
                    ' NOT A ZERO AS FIRST OTHER CHARACTER
                    s1 = .Text
                    ' Example: the project field at "0" refuses a second zero. After "0." the
                    ' zeros are accepted, giving for example "0.05".
                    If (s1.IndexOf("0") = 0 And s1.Length = 1) Then
                        e.Handled = True
                        Return
                    End If

                Case 49 To 57
                    ' ALL NUMBERS ARE WELCOME

                Case 8
                    ' BACKSPACE
                Case Else
                    e.Handled = True
            End Select

        End With
    End Sub
    Private Sub TextBox_BasicPrice_P_Leave(sender As Object, e As EventArgs) Handles TextBox_BasicPrice_P.Leave
        ' ###################################################
        ' ## BasicPrice_P
        ' ###################################################
        With Me.TextBox_BasicPrice_P
            ' Applies the same cleanup as TextBox_BasicPrice, for the project price. Example:
            ' ".80" becomes "0.80" and then "0.8" after the Decimal round trip.
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Try
                Dim cVal As Decimal = Val(Replace(.Text, ",", ".")) : .Text = Replace(cVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ' 02_P ...........  kgm_P ................................................................
    Private Sub TextBox_kgm_P_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_kgm_P.KeyPress
        ' ###################################################
        ' ## kgm_P
        ' ###################################################
        Dim s1 As String
        With Me.TextBox_kgm_P
            ' Uses the same filter for the project kgm field. Letters, spaces and a minus sign are
            ' dropped in Case Else.
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' ACCEPT ONE COMMA OR POINT, NOT MORE
                    s1 = .Text
                    If s1.IndexOf(".") > -1 Then
                        e.Handled = True
                        Return
                    Else
                        If s1.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If

                Case 48
                    ' NOT A ZERO AS FIRST OTHER CHARACTER
                    s1 = .Text
                    ' Example: "0" then "3" gives "03", which is allowed here and becomes "3" when
                    ' the field is left.
                    If (s1.IndexOf("0") = 0 And s1.Length = 1) Then
                        e.Handled = True
                        Return
                    End If

                Case 49 To 57
                    ' ALL NUMBERS ARE WELCOME

                Case 8
                    ' BACKSPACE
                Case Else
                    e.Handled = True
            End Select

        End With
    End Sub
    Private Sub TextBox_kgm_P_Leave(sender As Object, e As EventArgs) Handles TextBox_kgm_P.Leave
        ' ###################################################
        ' ## kgm_P
        ' ###################################################
        With Me.TextBox_kgm_P
            ' Example: "", ".", and "0." all read as zero and end as "0". "4.250" becomes "4.25".
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Try
                Dim cVal As Decimal = Val(Replace(.Text, ",", ".")) : .Text = Replace(cVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ' 03_P ...........  Length_P .................................................................
    Private Sub TextBox_Length_P_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Length_P.KeyPress
        ' ###################################################
        ' ## Length_P
        ' ###################################################
        Dim s1 As String
        With Me.TextBox_Length_P
            ' Uses the same filter for the project length field. An empty field that gets either
            ' separator key shows "0.".
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' ACCEPT ONE COMMA OR POINT, NOT MORE
                    s1 = .Text
                    If s1.IndexOf(".") > -1 Then
                        e.Handled = True
                        Return
                    Else
                        If s1.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            ' Example: with the caret after "25" in "250", the point key gives
                            ' "25.0", which the Leave handler turns into "25".
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If

                Case 48
                    ' NOT A ZERO AS FIRST OTHER CHARACTER
                    s1 = .Text
                    If (s1.IndexOf("0") = 0 And s1.Length = 1) Then
                        e.Handled = True
                        Return
                    End If

                Case 49 To 57
                    ' ALL NUMBERS ARE WELCOME

                Case 8
                    ' BACKSPACE
                Case Else
                    e.Handled = True
            End Select

        End With
    End Sub
    Private Sub TextBox_Length_P_Leave(sender As Object, e As EventArgs) Handles TextBox_Length_P.Leave
        ' ###################################################
        ' ## Length_P
        ' ###################################################
        With Me.TextBox_Length_P
            ' Applies the same cleanup for the project length. Example: "250." becomes "250"
            ' through the trailing-point cut.
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Try
                Dim cVal As Decimal = Val(Replace(.Text, ",", ".")) : .Text = Replace(cVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ' 04_P ...........  LLmin_P ...............................................................
    Private Sub TextBox_LLmin_P_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_LLmin_P.KeyPress
        ' ###################################################
        ' ## LLmin_P
        ' ###################################################
        Dim s1 As String
        With Me.TextBox_LLmin_P
            ' Uses the same filter for the project LLmin field. Only one point can be typed,
            ' whichever separator key is pressed.
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' ACCEPT ONE COMMA OR POINT, NOT MORE
                    s1 = .Text
                    If s1.IndexOf(".") > -1 Then
                        e.Handled = True
                        Return
                    Else
                        If s1.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If

                Case 48
                    ' NOT A ZERO AS FIRST OTHER CHARACTER
                    s1 = .Text
                    ' Example: "0" refuses another 0, while "10" accepts one and becomes "100".
                    If (s1.IndexOf("0") = 0 And s1.Length = 1) Then
                        e.Handled = True
                        Return
                    End If

                Case 49 To 57
                    ' ALL NUMBERS ARE WELCOME

                Case 8
                    ' BACKSPACE
                Case Else
                    e.Handled = True
            End Select

        End With
    End Sub
    Private Sub TextBox_LLmin_P_Leave(sender As Object, e As EventArgs) Handles TextBox_LLmin_P.Leave
        ' ###################################################
        ' ## LLmin_P
        ' ###################################################
        With Me.TextBox_LLmin_P
            ' Applies the same cleanup for the project LLmin. Example: "0.0" becomes "0", and
            ' "06.5" becomes "6.5".
            If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then
                .Text = "0"
            Else
                If Mid(.Text, 1, 1) = "." Then
                    .Text = "0" & .Text
                ElseIf Len(.Text) > 1 Then
                    If Mid(.Text, Len(.Text), 1) = "." Then .Text = Mid(.Text, 1, Len(.Text) - 1)
                End If
            End If

            Try
                Dim cVal As Decimal = Val(Replace(.Text, ",", ".")) : .Text = Replace(cVal.ToString, ",", ".")
            Catch ex As OverflowException
            End Try
        End With
    End Sub

    ' 05_P ...........  CutAdd_P .................................................................
    Private Sub TextBox_CutAdd_P_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_CutAdd_P.KeyPress
        ' ###################################################
        ' ## CutAdd_P
        ' ###################################################
        Dim s1 As String
        With Me.TextBox_CutAdd_P
            ' Uses the same filter for the project CutAdd field. Example: "," on an empty field
            ' gives "0.", and a further "." is refused.
            Select Case Asc(e.KeyChar)
                Case 44, 46
                    ' ACCEPT ONE COMMA OR POINT, NOT MORE
                    s1 = .Text
                    If s1.IndexOf(".") > -1 Then
                        e.Handled = True
                        Return
                    Else
                        If s1.Length = 0 Then
                            .AppendText("0.")
                            e.Handled = True
                        Else
                            .SelectedText = "."
                            e.Handled = True
                        End If
                    End If

                Case 48
                    ' NOT A ZERO AS FIRST OTHER CHARACTER
                    s1 = .Text
                    ' Example: an empty field takes a single 0. A second 0 is then refused, and a
                    ' point after the zero gives "0.".
                    If (s1.IndexOf("0") = 0 And s1.Length = 1) Then
                        e.Handled = True
                        Return
                    End If

                Case 49 To 57
                    ' ALL NUMBERS ARE WELCOME

                Case 8
                    ' BACKSPACE
                Case Else
                    e.Handled = True
            End Select

        End With
    End Sub

End Class

''' <summary>
''' Dialog for picking which additional technical value a data-wizard row shows: its name, symbol
''' and unit, plus optional auto-calculation flags for types 11, 12 and 46. It works entirely on
''' shared module-level state. The caller sets iDataWizard_AddInfo_Mode, iDW_Info_CurrentRow and the
''' sDW_GeoTypUnit/sTechnical_Values tables before opening it, and reads back iDW_AddInfo_Pointer,
''' bDW_AddInfo_Changed, bDW_AddInfo_ClearData and iDW_AutoCalc after it closes. Load fills the
''' combo box, with types already used by other rows marked, then preselects a type.
''' SelectedIndexChanged switches which fields are editable and whether the auto-calc option
''' appears. Apply or Cancel records the outcome.
''' </summary>
Public Class frm_sysalio_datawizard_addinfo

    Private Sub frm_sysalio_datawizard_addinfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If iASM_Other(1) = 1 Then
            AutoScaleMode = iASM_Other(0)
        End If

        ' While this flag is True, SelectedIndexChanged skips its already-used check, so a type
        ' that is already in use can still be preselected during loading.
        bDW_AddInfo_Start = True    'Dialog im Startmodus

        Panel_AddInfo.Top = 39
        Panel_Buttonbar.Top = Panel_AddInfo.Top + Panel_AddInfo.Height + 1

        ' Width is fixed at 420; the height follows the stacked panels. With buttons 116 wide, a 6
        ' gap and a 10 margin, Apply lands at 420-248=172 and Cancel at 294.
        ClientSize = New Size(420, Panel_Buttonbar.Top + 44)
        Panel_AddInfo.Width = ClientSize.Width
        Button_Apply.Left = ClientSize.Width - 116 - 116 - 6 - 10
        Button_Cancel.Left = ClientSize.Width - 116 - 10

        ' Label_AutoCalc sits exactly over Panel_AutoCalc, so the two can take turns in the same
        ' spot when SelectedIndexChanged shows one and hides the other.
        Label_AutoCalc.Top = Panel_AutoCalc.Top
        Label_AutoCalc.Left = Panel_AutoCalc.Left

        '----------------------
        'Normale Button
        For Each Ctrl As Control In Panel_Typ.Controls
            If TypeOf Ctrl Is Button Then
                DirectCast(Ctrl, Button).BackColor = Button_BG_Color
                DirectCast(Ctrl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(Ctrl, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(Ctrl, Button).FlatAppearance.BorderSize = 1
                DirectCast(Ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(Ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        'Buttonbar
        For Each Ctrl As Control In Panel_Buttonbar.Controls
            If TypeOf Ctrl Is Button Then
                DirectCast(Ctrl, Button).BackColor = Button_BG_Color
                DirectCast(Ctrl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(Ctrl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(Ctrl, Button).FlatAppearance.BorderSize = 1
                DirectCast(Ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(Ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        Language_Set()
        Fill_ComboBox_Typ()
        ' Both result flags are reset here so that closing without Apply reports no change.
        bDW_AddInfo_Changed = False
        bDW_AddInfo_ClearData = False

        Select Case iDataWizard_AddInfo_Mode
            Case 1, 2
                ' Setting SelectedIndex to 0 raises SelectedIndexChanged, which sets
                ' iDW_AddInfo_Pointer to 1 before the text boxes below read from it.
                ComboBox_Typ.SelectedIndex = 0
                TextBox_Bez.Text = sTechnical_Values(iDW_AddInfo_Pointer, 1)
                TextBox_Symbol.Text = sTechnical_Values(iDW_AddInfo_Pointer, 2)
                TextBox_Unit.Text = sTechnical_Values(iDW_AddInfo_Pointer, 3)
            Case Else
                ' Column 0 of sDW_GeoTypUnit holds a 1-based type number, and combo item k stands
                ' for sTechnical_Values(k+1), so type 11 selects index 10. The row index is offset
                ' by one from iDW_Info_CurrentRow.
                ComboBox_Typ.SelectedIndex = sDW_GeoTypUnit(0, (iDW_Info_CurrentRow + 1)) - 1
                TextBox_Bez.Text = sDW_GeoTypUnit(1, (iDW_Info_CurrentRow + 1))
                TextBox_Symbol.Text = sDW_GeoTypUnit(2, (iDW_Info_CurrentRow + 1))
                TextBox_Unit.Text = sDW_GeoTypUnit(3, (iDW_Info_CurrentRow + 1))
        End Select
        ' Setting the selection and texts above fires the change handlers, which enable Apply; it
        ' is disabled again so the dialog opens with nothing pending.
        Button_Apply.Enabled = False

        bDW_AddInfo_Start = False   'Dialog im Startmodus Ende
        Dim tabSorter As New TabStopSorter(Me, Nothing)
    End Sub

    Private Sub Language_Set()
        Me.Text = sLX_General(1)
        Label_Head.Text = sLX_DataWizard(1)
        Label_AddInfo.Text = sLX_DataWizard_AddInfo(1)
        Label_Typ.Text = sLX_DataWizard_AddInfo(2) & ":"
        Label_Bez.Text = sLX_DataWizard_AddInfo(3) & ":"
        Label_Symbol.Text = sLX_DataWizard_AddInfo(4) & ":"
        Label_Unit.Text = sLX_DataWizard_AddInfo(5) & ":"
        Label_AutoCalc.Text = "      " & sLX_DataWizard_AddInfo(9)
        ToolTip1.SetToolTip(PictureBox1, sLX_DataWizard_AddInfo(10))

        Button_Cancel.Text = sLX_General(11)
        Button_Apply.Text = sLX_General(12)
    End Sub

    ''' <summary>
    ''' Builds one item per technical value in table order, so the combo index plus one always gives
    ''' the type number. Each item gets a one-character prefix that DrawItem reads and then strips.
    ''' </summary>
    Private Sub Fill_ComboBox_Typ()
        Dim bExists As Boolean = False
        With ComboBox_Typ
            .Items.Clear()
            .Items.Add("      " & sTechnical_Values(1, 1))
            .Items.Add("      " & sTechnical_Values(2, 1))

            ' Types 1 and 2 are always listed without the used marker and are never flagged as
            ' existing.
            iDW_AddInfo_Exists(1) = 0
            iDW_AddInfo_Exists(2) = 0

            For i = 3 To iTechnical_Values_Count
                bExists = False
                ' A type counts as existing when any row from 1 to iDW_GeoAnz-1 has it in column
                ' 0. The result goes both into the "~" prefix and into iDW_AddInfo_Exists, which
                ' SelectedIndexChanged checks.
                For x = 1 To iDW_GeoAnz - 1
                    If sDW_GeoTypUnit(0, x) = i Then bExists = True
                Next

                If bExists = False Then
                    .Items.Add("      " & sTechnical_Values(i, 1) & " " & sTechnical_Values(i, 2))
                    iDW_AddInfo_Exists(i) = 0
                Else
                    .Items.Add("~     " & sTechnical_Values(i, 1) & " " & sTechnical_Values(i, 2))
                    iDW_AddInfo_Exists(i) = 1
                End If
            Next
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Owner-draws each item. Hot or selected items use the system background; other rows alternate
    ''' between grey-blue for even indexes and WhiteSmoke for odd ones.
    ''' </summary>
    Private Sub ComboBox_Typ_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Typ.DrawItem
        If e.Index < 0 Then Exit Sub
        Dim crText As String = CStr(ComboBox_Typ.Items(e.Index))
        Dim crBrush As Color

        If ((e.State And DrawItemState.HotLight) Or (e.State And DrawItemState.Selected)) <> 0 Then
            e.DrawBackground()
        Else
            crBrush = IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke)
            Using brFill As New SolidBrush(crBrush)
                e.Graphics.FillRectangle(brFill, e.Bounds)
            End Using
        End If

        ' A leading "~" draws the used-type icon at the item's left edge. The first character is
        ' then removed, so the remaining spaces keep the text clear of the icon.
        Select Case crText.Substring(0, 1)
            Case "~"
                e.Graphics.DrawImage(PicExist.Image, e.Bounds.Left, e.Bounds.Top, 12, 12)
            Case Else

        End Select
        crText = crText.Substring(1)
        Using brText As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(crText, e.Font, brText, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    Private Sub Button_Combo_Typ_Click(sender As Object, e As EventArgs) Handles Button_Combo_Typ.Click
        With ComboBox_Typ
            ' The drop-down is opened from a separate button, and focus is then moved to
            ' Button_Focus.
            If Not .DroppedDown Then .DroppedDown = True
        End With
        Button_Focus.Focus()
    End Sub

    Private Sub ComboBox_Typ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Typ.SelectedIndexChanged
        ' Converts the 0-based index to a 1-based type number, for example index 45 becomes type
        ' 46.
        iDW_AddInfo_Pointer = ComboBox_Typ.SelectedIndex + 1
        If bDW_AddInfo_Start = False Then
            ' After loading, choosing a type that another row already uses shows a message and
            ' leaves the fields below as they were.
            If iDW_AddInfo_Exists(iDW_AddInfo_Pointer) = 1 Then
                MsgBox(sLX_MSG(155, 2), MsgBoxStyle.Information, sLX_MSG(155, 1))
                Exit Sub
            End If
        End If

        Label_TypText.Text = " " & sTechnical_Values(iDW_AddInfo_Pointer, 1) & " " & sTechnical_Values(iDW_AddInfo_Pointer, 2)
        ' Type 1 makes name, symbol and unit editable; type 2 makes only the name editable and
        ' shows symbol and unit as labels; every other type is read-only text taken from
        ' sTechnical_Values.
        Select Case iDW_AddInfo_Pointer
            Case 1
                Label_Bez_Text.Visible = False
                Label_Symbol_Text.Visible = False
                Label_Unit_Text.Visible = False
                TextBox_Bez.Visible = True
                TextBox_Symbol.Visible = True
                TextBox_Unit.Visible = True
                TextBox_Bez.Text = sTechnical_Values(iDW_AddInfo_Pointer, 1)
            Case 2
                Label_Bez_Text.Visible = False
                Label_Symbol_Text.Visible = True
                Label_Unit_Text.Visible = True
                TextBox_Bez.Visible = True
                TextBox_Symbol.Visible = False
                TextBox_Unit.Visible = False
                TextBox_Bez.Text = sTechnical_Values(iDW_AddInfo_Pointer, 1)
                Label_Symbol_Text.Text = " " & sTechnical_Values(iDW_AddInfo_Pointer, 2)
                Label_Unit_Text.Text = " " & sTechnical_Values(iDW_AddInfo_Pointer, 3)
            Case Else
                Label_Bez_Text.Visible = True
                Label_Symbol_Text.Visible = True
                Label_Unit_Text.Visible = True
                TextBox_Bez.Visible = False
                TextBox_Symbol.Visible = False
                TextBox_Unit.Visible = False
                Label_Bez_Text.Text = " " & sTechnical_Values(iDW_AddInfo_Pointer, 1)
                Label_Symbol_Text.Text = " " & sTechnical_Values(iDW_AddInfo_Pointer, 2)
                Label_Unit_Text.Text = " " & sTechnical_Values(iDW_AddInfo_Pointer, 3)
        End Select

        Label_AutoCalc.Visible = False
        Dim Check As Boolean = False
        ' Auto-calc flags are iDW_AutoCalc(0) for type 11, (1) for type 46 and (2) for type 12.
        ' Types 46 and 12 depend on each other.
        Select Case iDW_AddInfo_Pointer
            Case 11
                CheckBox_AutoCalc.Text = "     " & sLX_DataWizard_AddInfo(6)
                Panel_AutoCalc.Visible = True
                If iDW_AutoCalc(0) = 0 Then
                    CheckBox_AutoCalc.Checked = False
                Else
                    CheckBox_AutoCalc.Checked = True
                End If
            ' Type 46 offers the checkbox only if a row of type 12 exists and type 12's flag is
            ' off. If type 12's flag is on, the information label is shown instead.
            Case 46
                For i = 1 To iDW_GeoAnz - 1
                    If Val(sDW_GeoTypUnit(0, i)) = 12 Then Check = True
                Next
                If Check = True And iDW_AutoCalc(2) = 0 Then
                    CheckBox_AutoCalc.Text = "     " & sLX_DataWizard_AddInfo(7)
                    Panel_AutoCalc.Visible = True
                    If iDW_AutoCalc(1) = 0 Then
                        CheckBox_AutoCalc.Checked = False
                    Else
                        CheckBox_AutoCalc.Checked = True
                    End If
                Else
                    Panel_AutoCalc.Visible = False
                    If iDW_AutoCalc(2) = 1 Then
                        Label_AutoCalc.Visible = True
                    Else
                        Label_AutoCalc.Visible = False
                    End If
                End If
            ' Mirrors the type 46 case: the checkbox needs a row of type 46 and type 46's flag
            ' off; otherwise the label appears if type 46's flag is on.
            Case 12
                For i = 1 To iDW_GeoAnz - 1
                    If Val(sDW_GeoTypUnit(0, i)) = 46 Then Check = True
                Next
                If Check = True And iDW_AutoCalc(1) = 0 Then
                    CheckBox_AutoCalc.Text = "     " & sLX_DataWizard_AddInfo(8)
                    Panel_AutoCalc.Visible = True
                    If iDW_AutoCalc(2) = 0 Then
                        CheckBox_AutoCalc.Checked = False
                    Else
                        CheckBox_AutoCalc.Checked = True
                    End If
                Else
                    Panel_AutoCalc.Visible = False
                    If iDW_AutoCalc(1) = 1 Then
                        Label_AutoCalc.Visible = True
                    Else
                        Label_AutoCalc.Visible = False
                    End If
                End If
            Case Else
                Panel_AutoCalc.Visible = False
        End Select

        Button_Apply.Enabled = True
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        ' Clearing the flag tells the caller to discard any edits.
        bDW_AddInfo_Changed = False
        Me.Close()
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        If iDataWizard_AddInfo_Mode = 3 Then
            ' Combining OkCancel and AbortRetryIgnore gives the value of the Yes/No/Cancel button
            ' set. Yes keeps the existing data, No asks for it to be cleared, and Cancel leaves
            ' the dialog open with nothing recorded.
            Select Case MsgBox(sLX_MSG(151, 2) & vbCr & sLX_MSG(151, 3), MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, sLX_MSG(151, 1))
                Case MsgBoxResult.Yes
                    bDW_AddInfo_ClearData = False
                    bDW_AddInfo_Changed = True
                    Me.Close()

                Case MsgBoxResult.No
                    bDW_AddInfo_ClearData = True
                    bDW_AddInfo_Changed = True
                    Me.Close()

                Case Else
                    Exit Sub
            End Select
        Else
            bDW_AddInfo_Changed = True
            Me.Close()
        End If

        ' Close does not leave this handler, so the steps below run after every branch above that closes the dialog.
        If iDW_MatAnz = 0 Or iDW_TypAnz = 0 Then Exit Sub

        ' Saving is enabled on the edit form only when both iDW_MatAnz and iDW_TypAnz are
        ' non-zero.
        My.Forms.frm_sysalio_datawizard_edit.Button_SaveDB.Enabled = True
        Select Case iDW_AddInfo_Pointer
            Case 11
                ' CheckState is stored as 0 for unchecked or 1 for checked. Only the flag that
                ' belongs to the chosen type is updated.
                iDW_AutoCalc(0) = CheckBox_AutoCalc.CheckState
            Case 46
                iDW_AutoCalc(1) = CheckBox_AutoCalc.CheckState
            Case 12
                iDW_AutoCalc(2) = CheckBox_AutoCalc.CheckState
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Any edit to a field or to the checkbox re-enables Apply, including the programmatic changes
    ''' made while loading.
    ''' </summary>
    Private Sub TextBox_Bez_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Bez.TextChanged
        Button_Apply.Enabled = True
    End Sub

    Private Sub TextBox_Symbol_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Symbol.TextChanged
        Button_Apply.Enabled = True
    End Sub

    Private Sub TextBox_Unit_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Unit.TextChanged
        Button_Apply.Enabled = True
    End Sub
    Private Sub CheckBox_AutoCalc_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_AutoCalc.CheckedChanged
        Button_Apply.Enabled = True
    End Sub
End Class

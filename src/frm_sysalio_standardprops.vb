' Edits two sets of standard bar properties, a default set and a project set, which live in the
' shared string arrays sStBar_Default and sStBar_Project; the flag bStBar_UseProjectSettings picks
' the active set. Load copies fixed array slots into the text boxes and fills the price unit
' combo. Apply validates only the active set, writes both sets back, and copies the active one
' into sStBar_Profil_Typ. It then saves the ini file, calls Set_StandardProps and
' Actualize_AllTheLists, and closes. Each price unit is tracked two ways, as an absolute row in
' sUnit_BasicPrice and as a 1-based position in a combo filtered to SYSALIO units; the fill
' routine and SelectedIndexChanged convert between the two.
Option Strict Off
Option Explicit On

Imports System.Drawing.Text
Imports System
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Partial Public Class frm_sysalio_standardprops
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' The steps run in this order: scaling, layout, button styling, a snapshot of the flag,
	''' localized texts, the field values, and finally the radio button that reflects the stored
	''' flag.
	''' </summary>
	Private Sub frm_sysalio_standardprops_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'AutoScale
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = CType(iASM_Other(0), System.Windows.Forms.AutoScaleMode)

		' Both header panels get the same top, so they occupy the same spot.
		Panel_Head_Default.Top = 39
		Panel_Head_Project.Top = 39
		' The button bar sits one pixel below the choice panel, and the client height adds 44
		' pixels for it.
		Panel_Buttonbar.Top = Panel_Choice.Top + Panel_Choice.Height + 1

		' The client width ends at the right edge of the project header. For example, Left 10 and
		' Width 600 give a width of 610.
		Me.ClientSize = New Size(Panel_Head_Project.Left + Panel_Head_Project.Width, Panel_Buttonbar.Top + 44)
		' The offsets reserve 116 pixels per button, a 6-pixel gap and a 10-pixel right margin.
		' With a width of 610, Apply starts at 362 and Cancel at 484.
		Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
		Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

		'InitButtons (BackColor etc.)
		For Each ctlControl As Control In Panel_Default.Controls
			' Five loops style the buttons that are direct children of each panel; buttons inside
			' nested containers are not reached. Only the button bar loop uses
			' Button_Border_BBar_Color for the border.
			If TypeOf ctlControl Is Button Then
				DirectCast(ctlControl, Button).BackColor = Button_BG_Color
				DirectCast(ctlControl, Button).FlatStyle = Windows.Forms.FlatStyle.Flat
				DirectCast(ctlControl, Button).FlatAppearance.BorderColor = Button_Border_Color
				DirectCast(ctlControl, Button).FlatAppearance.BorderSize = 1
				DirectCast(ctlControl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
				DirectCast(ctlControl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
			End If
		Next

		For Each ctlControl As Control In Panel_Project.Controls
			If TypeOf ctlControl Is Button Then
				DirectCast(ctlControl, Button).BackColor = Button_BG_Color
				DirectCast(ctlControl, Button).FlatStyle = Windows.Forms.FlatStyle.Flat
				DirectCast(ctlControl, Button).FlatAppearance.BorderColor = Button_Border_Color
				DirectCast(ctlControl, Button).FlatAppearance.BorderSize = 1
				DirectCast(ctlControl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
				DirectCast(ctlControl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
			End If
		Next

		For Each ctlControl As Control In Panel_Equate_D_P.Controls
			If TypeOf ctlControl Is Button Then
				DirectCast(ctlControl, Button).BackColor = Button_BG_Color
				DirectCast(ctlControl, Button).FlatStyle = Windows.Forms.FlatStyle.Flat
				DirectCast(ctlControl, Button).FlatAppearance.BorderColor = Button_Border_Color
				DirectCast(ctlControl, Button).FlatAppearance.BorderSize = 1
				DirectCast(ctlControl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
				DirectCast(ctlControl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
			End If
		Next

		For Each ctlControl As Control In Panel_Equate_P_D.Controls
			If TypeOf ctlControl Is Button Then
				DirectCast(ctlControl, Button).BackColor = Button_BG_Color
				DirectCast(ctlControl, Button).FlatStyle = Windows.Forms.FlatStyle.Flat
				DirectCast(ctlControl, Button).FlatAppearance.BorderColor = Button_Border_Color
				DirectCast(ctlControl, Button).FlatAppearance.BorderSize = 1
				DirectCast(ctlControl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
				DirectCast(ctlControl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
			End If
		Next

		For Each ctlControl As Control In Panel_Buttonbar.Controls
			If TypeOf ctlControl Is Button Then
				DirectCast(ctlControl, Button).BackColor = Button_BG_Color
				DirectCast(ctlControl, Button).FlatStyle = Windows.Forms.FlatStyle.Flat
				DirectCast(ctlControl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
				DirectCast(ctlControl, Button).FlatAppearance.BorderSize = 1
				DirectCast(ctlControl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
				DirectCast(ctlControl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
			End If
		Next


		'Bar_Changed
		bStdBar_Changed = False
		'bStBar_UseProjectSettings
		bStBar_UseProjectSettings_Tmp = bStBar_UseProjectSettings
		'Language
        Language_Set()

        ' Slots 1, 3, 4, 5, 6, 18, 8, 9, 10 and 11 are shown here. Apply copies all slots from 1
        ' to 18 into sStBar_Profil_Typ, so the slots not shown pass through unchanged.
        TextBox_HZ.Text = sStBar_Default(1)
        TextBox_ArtikelNr.Text = sStBar_Default(3)
        TextBox_BasicPrice.Text = sStBar_Default(4)
        ' Slot 5 holds the absolute price unit row as text. Val turns non-numeric text into 0.
        iStdBar_Default_PriceUnitPointerAbsolut = Val(sStBar_Default(5))
        TextBox_kgm.Text = sStBar_Default(6)
        TextBox_Length.Text = sStBar_Default(18)
        TextBox_LLmin.Text = sStBar_Default(8)
        TextBox_CutAdd.Text = sStBar_Default(9)
        TextBox_EndAdd.Text = sStBar_Default(10)
        TextBox_ClampAdd.Text = sStBar_Default(11)
        ' This must come after the pointer is read, because the fill converts that absolute
        ' pointer into a combo position.
        Fill_Combo_Unit_BasicPrice()
        ULabel_BasicPrice.Text = sUnit_BasicPrice(iStdBar_Default_PriceUnitPointerAbsolut, 1)

        TextBox_HZ_P.Text = sStBar_Project(1)
        TextBox_ArtikelNr_P.Text = sStBar_Project(3)
        TextBox_BasicPrice_P.Text = sStBar_Project(4)
        iStdBar_Project_PriceUnitPointerAbsolut = Val(sStBar_Project(5))
        TextBox_kgm_P.Text = sStBar_Project(6)
        TextBox_Length_P.Text = sStBar_Project(18)
        TextBox_LLmin_P.Text = sStBar_Project(8)
        TextBox_CutAdd_P.Text = sStBar_Project(9)
        TextBox_EndAdd_P.Text = sStBar_Project(10)
        TextBox_ClampAdd_P.Text = sStBar_Project(11)
        Fill_Combo_Unit_BasicPrice_P()
        ' A zero project pointer becomes 1 here, after the project combo fill, so the label shows
        ' unit row 1.
        If iStdBar_Project_PriceUnitPointerAbsolut = 0 Then iStdBar_Project_PriceUnitPointerAbsolut = 1
        ULabel_BasicPrice_P.Text = sUnit_BasicPrice(iStdBar_Project_PriceUnitPointerAbsolut, 1)

        ' The instance is not used again after it is constructed.
        Dim myTabStopSorter As New TabStopSorter(Me, Nothing)

        If bStBar_UseProjectSettings = False Then
			RadioButton_Default.Checked = True
		Else
			RadioButton_Project.Checked = True
		End If
	End Sub

	''' <summary>
	''' Only the active set is checked, using Val, which reads leading digits ("12abc" gives 12) and
	''' gives 0 for empty text. Error codes 1 to 8 belong to the default set; codes 11 to 18 are the
	''' same checks on the project set. The first failing check jumps to Err1.
	''' </summary>
	Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click
        Dim i, iErr As Integer
		iErr = 0

		'Plausibility
		If bStBar_UseProjectSettings = False Then
			If Trim(TextBox_HZ.Text) = "" Then iErr = 1 : GoTo Err1
			If Trim(TextBox_ArtikelNr.Text) = "" Then TextBox_ArtikelNr.Text = "-"
			' An empty, zero or non-numeric length is rejected.
			If Val(TextBox_Length.Text) = 0 Then iErr = 2 : GoTo Err1
			If Val(TextBox_Length.Text) > 100000 Then iErr = 7 : GoTo Err1 '>100 m not allowed for SYSALIO
			' Each allowance on its own must stay below the bar length.
			If Val(TextBox_CutAdd.Text) >= Val(TextBox_Length.Text) Then iErr = 3 : GoTo Err1
			If Val(TextBox_EndAdd.Text) >= Val(TextBox_Length.Text) Then iErr = 4 : GoTo Err1
			' Cut and end allowances together must stay below the length. For example, a length of
			' 6000 with cut 3000 and end 3000 gives 6000, which is at least 6000, so the check
			' fails with error 5.
			If Val(TextBox_EndAdd.Text) + Val(TextBox_CutAdd.Text) >= Val(TextBox_Length.Text) Then iErr = 5 : GoTo Err1
			If Val(TextBox_ClampAdd.Text) >= Val(TextBox_Length.Text) Then iErr = 8 : GoTo Err1

			' The length plus all three allowances must reach LLmin. For example, 6000 + 5 + 20 +
			' 0 = 6025 fails against an LLmin of 7000 with error 6.
			If Val(TextBox_EndAdd.Text) + Val(TextBox_CutAdd.Text) + Val(TextBox_Length.Text) + Val(TextBox_ClampAdd.Text) < Val(TextBox_LLmin.Text) Then iErr = 6 : GoTo Err1
		Else
			If Trim(TextBox_HZ_P.Text) = "" Then iErr = 11 : GoTo Err1
			If Trim(TextBox_ArtikelNr_P.Text) = "" Then TextBox_ArtikelNr_P.Text = "-"
			If Val(TextBox_Length_P.Text) = 0 Then iErr = 12 : GoTo Err1
			If Val(TextBox_Length_P.Text) > 100000 Then iErr = 17 : GoTo Err1 '>100 m not allowed for SYSALIO
			If Val(TextBox_CutAdd_P.Text) >= Val(TextBox_Length_P.Text) Then iErr = 13 : GoTo Err1
			If Val(TextBox_EndAdd_P.Text) >= Val(TextBox_Length_P.Text) Then iErr = 14 : GoTo Err1
			If Val(TextBox_EndAdd_P.Text) + Val(TextBox_CutAdd_P.Text) >= Val(TextBox_Length_P.Text) Then iErr = 15 : GoTo Err1
			If Val(TextBox_ClampAdd_P.Text) >= Val(TextBox_Length_P.Text) Then iErr = 18 : GoTo Err1

			If Val(TextBox_EndAdd_P.Text) + Val(TextBox_CutAdd_P.Text) + Val(TextBox_Length_P.Text) + Val(TextBox_ClampAdd_P.Text) < Val(TextBox_LLmin_P.Text) Then iErr = 16 : GoTo Err1
		End If

		'TEMP sProfil_Data to Arrays
        sStBar_Default(1) = TextBox_HZ.Text
        ' Both sets are written back, including the one that was not checked above.
        sStBar_Default(3) = TextBox_ArtikelNr.Text
        sStBar_Default(4) = TextBox_BasicPrice.Text
        ' The pointer is stored as the text of the absolute row, which matches the Val read at
        ' load.
        sStBar_Default(5) = iStdBar_Default_PriceUnitPointerAbsolut.ToString
        sStBar_Default(6) = TextBox_kgm.Text
        sStBar_Default(18) = TextBox_Length.Text
        sStBar_Default(8) = TextBox_LLmin.Text
        sStBar_Default(9) = TextBox_CutAdd.Text
        sStBar_Default(10) = TextBox_EndAdd.Text
        sStBar_Default(11) = TextBox_ClampAdd.Text

		sStBar_Project(1) = TextBox_HZ_P.Text
        sStBar_Project(3) = TextBox_ArtikelNr_P.Text
		sStBar_Project(4) = TextBox_BasicPrice_P.Text
        sStBar_Project(5) = iStdBar_Project_PriceUnitPointerAbsolut.ToString
		sStBar_Project(6) = TextBox_kgm_P.Text
		sStBar_Project(18) = TextBox_Length_P.Text
		sStBar_Project(8) = TextBox_LLmin_P.Text
		sStBar_Project(9) = TextBox_CutAdd_P.Text
		sStBar_Project(10) = TextBox_EndAdd_P.Text
		sStBar_Project(11) = TextBox_ClampAdd_P.Text

		'Other Data and Arrays
		If bStBar_UseProjectSettings = False Then
			' All 18 slots are copied, not only the ones edited on this form.
			For i = 1 To 18
				sStBar_Profil_Typ(i) = sStBar_Default(i)
			Next
            ' This copies the position in the SYSALIO-only list, not the absolute unit index.
            iStdBar_PriceUnitPointerSYSALIO = iStdBar_Default_PriceUnitPointerSYSALIO
		Else
			For i = 1 To 18
				sStBar_Profil_Typ(i) = sStBar_Project(i)
			Next
            iStdBar_PriceUnitPointerSYSALIO = iStdBar_Project_PriceUnitPointerSYSALIO
		End If

		'Save Prgsettings
        Ini_Save(sAppDataFolder & "\PreCut\sysalio.ini")
		'Transfer into Variables
        Set_StandardProps()

		'Bar_changed
		bStdBar_Changed = True

		'Update all Lists
		Actualize_AllTheLists()

		'Close
		Close()

		' This keeps the success path from falling into the error block.
		Exit Sub

' The form stays open, the offending field is focused and selected, and a localized message is
' shown.
Err1:
		' Project codes 11 to 18 reuse the message indices of codes 1 to 8. The allowance errors
		' 3, 4 and 5 focus the length box, not the allowance boxes.
		Select Case iErr
			Case 1 : TextBox_HZ.Focus() : TextBox_HZ.SelectAll() : MsgBox(sLX_MSG(70, 2), vbCritical, sLX_MSG(70, 1))
			Case 2 : TextBox_Length.Focus() : TextBox_Length.SelectAll() : MsgBox(sLX_MSG(71, 2), vbCritical, sLX_MSG(71, 1))
			Case 3 : TextBox_Length.Focus() : TextBox_Length.SelectAll() : MsgBox(sLX_MSG(72, 2), vbCritical, sLX_MSG(72, 1))
			Case 4 : TextBox_Length.Focus() : TextBox_Length.SelectAll() : MsgBox(sLX_MSG(73, 2), vbCritical, sLX_MSG(73, 1))
			Case 5 : TextBox_Length.Focus() : TextBox_Length.SelectAll() : MsgBox(sLX_MSG(74, 2), vbCritical, sLX_MSG(74, 1))
			Case 6 : TextBox_LLmin.Focus() : TextBox_LLmin.SelectAll() : MsgBox(sLX_MSG(75, 2), vbCritical, sLX_MSG(75, 1))
			Case 7 : TextBox_Length.Focus() : TextBox_Length.SelectAll() : MsgBox(sLX_MSG(93, 2), vbCritical, sLX_MSG(93, 1))
			Case 8 : TextBox_ClampAdd.Focus() : TextBox_ClampAdd.SelectAll() : MsgBox(sLX_MSG(96, 2), vbCritical, sLX_MSG(96, 1))

			Case 11 : TextBox_HZ_P.Focus() : TextBox_HZ_P.SelectAll() : MsgBox(sLX_MSG(70, 2), vbCritical, sLX_MSG(70, 1))
			Case 12 : TextBox_Length_P.Focus() : TextBox_Length_P.SelectAll() : MsgBox(sLX_MSG(71, 2), vbCritical, sLX_MSG(71, 1))
			Case 13 : TextBox_Length_P.Focus() : TextBox_Length_P.SelectAll() : MsgBox(sLX_MSG(72, 2), vbCritical, sLX_MSG(72, 1))
			Case 14 : TextBox_Length_P.Focus() : TextBox_Length_P.SelectAll() : MsgBox(sLX_MSG(73, 2), vbCritical, sLX_MSG(73, 1))
			Case 15 : TextBox_Length_P.Focus() : TextBox_Length_P.SelectAll() : MsgBox(sLX_MSG(74, 2), vbCritical, sLX_MSG(74, 1))
			Case 16 : TextBox_LLmin_P.Focus() : TextBox_LLmin_P.SelectAll() : MsgBox(sLX_MSG(75, 2), vbCritical, sLX_MSG(75, 1))
			Case 17 : TextBox_Length_P.Focus() : TextBox_Length_P.SelectAll() : MsgBox(sLX_MSG(93, 2), vbCritical, sLX_MSG(93, 1))
			Case 18 : TextBox_ClampAdd_P.Focus() : TextBox_ClampAdd_P.SelectAll() : MsgBox(sLX_MSG(96, 2), vbCritical, sLX_MSG(96, 1))
		End Select

	End Sub

	''' <summary>
	''' The flag goes back to the value saved at load. The arrays are untouched, because only Apply
	''' writes them.
	''' </summary>
	Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
		bStBar_UseProjectSettings = bStBar_UseProjectSettings_Tmp
		'Close
		Close()
	End Sub

	''' <summary>
	''' Both columns take their labels from the same indices of sLX_SYSALIO_StandardProps. The
	''' article number label borrows a text from sLX_PartEdit and adds a colon.
	''' </summary>
	Private Sub Language_Set()
		Me.Text = sLX_General(1)
		Button_Cancel.Text = sLX_General(11)
		Button_Apply.Text = sLX_General(12)
		Label_Head.Text = sLX_SYSALIO_StandardProps(1)
		Label_Default.Text = sLX_SYSALIO_StandardProps(9)
		Label_HZ.Text = sLX_SYSALIO_StandardProps(2)
        Label_ArtikelNr.Text = sLX_PartEdit(52) & ":"
        Label_BasicPrice.Text = sLX_SYSALIO_StandardProps(3)
		Label_kgm.Text = sLX_SYSALIO_StandardProps(4)
		Label_Length.Text = sLX_SYSALIO_StandardProps(5)
		Label_LLmin.Text = sLX_SYSALIO_StandardProps(6)
		Label_CutAdd.Text = sLX_SYSALIO_StandardProps(7)
		Label_EndAdd.Text = sLX_SYSALIO_StandardProps(8)
        Label_ClampAdd.Text = sLX_SYSALIO_StandardProps(15)

        Label_Project.Text = sLX_SYSALIO_StandardProps(10)
        Label_HZ_P.Text = sLX_SYSALIO_StandardProps(2)
        Label_ArtikelNr_P.Text = sLX_PartEdit(52) & ":"
        Label_BasicPrice_P.Text = sLX_SYSALIO_StandardProps(3)
        Label_kgm_P.Text = sLX_SYSALIO_StandardProps(4)
        Label_Length_P.Text = sLX_SYSALIO_StandardProps(5)
        Label_LLmin_P.Text = sLX_SYSALIO_StandardProps(6)
        Label_CutAdd_P.Text = sLX_SYSALIO_StandardProps(7)
        Label_EndAdd_P.Text = sLX_SYSALIO_StandardProps(8)
        Label_ClampAdd_P.Text = sLX_SYSALIO_StandardProps(15)

		RadioButton_Default.Text = sLX_SYSALIO_StandardProps(11)
		RadioButton_Project.Text = sLX_SYSALIO_StandardProps(12)

        'ToolTips
        ToolTip1.SetToolTip(Button_Equate_D_P, sLX_SYSALIO_StandardProps(13))
        ToolTip1.SetToolTip(Button_Equate_P_D, sLX_SYSALIO_StandardProps(14))
        ' Both LLmin info icons show the same two-line tooltip, joined with vbCrLf.
        ToolTip1.SetToolTip(PictureBox_Info_LLmin, sLX_ProfilEditor(3) & vbCrLf & sLX_ProfilEditor(4))
        ToolTip1.SetToolTip(PictureBox_Info_LLmin_2, sLX_ProfilEditor(3) & vbCrLf & sLX_ProfilEditor(4))
    End Sub

    ''' <summary>
    ''' Only units whose column 4 is "SYSALIO" are listed. The absolute index is mapped to its 1-based
    ''' list position.
    ''' </summary>
    Private Sub Fill_Combo_Unit_BasicPrice()
        With ComboBox_Unit_BasicPrice
            .Items.Clear()
            ' Rows run from 1 to iUnit_BasicPrice_Count. Column 1 is the display name and column 4
            ' is the filter tag.
            For i As Integer = 1 To iUnit_BasicPrice_Count
                If Trim(sUnit_BasicPrice(i, 4)) = "SYSALIO" Then .Items.Add(sUnit_BasicPrice(i, 1))
                ' This runs after the Add, so Count is the position of unit i. Example: with SYSALIO
                ' flags on units 2, 4 and 5, absolute 4 gives position 2. Absolute 3 gives 1, the
                ' preceding SYSALIO unit. Absolute 0 leaves the old pointer.
                If i = iStdBar_Default_PriceUnitPointerAbsolut Then iStdBar_Default_PriceUnitPointerSYSALIO = .Items.Count
            Next
            ' Position p becomes SelectedIndex p - 1, and a pointer of 0 gives -1, which means no
            ' selection. Changing the index raises SelectedIndexChanged, which maps the position
            ' back to an absolute row.
            .SelectedIndex = iStdBar_Default_PriceUnitPointerSYSALIO - 1
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Paints each combo item: highlighted items use the system background, and the others
    ''' alternate colors.
    ''' </summary>
    Private Sub ComboBox_Unit_BasicPrice_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_Unit_BasicPrice.DrawItem
        ' An index of -1 means there is no item to draw, so nothing is painted.
        If e.Index < 0 Then Exit Sub
        Dim txt As String = CStr(Me.ComboBox_Unit_BasicPrice.Items(e.Index))
        If ((e.State And DrawItemState.Selected) = DrawItemState.Selected) _
        OrElse ((e.State And DrawItemState.HotLight) = DrawItemState.HotLight) _
        Then
            '... if Item is selected via keyboard or is "highlighted" via mouse-move
            '... (which means, that the area under mouseCursor is filled with a gray-ish color)
            e.DrawBackground()
        Else
            'normal...
            Dim backColor = CType(IIf((e.Index Mod 2) = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke), Color)
            ' Even rows get a light gray-blue and odd rows get WhiteSmoke.
            Using backBrush As New SolidBrush(backColor)
                e.Graphics.FillRectangle(backBrush, e.Bounds)
            End Using
        End If
        Using foreBrush As New SolidBrush(e.ForeColor)
            ' The text is drawn at the top-left corner of the item bounds, without vertical
            ' centering.
            e.Graphics.DrawString(txt, e.Font, foreBrush, e.Bounds.X, e.Bounds.Y)
        End Using
    End Sub

    ''' <summary>
    ''' The button only opens the dropdown; a second click while the list is open does not close it.
    ''' </summary>
    Private Sub Button_Combo_Unit_BasicPrice_Click(sender As Object, e As EventArgs) Handles Button_Combo_Unit_BasicPrice.Click
        With ComboBox_Unit_BasicPrice

            If .DroppedDown = False Then
                .DroppedDown = True
            End If
        End With
        ' Focus moves to Button_Focus after the dropdown opens.
        Button_Focus.Focus()
    End Sub

    ''' <summary>
    ''' This maps the list position back to the absolute index. With flags on 2, 4 and 5, index 1
    ''' gives i = 4. With index -1, the target 0 matches at i = 1 only when unit 1 is not a SYSALIO
    ''' unit; otherwise the pointer is unchanged.
    ''' </summary>
    Private Sub ComboBox_Unit_BasicPrice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Unit_BasicPrice.SelectedIndexChanged
        Dim iTmp As Integer
        ' iTmp counts SYSALIO units seen so far, so it holds the list position of the current row.
        iTmp = 0
        With ComboBox_Unit_BasicPrice
            For i As Integer = 1 To iUnit_BasicPrice_Count
                If Trim(sUnit_BasicPrice(i, 4)) = "SYSALIO" Then iTmp += 1
                ' The test comes after the increment, so the match lands on the SYSALIO unit itself.
                If iTmp = .SelectedIndex + 1 Then
                    iStdBar_Default_PriceUnitPointerAbsolut = i
                    Exit For
                End If
            Next
            ' The list position is stored even when no row matched above.
            iStdBar_Default_PriceUnitPointerSYSALIO = .SelectedIndex + 1
            ' If no row matched, the label uses the previous absolute pointer.
            ULabel_BasicPrice.Text = sUnit_BasicPrice(iStdBar_Default_PriceUnitPointerAbsolut, 1)
        End With
    End Sub

End Class

' Sets up a dialog for import settings: it lays out and styles the form, fills its texts, and
' loads the import configuration into its check boxes and fields. On load, the configuration file
' in the user data folder is read, or created from the copy under the startup data folder if it is
' missing. Its entries then set the check boxes, the miter limit angle text and the decimal-angle
' global. Two length-tolerance text boxes filter keystrokes and normalise their text when they
' lose focus. Apply saves the configuration only if Check_Tolerances and Check_MLA leave both
' error flags at 0. Cancel only restores iAS_Dec_Gehrungswinkel from the snapshot taken at load.
Imports System.ComponentModel ' für SortableBindingsList
Imports System.Runtime.InteropServices

Partial Public Class Form_SYSALIO_AS_Import
    Inherits System.Windows.Forms.Form


  ''' <summary>
  ''' Order matters here: the configuration must be loaded before any sImp_Config_Field entry is
  ''' read, and iAS_Dec_Gehrungswinkel_Tmp must be set before Cancel can restore it.
  ''' </summary>
  Private Sub Form_SYSALIO_AS_Import_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' The override is applied only when element 1 is 1; element 0 then supplies the scale mode.
    If iASM_Other(1) = 1 Then : Me.AutoScaleMode = iASM_Other(0) '  iASM_Other[On/Off,ScaleMode]
    End If

    ' Button_Focus is moved outside the visible area so it can take focus without being seen; the
    ' click handlers focus it to pull focus away from the text boxes.
    Button_Focus.Top = -100
    Button_Focus.Left = -200

    ' The layout is computed in two passes: a fixed 420x300 first, then the real height from the
    ' panel. For example, a panel height of 200 puts the button bar at 39+200+1=240 and the client
    ' height at 284.
    Me.ClientSize = New Size(420, 300) ' Größe für Berechnung der Form-Koordinaten
    Panel_AS_Import.Width = 420
    Panel_AS_Import.Top = 39

    Panel_Buttonbar.Top = Panel_AS_Import.Top + Panel_AS_Import.Height + 1

    Me.ClientSize = New Size(Panel_AS_Import.Width, Panel_Buttonbar.Top + 44)

    ' Cancel sits 10 px from the right edge, and Apply sits one 116 px button plus a 6 px gap
    ' further left: with width 420, Cancel.Left=294 and Apply.Left=172.
    Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
    Button_Cancel.Left = Me.ClientSize.Width - 116 - 10

    ' Allgemeine Button-Einstellungen
    Dim ctrl As Control
    For Each ctrl In Panel_Buttonbar.Controls
      If TypeOf ctrl Is Button Then
        CType(ctrl, Button).BackColor = Button_BG_Color
        CType(ctrl, Button).FlatStyle = FlatStyle.Flat
        CType(ctrl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
        CType(ctrl, Button).FlatAppearance.BorderSize = 1
        CType(ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
        CType(ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
      End If
    Next
    ' Allgemeine Button-Einstellungen
    Dim ctrl2 As Control
    For Each ctrl2 In Panel_AS_Import.Controls
      If TypeOf ctrl2 Is Button Then
        CType(ctrl2, Button).BackColor = Button_BG_Color
        CType(ctrl2, Button).FlatStyle = FlatStyle.Flat
        CType(ctrl2, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
        CType(ctrl2, Button).FlatAppearance.BorderSize = 1
        CType(ctrl2, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
        CType(ctrl2, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
      End If
    Next
    Dim ctrl3 As Control
    ' Unlike the button bar and import panels, buttons in Panel_Tol_Class get Button_Border_Color
    ' as their border instead of Button_Border_BBar_Color.
    For Each ctrl3 In Panel_Tol_Class.Controls
      If TypeOf ctrl3 Is Button Then
        CType(ctrl3, Button).BackColor = Button_BG_Color
        CType(ctrl3, Button).FlatStyle = FlatStyle.Flat
        CType(ctrl3, Button).FlatAppearance.BorderColor = Button_Border_Color
        CType(ctrl3, Button).FlatAppearance.BorderSize = 1
        CType(ctrl3, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
        CType(ctrl3, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
      End If
    Next
    Dim ctrl4 As Control
    ' Radio buttons in the two tolerance panels also get a checked background colour, so the
    ' selected option stands out.
    For Each ctrl4 In Panel_Tol1.Controls
      If TypeOf ctrl4 Is RadioButton Then
        CType(ctrl4, RadioButton).BackColor = Button_BG_Color
        CType(ctrl4, RadioButton).FlatStyle = FlatStyle.Flat
        CType(ctrl4, RadioButton).FlatAppearance.BorderColor = Button_Border_Color
        CType(ctrl4, RadioButton).FlatAppearance.BorderSize = 1
        CType(ctrl4, RadioButton).FlatAppearance.CheckedBackColor = Button_BG_Checked_Color
        CType(ctrl4, RadioButton).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
        CType(ctrl4, RadioButton).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
      End If
    Next
    Dim ctrl5 As Control
    For Each ctrl5 In Panel_Tol2.Controls
      If TypeOf ctrl5 Is RadioButton Then
        CType(ctrl5, RadioButton).BackColor = Button_BG_Color
        CType(ctrl5, RadioButton).FlatStyle = FlatStyle.Flat
        CType(ctrl5, RadioButton).FlatAppearance.BorderColor = Button_Border_Color
        CType(ctrl5, RadioButton).FlatAppearance.BorderSize = 1
        CType(ctrl5, RadioButton).FlatAppearance.CheckedBackColor = Button_BG_Checked_Color
        CType(ctrl5, RadioButton).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
        CType(ctrl5, RadioButton).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
      End If
    Next
    Dim ctrl6 As Control
    For Each ctrl6 In Panel_AS_ImportConfig.Controls
      If TypeOf ctrl6 Is Button Then
        CType(ctrl6, Button).BackColor = Button_BG_Color
        CType(ctrl6, Button).FlatStyle = FlatStyle.Flat
        CType(ctrl6, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
        CType(ctrl6, Button).FlatAppearance.BorderSize = 1
        CType(ctrl6, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
        CType(ctrl6, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
      End If
    Next
    Dim ctrl7 As Control
    For Each ctrl7 In Panel_Dec.Controls
      If TypeOf ctrl7 Is Button Then
        CType(ctrl7, Button).BackColor = Button_BG_Color
        CType(ctrl7, Button).FlatStyle = FlatStyle.Flat
        CType(ctrl7, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
        CType(ctrl7, Button).FlatAppearance.BorderSize = 1
        CType(ctrl7, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
        CType(ctrl7, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
      End If
    Next

    ' Sprache einsetzen
    Language_Set()

    ' Bei SpeedControl "Panel_Tol_manuell" auf Type auf der gleichen Höhe wie Panel_Tol_Class halten
    Panel_Tol_manuell.Left = Panel_Tol_Class.Left

    Show_DefaultTol()


    ' When the user copy is missing, the default file is loaded and immediately saved to the user
    ' folder. The later save in Button_Apply_Click then always targets the user copy.
    sASImp_Config_FileNameFull = sUserDataFolder & "\as.imp"
    If FileExists(sASImp_Config_FileNameFull) = False Then
      SYSALIO_ASImportConfig_Load(Application.StartupPath & "\data\as.imp")
      SYSALIO_ASImportConfig_Save(sASImp_Config_FileNameFull)
    Else
      SYSALIO_ASImportConfig_Load(sASImp_Config_FileNameFull)
    End If
    ' Val returns 0 for a non-numeric entry, so a missing or garbled count disables the
    ' assignments button and shows 0.
    iImp_Config_Anz = Val(sImp_Config_Field(0, 2))
    If iImp_Config_Anz > 0 Then
      Button_SFP_Assignments.Enabled = True
    Else : Button_SFP_Assignments.Enabled = False
    End If
    Label_Imp_Config_Anz.Text = iImp_Config_Anz.ToString
    ' Each flag counts as on only when its value is exactly 1; any other value, including text,
    ' clears the check box.
    If Val(sImp_Config_Field(3, 3)) = 1 Then : CheckBox_Config_AutoExtend.Checked = True : Else : CheckBox_Config_AutoExtend.Checked = False
    End If
    If Val(sImp_Config_Field(3, 5)) = 1 Then : CheckBox_AutoExtend_Confirmation.Checked = True : Else : CheckBox_AutoExtend_Confirmation.Checked = False
    End If


    If Val(sImp_Config_Field(1, 1)) = 1 Then : CheckBox_Import_ShowSaveDialog.Checked = True : Else : CheckBox_Import_ShowSaveDialog.Checked = False
    End If
    If Val(sImp_Config_Field(12, 1)) = 1 Then : CheckBox_MiterLimitAngle.Checked = True : Else : CheckBox_MiterLimitAngle.Checked = False
    End If
    ' A "-" entry means no value is stored; it is replaced in the array itself with 0.5, so the
    ' default is written back on the next save.
    If sImp_Config_Field(12, 3) = "-" Then : sImp_Config_Field(12, 3) = "0.5"
    End If
    TextBox_MiterLimitAngle.Text = sImp_Config_Field(12, 3)
    TextBox_MiterLimitAngle.Enabled = CheckBox_MiterLimitAngle.Checked
    ' Commas are turned into periods because Val stops at a comma: "0,5" would give 0, while "0.5"
    ' gives 0.5.
    dAS_Gehrungsgrenzwinkel = Val(Replace(sImp_Config_Field(12, 3), ",", "."))
    If Val(sImp_Config_Field(12, 5)) = 1 Then : CheckBox_UseDec_Miter.Checked = True : Else : CheckBox_UseDec_Miter.Checked = False
    End If
    Panel_Dec.Enabled = CheckBox_UseDec_Miter.Checked
    ' A "-" entry is replaced the same way, here with the default 1.
    If sImp_Config_Field(12, 7) = "-" Then : sImp_Config_Field(12, 7) = "1"
    End If
    iAS_Dec_Gehrungswinkel = Val(sImp_Config_Field(12, 7))
    ' This snapshot is what Button_Cancel_Click writes back, discarding any change made while the
    ' dialog was open.
    iAS_Dec_Gehrungswinkel_Tmp = iAS_Dec_Gehrungswinkel
    Dec_Manager()
    ' A stored name shorter than 3 characters, including an empty one, is treated as no previous
    ' import.
    If Len(sAS_LastImportedFileNameFull) < 3 Then
      Button_Import_AS_again.Enabled = False
    End If
    ' Erzeugt für alle Kontrollelemente die Tab-Reihenfolge zeilenweise von links nach rechts
    Dim TabStops As New TabStopSorter(Me, Nothing)
    ' Focus goes to the hidden button, so no visible control starts out focused.
    Button_Focus.Focus()
    iSFP_Assigments_Mode = 2

  End Sub

#Region "Language"
  ''' <summary>
  ''' Each control takes a fixed index into one of the language arrays, so those indexes must match
  ''' the language tables.
  ''' </summary>
  Private Sub Language_Set()
    Me.Text = sLX_General(1)

    Label_Head.Text = sLX_AS_Import(1)
    Label_Head_Settings.Text = sLX_AS_Import(2)
    Label_Head_Import.Text = sLX_AS_Import(3)
    Button_Import_AS.Text = sLX_AS_Import(4)
    CheckBox_MiterLimitAngle.Text = sLX_AS_Import(5)
    CheckBox_UseDec_Miter.Text = sLX_AS_Import(6)
    Label_MiterAngle.Text = sLX_AS_Import(7)
    Button_Import_AS_again.Text = sLX_AS_Import(8)
    Label_LengthTol_Default.Text = sLX_General_Settings(9)

    RadioButtonTol1.Text = sLX_PartEdit(86)
    RadioButtonTol2.Text = sLX_PartEdit(87)
    RadioButtonTol3.Text = sLX_PartEdit(88)
    Label_Tol_Class.Text = sLX_PartEdit(89)
    Label_Miscellaneous.Text = sLX_Import(38)
    CheckBox_Import_ShowSaveDialog.Text = sLX_Import(39)
    Label_ImportConfig.Text = sLX_Import(46)
    CheckBox_Config_AutoExtend.Text = sLX_Import(54)
    CheckBox_AutoExtend_Confirmation.Text = sLX_Import(67)
    Button_SFP_Assignments.Text = sLX_Import(56)
    ToolTip1.SetToolTip(Label_Imp_Config_Anz, sLX_Import(68))
    Label_SFP_Assigments.Text = sLX_Import(70)
    ToolTip1.SetToolTip(Button_Dec_Plus, sLX_General(33)) ' vergrössern
    ToolTip1.SetToolTip(Button_Dec_Minus, sLX_General(34)) ' verkleinern
    ToolTip1.SetToolTip(Label_Dec, sLX_General(56))

    Button_Cancel.Text = sLX_General(11)
    Button_Apply.Text = sLX_General(12)
    ' A disabled re-import button gets an empty tooltip.
    If Button_Import_AS_again.Enabled = False Then
      ToolTip1.SetToolTip(Button_Import_AS_again, "")
    End If
  End Sub
#End Region

  ''' <summary>
  ''' Only digits, backspace (8) and one decimal separator get through; every other key is marked
  ''' handled and dropped. Pasted text does not raise KeyPress, so TextBox_LTol1_Leave still
  ''' normalises whatever ends up in the box.
  ''' </summary>
  Private Sub TextBox_LTol1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_LTol1.KeyPress
    Dim aktString As String
    With TextBox_LTol1
      Select Case Asc(e.KeyChar)
        ' Comma and period both insert ".", and at most one separator is allowed. On empty text
        ' "0." is inserted, so the value never starts with the separator. Otherwise the separator
        ' is inserted at the caret, replacing any selection.
        Case 44, 46 : aktString = .Text
          If aktString.IndexOf(".") > -1 Then : e.Handled = True : Exit Sub
          End If
          If aktString.Length = 0 Then : .AppendText("0.") : e.Handled = True
          Else : .SelectedText = "." : e.Handled = True
          End If
        ' A zero is refused only when the whole text is already "0". This stops "00" but still
        ' allows "10" or "0.0", because the check looks at the text and not at the caret position.
        Case 48 : aktString = .Text
          If aktString.IndexOf("0") = 0 And aktString.Length = 1 Then : e.Handled = True : Exit Sub
          End If
        ' Digits 1 to 9 and backspace are left unhandled, so the TextBox inserts or deletes them
        ' itself.
        Case 49 To 57
        Case 8
        Case Else : e.Handled = True
      End Select
    End With
  End Sub

  ''' <summary>
  ''' Normalises the text: empty or zero becomes "0", a leading separator gets a leading 0, and a
  ''' trailing separator is removed. The value is then passed through Decimal, so "007.50" becomes
  ''' 7.5 and is shown as "7.5".
  ''' </summary>
  Private Sub TextBox_LTol1_Leave(sender As Object, e As EventArgs) Handles TextBox_LTol1.Leave
    With TextBox_LTol1
      If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then : .Text = "0"
      ElseIf Mid(.Text, 1, 1) = "." Then : .Text = "0" & .Text
      ElseIf Len(.Text) > 1 Then
        If Mid(.Text, Len(.Text), 1) = "." Then : .Text = Mid(.Text, 1, Len(.Text) - 1)
        End If
      End If
      Dim wert As Decimal = Val(Replace(.Text, ",", "."))
      ' Decimal.ToString follows the current culture and may produce a comma, so the result is
      ' forced back to a period to match what KeyPress accepts.
      .Text = Replace(wert.ToString, ",", ".")
    End With
  End Sub

  ''' <summary>
  ''' Same key filter as TextBox_LTol1_KeyPress, applied to the second tolerance box.
  ''' </summary>
  Private Sub TextBox_LTol2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_LTol2.KeyPress
    Dim aktString As String
    With TextBox_LTol2
      Select Case Asc(e.KeyChar)
        Case 44, 46 : aktString = .Text
          If aktString.IndexOf(".") > -1 Then : e.Handled = True : Exit Sub
          End If
          If aktString.Length = 0 Then : .AppendText("0.") : e.Handled = True
          Else : .SelectedText = "." : e.Handled = True
          End If
        Case 48 : aktString = .Text
          If aktString.IndexOf("0") = 0 And aktString.Length = 1 Then : e.Handled = True : Exit Sub
          End If
        Case 49 To 57
        Case 8
        Case Else : e.Handled = True
      End Select
    End With
  End Sub

  ''' <summary>
  ''' Same normalisation as TextBox_LTol1_Leave, applied to the second tolerance box.
  ''' </summary>
  Private Sub TextBox_LTol2_Leave(sender As Object, e As EventArgs) Handles TextBox_LTol2.Leave
    With TextBox_LTol2
      If Len(.Text) = 0 Or Val(Replace(.Text, ",", ".")) = 0 Then : .Text = "0"
      ElseIf Mid(.Text, 1, 1) = "." Then : .Text = "0" & .Text
      ElseIf Len(.Text) > 1 Then
        If Mid(.Text, Len(.Text), 1) = "." Then : .Text = Mid(.Text, 1, Len(.Text) - 1)
        End If
      End If
      Dim wert As Decimal = Val(Replace(.Text, ",", "."))
      .Text = Replace(wert.ToString, ",", ".")
    End With
  End Sub

  Private Sub Button_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Apply.Click
    ' Moving focus first raises Leave on any tolerance box still being edited, so its text is
    ' normalised before Check_Tolerances reads it.
    Button_Focus.Focus()
    ' Each check reports through its own flag; a value of 1 returns early, so the form stays open
    ' and the file is not written.
    Check_Tolerances()
    If iAS_Tol_Error = 1 Then : Exit Sub
    End If
    Check_MLA()
    If iAS_MLA_Error = 1 Then : Exit Sub
    End If
    SYSALIO_ASImportConfig_Save(sASImp_Config_FileNameFull)
    Me.Close()
  End Sub

  Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
    Button_Focus.Focus()
    ' Only the decimal angle is rolled back; the configuration file is left unwritten because only
    ' Apply saves it.
    iAS_Dec_Gehrungswinkel = iAS_Dec_Gehrungswinkel_Tmp
    Me.Close()
  End Sub

#Region "Tolerances"
  ' Tolenz-Voreinstellungen
  ' Tol 1: Standard als definierte Tol (Wie ImportCenter)
  ' Tol 2: Toleranzklasse JTE 2000
  ' Tol 3: Individuell

  ' Individuelle Toleranzen werden im Programm über die SYSALIO_ASImportConfig_... abgelegt.
  ' Sobald eine individuelle Toleranz definiert wurde wird für immer in SYSALIO_ASImportConfig_... gesichert und verwendet.

  Private Sub RadioButtonTol1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTol1.CheckedChanged
    ' Tol_Manager reads the state of all three radio buttons, so it does not matter which button
    ' raised the event.
    Tol_Manager()
  End Sub

  Private Sub RadioButtonTol2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTol2.CheckedChanged
    Tol_Manager()
  End Sub

  Private Sub RadioButtonTol3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonTol3.CheckedChanged
    Tol_Manager()
  End Sub

  ''' <summary>
  ''' Option 1 hides both panels, option 2 shows the class panel and option 3 shows the manual
  ''' panel; if none is checked, both panels keep their current visibility.
  ''' </summary>
  Private Sub Tol_Manager()
    If RadioButtonTol1.Checked = True Then : Panel_Tol_Class.Visible = False : Panel_Tol_manuell.Visible = False
    End If

    If RadioButtonTol2.Checked = True Then : Panel_Tol_Class.Visible = True : Panel_Tol_manuell.Visible = False
    End If

    If RadioButtonTol3.Checked = True Then : Panel_Tol_Class.Visible = False : Panel_Tol_manuell.Visible = True
    End If
  End Sub
#End Region
#Region "fillCombobox Tol"
  Private Sub Fill_Combo_TolClass()
    With ComboBox_TolClass : .Items.Clear()
      ' Four entries are taken from sLX_TolCalc(10) to (13), in order, so the list position
      ' matches the offset used in ComboBox_TolClass_SelectedIndexChanged.
      For i = 0 To 3
        .Items.Add(sLX_TolCalc(10 + i))
      Next
      .Refresh()
    End With
  End Sub
#End Region

  ''' <summary>
  ''' Owner-drawn list: e.Index is negative when there is no item to draw. Unselected rows alternate
  ''' between a grey-blue for even indexes and WhiteSmoke for odd ones, while hot or selected rows
  ''' use the system background.
  ''' </summary>
  Private Sub ComboBox_TolClass_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_TolClass.DrawItem
    If e.Index < 0 Then Exit Sub
    Dim text As String = CStr(ComboBox_TolClass.Items(e.Index))
    If (e.State And DrawItemState.HotLight) <> 0 Or (e.State And DrawItemState.Selected) <> 0 Then : e.DrawBackground()
    Else : Dim BackColor As System.Drawing.Color = IIf(e.Index Mod 2 = 0, Color.FromArgb(225, 228, 232), Color.WhiteSmoke)
      Using backBrush As New SolidBrush(BackColor)
        e.Graphics.FillRectangle(backBrush, e.Bounds)
      End Using
    End If
    Using textBrush As New SolidBrush(e.ForeColor)
      e.Graphics.DrawString(text, e.Font, textBrush, e.Bounds.X, e.Bounds.Y)
    End Using
  End Sub

  Private Sub Button_Combo_TolClass_Click(sender As Object, e As EventArgs) Handles Button_Combo_TolClass.Click
    With ComboBox_TolClass
      ' The drop-down is only opened here and never closed, so a second click on an open list
      ' changes nothing.
      If .DroppedDown = False Then : .DroppedDown = True
      End If
    End With
    Button_Focus.Focus()
  End Sub

  Private Sub ComboBox_TolClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_TolClass.SelectedIndexChanged
    ' iTolClass is 1-based: index 2 gives iTolClass 3, and the label then shows sLX_TolCalc(12),
    ' the same text as that list entry. With no selection (index -1), iTolClass becomes 0 and the
    ' label reads sLX_TolCalc(9).
    iTolClass = ComboBox_TolClass.SelectedIndex + 1
    Label_Dim_TolClass.Text = " " & sLX_TolCalc(10 + iTolClass - 1)
  End Sub

End Class

' Load-time setup for the data wizard start form. The load handler picks one of two panel layouts
' from the current customer number and name, then sizes the window and the Cancel button from that
' layout. It gives the buttons and radio buttons in four panels a flat colour scheme and sets the
' control texts through Language_Set. It then resets the iDW_Standard_* defaults and checks the
' standard radio button, before Button_Manager and PanelManager run.
Partial Public Class frm_sysalio_datawizard_start
    Inherits System.Windows.Forms.Form

    Private Sub frm_sysalio_datawizard_start_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The auto-scale mode stored in element 0 is applied only when element 1 equals 1.
        ' Otherwise the designer's setting stays.
        If iASM_Other(1) = 1 Then AutoScaleMode = iASM_Other(0)
        '---------------------------------------------------------------------------------------------------------------
        If sKdNr = "01000" And sKdName = "LORMELIN" Then
            Panel_DataWizardStart.Left = 0
            Panel_HAuswahl_Info.Left = 10
            Panel_HAuswahl_Info.Width = 900
        Else
            Panel_DataWizardStart.Left = -180
            Panel_HAuswahl_Info.Left = 190
            Panel_HAuswahl_Info.Width = 720
        End If
        iDW_HAuswahl = 4
        '---------------------------------------------------------------------------------------------------------------
        Panel_DataWizardStart.Top = 39
        ' The button bar sits one pixel below the panel, so the form height depends on the panel's
        ' designer height.
        Panel_Buttonbar.Top = Panel_DataWizardStart.Top + Panel_DataWizardStart.Height + 1
        ' The client width is the panel width plus its left offset. For example, a 1100 px panel
        ' at -180 gives a 920 px window, which cuts off the hidden strip. The extra 44 px of
        ' height holds the button bar.
        ClientSize = New Size(Panel_DataWizardStart.Width + Panel_DataWizardStart.Left, Panel_Buttonbar.Top + 44)
        ' Cancel is anchored 126 px left of the client's right edge. With a 920 px client this
        ' gives Left = 794.
        Button_Cancel.Left = ClientSize.Width - 116 - 10
        '---------------------------------------------------------------------------------------------------------------
        For Each Control As Control In Panel_TB_MaterialGroup.Controls
            If TypeOf Control Is Button Then
                DirectCast(Control, Button).BackColor = Button_BG_Color
                DirectCast(Control, Button).FlatStyle = FlatStyle.Flat
                DirectCast(Control, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(Control, Button).FlatAppearance.BorderSize = 1
                DirectCast(Control, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(Control, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        ' The radio buttons use the button-field colours, and they also get a checked background
        ' colour that the plain buttons don't get.
        For Each Control As Control In Panel_Custom.Controls
            If TypeOf Control Is RadioButton Then
                DirectCast(Control, RadioButton).BackColor = Button_BG_Color_ButtonField
                DirectCast(Control, RadioButton).FlatStyle = FlatStyle.Flat
                DirectCast(Control, RadioButton).FlatAppearance.BorderColor = Button_Border_ButtonField_Color
                DirectCast(Control, RadioButton).FlatAppearance.BorderSize = 1
                DirectCast(Control, RadioButton).FlatAppearance.CheckedBackColor = Button_BG_Checked_Color
                DirectCast(Control, RadioButton).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(Control, RadioButton).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        For Each Control As Control In Panel_Action.Controls
            If TypeOf Control Is Button Then
                DirectCast(Control, Button).BackColor = Button_BG_Color
                DirectCast(Control, Button).FlatStyle = FlatStyle.Flat
                DirectCast(Control, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(Control, Button).FlatAppearance.BorderSize = 1
                DirectCast(Control, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(Control, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        ' The button bar uses its own border colour, unlike the other panels.
        For Each Control As Control In Panel_Buttonbar.Controls
            If TypeOf Control Is Button Then
                DirectCast(Control, Button).BackColor = Button_BG_Color
                DirectCast(Control, Button).FlatStyle = FlatStyle.Flat
                DirectCast(Control, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(Control, Button).FlatAppearance.BorderSize = 1
                DirectCast(Control, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(Control, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        ' x=2500 is far beyond the client width computed above, so this radio button is never
        ' visible. It is still checked below, which selects the standard option without the user
        ' seeing it.
        RadioButton_Standard_Cus.Left = 2500
        Language_Set()
        Button_Manager()
        RadioButton_Standard_Cus.Checked = True
        iDW_Standard_AqTyp = 0
        iDW_Standard_Dec = 3
        iDW_Standard_Start = 0
        Dim TabSort As New TabStopSorter(Me, Nothing)
        PanelManager()
    End Sub
    ''' <summary>
    ''' Each caption is read from a fixed index in the shared language tables. If a table is
    ''' reordered, these indexes must change with it.
    ''' </summary>
    Private Sub Language_Set()
        Text = sLX_General(1)
        Button_Cancel.Text = sLX_General(11)
        Label_Head.Text = sLX_DataWizard(1)
        Button_New.Text = sLX_DataWizard(2)
        Button_Edit.Text = sLX_DataWizard(3)
        Button_Delete.Text = sLX_DataWizard(4)
        Label_TB_MaterialGroup.Text = sLX_PartEdit(58)
        Button_Steel.Text = sLX_PartEdit(67)
        Button_Stainless.Text = sLX_PartEdit(68)
        Button_Alu.Text = sLX_PartEdit(69)
        Button_Brass.Text = sLX_PartEdit(70)
        Button_User.Text = sLX_PartEdit(71)
    End Sub
End Class

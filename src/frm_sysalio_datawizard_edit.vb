' Sets up and tears down the data wizard's edit dialog. The Load handler hides the form and fixes
' its size. It then styles the buttons of each panel with shared colour values, resets the shared
' geometry array, loads the profile data chosen by iDW_HAuswahl and shows the form again. Shared
' flags bracket the load: bDW_Start is raised for the whole load and lowered only at its end.
' Button_SaveDB is disabled once loading finishes, so its Enabled state later marks changed data.
' The exit handler checks that state, asks for confirmation when it is set, then marks the mode as
' cancelled, drops grid column C0 and closes.
Partial Public Class frm_sysalio_datawizard_edit
    Inherits System.Windows.Forms.Form

#Region "Base Form & Button Color"

    Private Sub frm_sysalio_datawizard_edit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Raised before anything else and cleared only at the very end, so the whole load,
        ' including the profile loaders and the template call, runs while it is set.
        bDW_Start = True                                        'Startet oder stoppt Form_Activated-Ereignis von Form_Datawizard

        ' The form stays hidden while its properties and many controls change, so the user only
        ' sees the finished layout once Visible is set back near the end.
        Visible = False
        '-------------------------------------------------------------------------------------------------------------------
        If iASM_Other(1) = 1 Then
            AutoScaleMode = iASM_Other(0)
        End If

        ' With FixedDialog, no maximize box and the fixed client size below, the user cannot
        ' resize the dialog; the minimum is a little larger than 845 x 613 because
        ' Form.MinimumSize counts the outer window, not the client area.
        MinimumSize = New Size(851, 642)                        'Lege minimale Fenstergröße fest
        FormBorderStyle = FormBorderStyle.FixedDialog           'Lege Rändern des Formualr fest
        MaximizeBox = False                                     'Verstecke Maximize Button
        MinimizeBox = False                                     'Verstecke Minimize Button
        WindowState = FormWindowState.Normal                    'Lege Formular Status fest
        ' Must stay equal to iDW_LastWidth and iDW_LastHeight set near the end of the load.
        ClientSize = New Size(845, 613)                         'Lege Größe des Formulars fest

        '--- Stellt die Form so ein, dass die FocusButton nicht rausgescrollt werden ---
        Button_Focus.Left() = 50
        ' Button_Focus is given focus in the exit handler, so it has to lie inside the visible
        ' area.
        Button_Focus.Top() = 50
        '-------------------------------------------------------------------------------------------------------------------
        '--- Ändert die Farbe der Panel_Templates Buttons green|blue ---
        For Each ctl As Control In Panel_Templates.Controls
            ' Each loop below applies the same flat style to one panel. Controls lists only direct
            ' children, so buttons nested inside a further container of that panel are not
            ' reached, and non-button controls are skipped.
            If TypeOf ctl Is Button Then
                ' All colours come from the shared Button_* values, so changing those values
                ' restyles every panel at the next load.
                DirectCast(ctl, Button).BackColor = Button_BG_Color
                DirectCast(ctl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctl, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        '--- Ändert die Farbe der Panel1 Buttons green|blue ---
        For Each ctl As Control In Panel1.Controls
            If TypeOf ctl Is Button Then
                DirectCast(ctl, Button).BackColor = Button_BG_Color
                DirectCast(ctl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctl, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        '--- Ändert die Farbe der Panel2 Buttons green|blue ---
        For Each ctl As Control In Panel2.Controls
            If TypeOf ctl Is Button Then
                DirectCast(ctl, Button).BackColor = Button_BG_Color
                DirectCast(ctl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctl, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        '--- Ändert die Farbe der Panel3 Buttons green|blue ---
        For Each ctl As Control In Panel3.Controls
            If TypeOf ctl Is Button Then
                DirectCast(ctl, Button).BackColor = Button_BG_Color
                DirectCast(ctl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctl, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        '-------------------------------------------------------------------------------------------------------------------
        '--- Ändert die Farbe der Panel_MC Buttons green|blue ---
        For Each ctl As Control In Panel_MC.Controls
            If TypeOf ctl Is Button Then
                DirectCast(ctl, Button).BackColor = Button_BG_Color
                DirectCast(ctl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctl, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        '--- Ändert die Farbe der Panel5 Buttons green|blue ---
        For Each ctl As Control In Panel5.Controls
            If TypeOf ctl Is Button Then
                DirectCast(ctl, Button).BackColor = Button_BG_Color
                DirectCast(ctl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctl, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        '--- Ändert die Farbe der LL-Buttons green|blue ---
        For Each ctl As Control In Panel_LL.Controls
            If TypeOf ctl Is Button Then
                DirectCast(ctl, Button).BackColor = Button_BG_Color
                DirectCast(ctl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctl, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        '--- Ändert die Farbe der Panel6 Buttons green|blue ---
        For Each ctl As Control In Panel6.Controls
            If TypeOf ctl Is Button Then
                DirectCast(ctl, Button).BackColor = Button_BG_Color
                DirectCast(ctl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctl, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        '--- Ändert die Farbe der Panel7 Buttons green|blue ---
        For Each ctl As Control In Panel7.Controls
            If TypeOf ctl Is Button Then
                DirectCast(ctl, Button).BackColor = Button_BG_Color
                DirectCast(ctl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctl, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        '--- Ändert die Farbe der Panel_Dim_Buttons Buttons red|darkred|black ---
        For Each ctl As Control In Panel_Dim_Buttons.Controls
            ' This panel gets the same shared colour set as the panels above; no colour is chosen
            ' per panel here.
            If TypeOf ctl Is Button Then
                DirectCast(ctl, Button).BackColor = Button_BG_Color
                DirectCast(ctl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctl, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        '--- Ändert die Farbe der Panel_Dec Buttons red|darkred|black ---
        For Each ctl As Control In Panel_Dec.Controls
            If TypeOf ctl Is Button Then
                DirectCast(ctl, Button).BackColor = Button_BG_Color
                DirectCast(ctl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctl, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        '--- Ändert die Farbe der Panel_HZ_Buttons Buttons red|darkred|black ---
        For Each ctl As Control In Panel_HZ_Buttons.Controls
            If TypeOf ctl Is Button Then
                DirectCast(ctl, Button).BackColor = Button_BG_Color
                DirectCast(ctl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, Button).FlatAppearance.BorderColor = Button_Border_Color
                DirectCast(ctl, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each ctl As Control In Panel_Step.Controls
            ' In Panel_Step the RadioButton controls are styled instead of buttons, and their
            ' border uses Button_Border_BBar_Color like the button bar below.
            If TypeOf ctl Is RadioButton Then
                DirectCast(ctl, RadioButton).BackColor = Button_BG_Color
                DirectCast(ctl, RadioButton).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, RadioButton).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(ctl, RadioButton).FlatAppearance.BorderSize = 1
                DirectCast(ctl, RadioButton).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, RadioButton).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next

        For Each ctl As Control In Panel_Buttonbar.Controls
            ' Button bar buttons take Button_Border_BBar_Color as border instead of
            ' Button_Border_Color; everything else matches the other panels.
            If TypeOf ctl Is Button Then
                DirectCast(ctl, Button).BackColor = Button_BG_Color
                DirectCast(ctl, Button).FlatStyle = FlatStyle.Flat
                DirectCast(ctl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(ctl, Button).FlatAppearance.BorderSize = 1
                DirectCast(ctl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(ctl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
            End If
        Next
        '-------------------------------------------------------------------------------------------------------------------

        RadioButton_Step1.Checked = True

        '-------------------------------------------------------------------------------------------------------------------
        '--- Delete DataArray ---
        For ii As Integer = 1 To 999
            ' Rows 1 to 999 are reset and row 0 is left untouched. For example, after the loop
            ' sDW_GeoData(1, 5) holds "-" and sDW_GeoData(1, 30) holds "x". This happens before
            ' the profile loader below is called.
            For jj As Integer = 0 To 29
                sDW_GeoData(ii, jj) = "-"
            Next
            sDW_GeoData(ii, 30) = "x"
        Next
        '-------------------------------------------------------------------------------------------------------------------

        Select Case iDW_HAuswahl

            ' iDW_HAuswahl selects the temporary profile data set. The values 2, 7, 8 and 9 each
            ' have their own loader, and every other value, including 0 and negatives, falls to
            ' Set_CProfileData_Tmp.
            Case 2

                Set_SProfileData_Tmp()

            Case 7

                Set_VAProfileData_Tmp()

            Case 8

                Set_AluProfileData_Tmp()

            Case 9

                Set_BrassProfileData_Tmp()

            Case Else

                Set_CProfileData_Tmp()

        End Select

        ' Reset on each load, so a dim mode left from an earlier opening is not carried into this
        ' one.
        iDataWizard_Dim_Mode = 0

        '-----------------------------------------------------------------------------------------------------------------------------
        '--- LANGUAGE FORMLOAD START ---
        '-----------------------------------------------------------------------------------------------------------------------------

        Language_Set()

        '-----------------------------------------------------------------------------------------------------------------------------
        '--- LANGUAGE FORMLOAD END ---
        '-----------------------------------------------------------------------------------------------------------------------------

        Show_ProfileData()

        ' A template is applied only when iDW_Standard_AqTyp is positive, and only after
        ' Show_ProfileData has filled the controls.
        If iDW_Standard_AqTyp > 0 Then
            Set_Template()
        End If

        ' Disabled after the loaders, Show_ProfileData and Set_Template have run, so changes they
        ' make to the controls do not count. The exit handler reads this Enabled state as the
        ' unsaved-changes marker.
        Button_SaveDB.Enabled = False

        bDW_Fill_DGV_Dim_Calc = False

        ' Seeded with the same 845 x 613 given to ClientSize above, so the stored last size starts
        ' equal to the real size.
        iDW_LastWidth = 845                                          'Letzte Form-Breite
        iDW_LastHeight = 613                                         'Letzte Form-Höhe

        ' The indicator starts green on every load; Refresh repaints the picture box immediately
        ' instead of waiting for the next paint cycle.
        PictureBox_TrafficLight.Image = My.Resources.trafficlight_green
        PictureBox_TrafficLight.Refresh()

        Cursor = Cursors.Default

        Visible = True

        bDW_Start = False                                        'Startet oder stoppt Form_Activated-Ereignis von Form_Datawizard

        ' Only the constructor call matters here; it runs last, so the tab order is built from the
        ' finished form.
        Dim tabSorter As New TabStopSorter(Me, Nothing)          'sort Tab_Indexes

    End Sub

#End Region

#Region "Button Cancel"

    ''' <summary>
    ''' When Button_SaveDB is enabled, the user must confirm with OK before the dialog closes, and
    ''' Cancel keeps it open with nothing changed. When it is disabled, the dialog closes without
    ''' asking.
    ''' </summary>
    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click

        Dim msgboxResult As Integer

        ' Moving focus away first makes the control being edited lose focus, so its Leave and
        ' Validating handlers run before Button_SaveDB.Enabled is read.
        Button_Focus.Focus()

        ' True lets the closing steps below run; False leaves the form open.
        Dim bWriteDB As Boolean = False

        '--- Fall Button_SaveDB enabled = daten wurden verändert ---
        Select Case Button_SaveDB.Enabled

            Case True

                ' The title is sLX_MSG(150, 1) and the text joins entries 2 and 3 with a carriage
                ' return. Only OK and Cancel are offered, and closing the box is reported as
                ' Cancel, so the two cases below cover every answer.
                msgboxResult = MsgBox(sLX_MSG(150, 2) & vbCr & sLX_MSG(150, 3), vbQuestion + vbOKCancel, sLX_MSG(150, 1))

                Select Case msgboxResult

                    Case = Microsoft.VisualBasic.MsgBoxResult.Ok

                        bWriteDB = True

                    '-------------------------------------------------------------------------------------------------------------------------------
                    Case = Microsoft.VisualBasic.MsgBoxResult.Cancel

                        bWriteDB = False

                End Select

            Case Else

                ' Nothing was changed, so the dialog closes without a question.
                bWriteDB = True

        End Select

        If bWriteDB = True Then

            ' Mode 9 lets code that reads iDataWizard_Mode after the dialog closes see a cancel.
            ' Removing C0 by name throws if no column of that name exists, so this path expects
            ' DataGridView_HZ to hold C0 at this point.
            iDataWizard_Mode = 9                 'CANCEL

            '--- Löschen von Profile C0 aus DataGridView_HZ ---
            DataGridView_HZ.Columns.Remove("C0")

            ' Reached only after OK or when nothing was changed; the mode and the grid column are
            ' already updated when Close runs.
            Me.Close()

        End If

    End Sub

#End Region

End Class

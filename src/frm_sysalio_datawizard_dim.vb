' Prepares a dialog for entering one set of dimension values, then closes a related zoom window
' when the dialog shuts. On load it styles the buttons in several panels and copies the image from
' the edit form's picture box. It then sizes Panel_Dim from iDW_GeoAnz, stacks the button bar
' beneath it and fits the client area to both. It chooses Calc or Apply as the Enter key default
' from iDW_Standard_AqTyp. Finally it fills a 31-slot working array, either with defaults or from
' a row of sDW_GeoData, and calls Panel_Show and Data_Show. The closing handler reads the shared
' bZoomWindow_GFX_Show flag that the load handler resets.
Partial Public Class frm_sysalio_datawizard_dim
    Inherits System.Windows.Forms.Form

    Private Sub frm_sysalio_datawizard_dim_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' AutoScaleMode is overridden only when iASM_Other(1) equals 1, and the mode value is
        ' taken from iASM_Other(0).
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)

        ' The flag starts false so FormClosing only closes the zoom window if something sets the
        ' flag while this dialog is open.
        bZoomWindow_GFX_Show = False

        'SET COLOR BUTTON Panel HZ
        For Each Control_tmp As Control In Panel_HZ_short.Controls
            ' Only direct children of the panel are styled; a button nested inside a child
            ' container is not reached.
            If TypeOf Control_tmp Is Button Then
                With DirectCast(Control_tmp, Button)
                    .BackColor = Button_BG_Color
                    .FlatStyle = FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next

        'SET COLOR BUTTON Panel TB_Chars
        For Each Control_tmp As Control In Panel_TB_Chars.Controls
            If TypeOf Control_tmp Is Button Then
                With DirectCast(Control_tmp, Button)
                    .BackColor = Button_BG_Color
                    .FlatStyle = FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next

        'SET COLOR BUTTON Panel BBAR
        For Each Control_tmp As Control In Panel_Buttonbar.Controls
            If TypeOf Control_tmp Is Button Then
                With DirectCast(Control_tmp, Button)
                    .BackColor = Button_BG_Color
                    .FlatStyle = FlatStyle.Flat
                    ' The button bar and Dec panels use Button_Border_BBar_Color for the border,
                    ' unlike the HZ and TB_Chars panels.
                    .FlatAppearance.BorderColor = Button_Border_BBar_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next

        'SET COLOR BUTTON Panel DEC
        For Each Control_tmp As Control In Panel_Dec.Controls
            If TypeOf Control_tmp Is Button Then
                With DirectCast(Control_tmp, Button)
                    .BackColor = Button_BG_Color
                    .FlatStyle = FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_BBar_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next

        'SET COLOR BUTTON Panel_Dimencion
        For Each Control_tmp As Control In Panel_Dim.Controls
            If TypeOf Control_tmp Is Button Then
                With DirectCast(Control_tmp, Button)
                    ' Buttons in Panel_Dim get a fixed background and a border size of 0, so no
                    ' border is drawn.
                    .BackColor = System.Drawing.Color.FromArgb(254, 249, 241)
                    .FlatStyle = FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_Color
                    .FlatAppearance.BorderSize = 0
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next

        ' INPUT_LANGUAGE
        Language_Set()

        'PICTUREBOX_GFX -> LOAD
        PictureBox_GFX.Image = frm_sysalio_datawizard_edit.PictureBox_GFX.Image

        'PANEL_DIM SHOW->FALSE
        For Each Control_tmp As Control In Panel_Dim.Controls
            ' Every direct child panel of Panel_Dim is hidden here, before Panel_Show runs further
            ' down.
            If TypeOf Control_tmp Is Panel Then
                DirectCast(Control_tmp, Panel).Visible = False
            End If
        Next

        'ALLE LABEL_xx SICHTBAR MACHEN
        For Each Control_tmp As Control In Panel_Dim.Controls
            ' The search goes one level deep: it finds labels directly in Panel_Dim and in its
            ' direct children, but nothing deeper.
            If Control_tmp.Controls.Count > 0 Then
                For Each Control_tmp_tmp As Control In Control_tmp.Controls
                    If TypeOf Control_tmp_tmp Is Label Then
                        DirectCast(Control_tmp_tmp, Label).Visible = True
                    End If
                Next
            End If
            If TypeOf Control_tmp Is Label Then
                DirectCast(Control_tmp, Label).Visible = True
            End If
        Next

        'ALLE TEXTBOX_xx AUSRICHTEN
        For Each Control_tmp As Control In Panel_Dim.Controls
            If Control_tmp.Controls.Count > 0 Then
                For Each Control_tmp_tmp As Control In Control_tmp.Controls
                    If TypeOf Control_tmp_tmp Is TextBox Then
                        DirectCast(Control_tmp_tmp, TextBox).TextAlign = HorizontalAlignment.Right
                        ' Textboxes reached here are enabled and right-aligned; TextBox_Bez is set
                        ' back to left alignment afterwards.
                        DirectCast(Control_tmp_tmp, TextBox).Enabled = True
                    End If
                Next
            End If
            If TypeOf Control_tmp Is TextBox Then
                DirectCast(Control_tmp, TextBox).TextAlign = HorizontalAlignment.Right
                DirectCast(Control_tmp, TextBox).Enabled = True
            End If
        Next

        'PANEL DIM -> TOP
        Panel_Dim.Top = 39

        'PANEL & LABEL & TEXTBOX -> VISIBLE = true
        Panel_HZ_short.Visible = True
        Panel_Bez.Visible = True
        Panel_TB_Chars.Visible = True
        TextBox_Bez.TextAlign = HorizontalAlignment.Left

        'PANEL DIM -> SIZE
        If iDW_GeoAnz < 8 Then
            ' Width and picture position are the same in every branch; only the height depends on
            ' the count.
            Panel_Dim.Width = 830
            Panel_Dim.Height = 238
            PictureBox_GFX.Left = 622
        ElseIf iDW_GeoAnz = 8 Then
            Panel_Dim.Width = 830
            Panel_Dim.Height = 238 + 24
            PictureBox_GFX.Left = 622
        Else
            Panel_Dim.Width = 830
            ' The height adds 24 per extra pair of values. For example, 9 gives Int(3/2)=1 and
            ' 262, 10 gives 286, and 12 gives 310, while 8 also comes out at 262.
            Panel_Dim.Height = 238 + (Int((iDW_GeoAnz - 6) / 2) * 24)
            PictureBox_GFX.Left = 622
        End If

        'PANEL BBAR -> TOP
        Panel_Buttonbar.Top = Panel_Dim.Top + Panel_Dim.Height + 1

        'SET FORM SIZE
        ClientSize = New Size(Panel_Dim.Width, Panel_Buttonbar.Top + 44)

        'BUTTON -> APPLY / CANCEL
        Button_Apply.Left = ClientSize.Width - 116 - 116 - 6 - 10
        ' This assumes buttons 116 pixels wide: Cancel sits 10 from the right edge and Apply 6 to
        ' its left. With a width of 830, Apply is at 592 and Cancel at 704.
        Button_Cancel.Left = ClientSize.Width - 116 - 10
        ' Calc is placed 7 pixels left of Apply, using Calc's actual width.
        Button_Calc.Left = Button_Apply.Left - Button_Calc.Width - 7

        'IF TemplateAufmaß --> BUTTON_CALC = VISIBLE
        'IF TemplateAufmaß --> PANEL_DEC = VISIBLE
        'IF NOT TemplateAufmaß --> BUTTON_CALC = NOT VISIBLE
        'IF NOT TemplateAufmaß --> PANEL_DEC = NOT VISIBLE
        If iDW_Standard_AqTyp > 0 Then
            ' A positive type shows Calc, makes it the Enter default, shows the Dec panel and runs
            ' Dec_Manager; otherwise Apply takes Enter.
            Button_Calc.Visible = True
            Me.AcceptButton = Button_Calc
            Panel_Dec.Visible = True
            Dec_Manager()
        Else
            Button_Calc.Visible = False
            Me.AcceptButton = Button_Apply
            Panel_Dec.Visible = False
        End If

        'INIT sDW_Dim_GeoDataTmp
        sDW_Dim_GeoDataTmp = Nothing
        ' Slot 0 holds the description text and slots 1 to 30 hold the values, so the array needs
        ' 31 elements.
        sDW_Dim_GeoDataTmp = New Object(30) {}

        'PANEL SHOW
        Call Panel_Show()

        'DATEN ÜBERTRAGEN
        Select Case iDataWizard_Dim_Mode
            ' Any mode other than 1, 2 or 3 leaves every slot as Nothing when Data_Show runs.
            Case 1, 2 ' NEW / INSERT
                'TEXTBOX_BEZ CLEAR, TEXTBOX_GEO EMPTY
                sDW_Dim_GeoDataTmp(0) = ""
                'GEO TYPE UNIT 2 --> SET GEO "-"
                For i As Integer = 1 To 30
                    sDW_Dim_GeoDataTmp(i) = "0"
                    ' A slot whose unit type in row 0 of sDW_GeoTypUnit is 2 defaults to "-"
                    ' instead of "0".
                    If Val(Trim(sDW_GeoTypUnit(0, i))) = 2 Then sDW_Dim_GeoDataTmp(i) = "-"
                Next i
            Case 3 ' EDIT
                ' Edit mode copies the whole row at iDW_Dim_Index, description included, into the
                ' working array.
                For i As Integer = 0 To 30
                    sDW_Dim_GeoDataTmp(i) = sDW_GeoData(iDW_Dim_Index, i)
                Next i
        End Select

        'DATEN SHOW
        Call Data_Show()

        'TABINDEX SORTIEREN
        Dim clsTabStopSorter As New TabStopSorter(Me, Nothing)

        'FOCUS
        TextBox_Bez.Focus()

    End Sub

    Private Sub frm_sysalio_datawizard_dim_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The zoom window is closed only if the flag says it is shown, and the flag is cleared
        ' either way.
        If bZoomWindow_GFX_Show Then Form_SYSALIO_ZoomWindow_GFX.Close()
        bZoomWindow_GFX_Show = False
    End Sub

End Class

''' <summary>
''' Lays out a graphic zoom window on load: the zoom panel sits at a fixed top offset, the button
''' bar directly below it, and the client area is sized to fit both. Buttons in the bar get the
''' shared colours, and the heading and icon depend on which shared show flag is set.
''' </summary>
Public Class Form_SYSALIO_ZoomWindow_GFX

    '#################################################################################################'
    Private Sub Form_SYSALIO_ZoomWindow_GFX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Me.Load

        ' The stored AutoScaleMode is applied only when iASM_Other(1) equals 1; otherwise the
        ' designer setting stays.
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = CType(iASM_Other(0), System.Windows.Forms.AutoScaleMode)

        ' Negative coordinates put Button_Focus outside the visible client area, so it can take
        ' focus without being seen.
        Button_Focus.Top = -100
        Button_Focus.Left = -200

        Panel_ZoomBox.Top = 39
        ' With a zoom panel 400 pixels high, the button bar starts at 39 + 400 + 1 = 440 and the
        ' client height becomes 484.
        Panel_Buttonbar.Top = Panel_ZoomBox.Top + Panel_ZoomBox.Height + 1
        Me.ClientSize = New Size(Panel_ZoomBox.Width, Panel_Buttonbar.Top + 44)

        With Button_Cancel
            ' Cancel is placed from the right edge: a client area 600 pixels wide gives Left = 600
            ' - 116 - 10 = 474.
            .Left = Me.ClientSize.Width - 116 - 10
        End With

        ' Style Buttonbar-Control
        Dim cControl As Control
        For Each cControl In Panel_Buttonbar.Controls
            If TypeOf cControl Is Button Then
                With CType(cControl, Button)
                    .BackColor = Button_BG_Color
                    .FlatStyle = Windows.Forms.FlatStyle.Flat
                    .FlatAppearance.BorderColor = Button_Border_BBar_Color
                    .FlatAppearance.BorderSize = 1
                    .FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                    .FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
                End With
            End If
        Next

        Call Language_Set()
        Button_Focus.Focus()

    End Sub

    '#################################################################################################'
    Private Sub Form_SYSALIO_ZoomWindow_GFX_FormClosing(sender As Object, e As FormClosingEventArgs) _
    Handles Me.FormClosing

        ' Both flags are reset on any close, including the one triggered by Cancel.
        bZoomWindow_GFX_Show = False
        bTechCalc_ZoomWindow_GFX_Show = False

    End Sub

    '#################################################################################################'
    Private Sub Language_Set()

        Me.Text = sLX_General(1)

        ' The area calculation heading wins if both flags are set; with neither set, the part edit
        ' heading and info icon are used.
        If bAreaCalc_ZoomWindow_GFX_Show = True Then
            Label_Head.Text = sLX_AreaCalc(10)
            Panel_HeadIcon.BackgroundImage = My.Resources.areacalc_32
        ElseIf bTechCalc_ZoomWindow_GFX_Show = True Then
            Label_Head.Text = sLX_TechCalc(15)
            Panel_HeadIcon.BackgroundImage = My.Resources.technical_calc_32
        Else
            Panel_HeadIcon.BackgroundImage = My.Resources.info_sfp_32
            Label_Head.Text = sLX_PartEdit(85)
        End If

        Button_Cancel.Text = sLX_General(38)           ' _Cancel

    End Sub

    '#################################################################################################'
    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button_Cancel.Click

        Button_Focus.Focus()
        Me.Close()

    End Sub

End Class

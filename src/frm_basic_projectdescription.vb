' Shows a dialog for editing the seven project description entries held in the shared sPDescr
' array. On load it sizes the form, places it relative to the main form, styles the button bar,
' sets the captions and copies the entries into text boxes. Apply trims the text boxes, writes
' them back into sPDescr and sets the save flag. Cancel only closes.
Imports sysalio.mdl_basic_ini

Public Class frm_basic_projectdescription

    Private Sub frm_basic_projectdescription_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The scaling mode from iASM_Other(0) is used only when iASM_Other(1) is 1.
        If iASM_Other(1) = 1 Then
            Me.AutoScaleMode = iASM_Other(0)
        End If

        Dim objButton As Control
        Dim sDefString As String
        Dim sTempPDTitle As String

        Me.ClientSize = New Size(516, 287)


        'Calc new position by the use of elements inside mainform -----------------------------------
        Me.Left = frm_sysalio_main.Left + frm_sysalio_main.Button_ProjectDescription.Left
        Me.Top = frm_sysalio_main.Top + 126


        'Set objectpositions manually
        Panel_PD.Top = 39
        Panel_Buttonbar.Top = Panel_PD.Top + Panel_PD.Height + 1
        ' This replaces the earlier fixed size: the width follows the panel and the height ends 44
        ' pixels below the button bar's top.
        Me.ClientSize = New Size(Panel_PD.Width, Panel_Buttonbar.Top + 44)


        'Calc positions
        Button_Apply.Left = Me.ClientSize.Width - 116 - 116 - 6 - 10
        ' Both buttons are taken as 116 pixels wide. Cancel sits 10 pixels from the right edge and
        ' Apply 6 pixels to its left; for a width of 516 that gives Cancel at 390 and Apply at
        ' 268.
        Button_Cancel.Left = Me.ClientSize.Width - 116 - 10


        'Set colors of the Buttons in the Buttonbar
        For Each objButton In Panel_Buttonbar.Controls
            ' Other controls in the button bar keep their own styling.
            If TypeOf objButton Is Button Then

                DirectCast(objButton, Button).BackColor = Button_BG_Color
                DirectCast(objButton, Button).FlatStyle = Windows.Forms.FlatStyle.Flat
                DirectCast(objButton, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
                DirectCast(objButton, Button).FlatAppearance.BorderSize = 1
                DirectCast(objButton, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
                DirectCast(objButton, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color

            End If
        Next


        '----------------------------------------------------------------------------------------------------------
        Language_Set()
        '----------------------------------------------------------------------------------------------------------


        sDefString = Environment.UserName
        ' Entry 4 is filled with the login name before the placeholder loop, so it only becomes
        ' "-" if that name is empty.
        If sPDescr(4) = "" Then
            sPDescr(4) = sDefString
        End If

        ' The "-" placeholders are written into sPDescr itself, so they stay even if the dialog is
        ' cancelled.
        For i As Integer = 0 To 6
            If sPDescr(i) = "" Then
                sPDescr(i) = "-"
            End If
        Next i

        TextBox0.Text = sPDescr(0)
        TextBox1.Text = sPDescr(1)
        TextBox2.Text = sPDescr(2)
        TextBox3.Text = sPDescr(3)
        TextBox4.Text = sPDescr(4)
        ' Remarks are stored as one line with " | " as separator; Apply turns each line break (CR LF
        ' here, LF alone under Mono) back into " | ".
        sTempPDTitle = Replace(sPDescr(5), " | ", vbCrLf)
        TextBox5.Text = sTempPDTitle
        TextBox6.Text = sPDescr(6)


        'Set activated tabstop
        Dim sorter As New TabStopSorter(Me, Nothing)


        TextBox0.Focus()

    End Sub

    Private Sub Language_Set()
        Me.Text = sLX_General(1)
        Button_Cancel.Text = sLX_General(11)
        Button_Apply.Text = sLX_General(12)

        ' Label0 to Label6 take sLX_PDescr entries 2 to 8, one index above the label number.
        Label_Head.Text = sLX_PDescr(1)
        Label0.Text = sLX_PDescr(2)
        Label1.Text = sLX_PDescr(3)
        Label2.Text = sLX_PDescr(4)
        Label3.Text = sLX_PDescr(5)
        Label4.Text = sLX_PDescr(6)
        Label5.Text = sLX_PDescr(7)
        Label6.Text = sLX_PDescr(8)
    End Sub

    Private Sub Button_Apply_Click(sender As Object, e As EventArgs) Handles Button_Apply.Click
        Dim sTMPPDtitle As String
        sPDescr(0) = Trim(TextBox0.Text)
        sPDescr(1) = Trim(TextBox1.Text)
        sPDescr(2) = Trim(TextBox2.Text)
        sPDescr(3) = Trim(TextBox3.Text)
        sPDescr(4) = Trim(TextBox4.Text)
        ' Breaks are reduced to LF first so that CR LF gives one separator with no stray CR; "a"
        ' CR LF "b" becomes "a | b".
        sTMPPDtitle = Replace(TextBox5.Text, vbCrLf, vbLf)
        sTMPPDtitle = Replace(sTMPPDtitle, vbLf, " | ")
        sPDescr(5) = Trim(sTMPPDtitle)
        sPDescr(6) = Trim(TextBox6.Text)

        ' The flag is set on every Apply, even when no text was changed.
        bProjectChanged_Save = True

        Me.Close()
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

End Class

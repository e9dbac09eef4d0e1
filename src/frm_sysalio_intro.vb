' Shows a splash window whose label colours depend on the edition flags and whose texts come from
' sLX_General, showing either the customer name or a shareware or expiry notice, until a click or
' the first Timer1 tick closes it.
#Region " IMPORTS "
Imports sysalio.mdl_basic_ini
Imports sysalio.mdl_sysalio_dim
#End Region

Public Class frm_sysalio_intro

#Region " FORM - Stuff "
    Private Sub frm_sysalio_intro_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' (Bildschirmauflösung - DPI - 96) 
        If iASM_Other(1) = 1 Then Me.AutoScaleMode = iASM_Other(0)

        ' Form areas painted in this exact red render transparent.
        Me.TransparencyKey = Color.FromArgb(237, 28, 36)

        ' The basic edition wins if both edition flags are set, being tested first.
        If bSYSALIO_BasicEdition Then
            Me.Label_Product.ForeColor = Color.FromArgb(34, 177, 76)
            Me.Label_Version.ForeColor = Color.FromArgb(34, 177, 76)
        ElseIf bASteel_Pro Then
            Me.Label_Product.ForeColor = Color.DodgerBlue
            Me.Label_Version.ForeColor = Color.DodgerBlue

        Else
            Me.Label_Product.ForeColor = Color.FromArgb(114, 130, 148)
            Me.Label_Version.ForeColor = Color.FromArgb(114, 130, 148)
        End If

        ' Must run before the licence checks, since the expired branch overwrites the shareware
        ' text set here.
        Call Language_Set()

        If bShareware = False Then

            If bLic_STE_Expired = True Then
                Me.Label_Shareware.Visible = True
                Me.Label_Shareware.Text = sLX_General(19) & sLicenseDate2
                Me.lbl_Kunde.Visible = False
                Me.Label_RegInfo.Visible = False
            Else
                Me.Label_Shareware.Visible = False
                Me.lbl_Kunde.Text = sKdName
                Me.lbl_Kunde.Visible = True
                Me.Label_RegInfo.Visible = True
            End If

        Else
            Me.Label_Shareware.Visible = True
            Me.lbl_Kunde.Visible = False
            Me.Label_RegInfo.Visible = False
        End If

        ' Whichever comes first, this tick or a click, closes the form.
        Me.Timer1.Start()
    End Sub

    Private Sub frm_sysalio_intro_Click(sender As Object, e As System.EventArgs) Handles Me.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.Close()
    End Sub
#End Region

#Region " FORM - Sub's & Functions "
    Private Sub Language_Set()
        Me.Label_Product.Text = sLX_General(1)
        Me.Label_RegInfo.Text = sLX_General(5)
        Me.Label_Shareware.Text = sLX_General(20)
        Me.Label_Copyright.Text = sLX_General(3)
        Me.Label_Version.Text = sLX_General(2) & "4.6"
    End Sub
#End Region

End Class

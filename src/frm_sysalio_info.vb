''' <summary>
''' Shows an about and license dialog. On load it applies the shared scaling and button colors and
''' fits the window to its panels. It then reads the registration file into module-level strings and
''' turns the stored license date into display text. Language_Set reads that text, so it must run
''' afterwards. The shareware flag picks which labels show, and each link label passes a fixed
''' target to Shell_Open.
''' </summary>
Public Class frm_sysalio_info

  Private Sub frm_sysalio_info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' The override applies only when element 1 of iASM_Other is 1; element 0 then holds the
    ' AutoScaleMode value cast onto this form.
    If iASM_Other(1) = 1 Then Me.AutoScaleMode = CType(iASM_Other(0), Windows.Forms.AutoScaleMode)
    ' ---------------------------------------------------------------------------

    Panel_Buttonbar.Top = Panel_calnovia.Top + Panel_calnovia.Height + 1
    ' The height leaves one pixel less than the 45-pixel button bar: with Panel_calnovia at 300
    ' and 100 high, the bar moves to 401 and the client height becomes 445.
    Me.ClientSize = New Size(Panel_Head.Width, Panel_Buttonbar.Top + 44)

    ' Only buttons in the button bar get the shared flat style and colors; other controls in that
    ' panel are left as they are.
    For Each Ctrl As Control In Panel_Buttonbar.Controls
      If TypeOf Ctrl Is Button Then
        CType(Ctrl, Button).BackColor = Button_BG_Color
        CType(Ctrl, Button).FlatStyle = FlatStyle.Flat
        CType(Ctrl, Button).FlatAppearance.BorderColor = Button_Border_BBar_Color
        CType(Ctrl, Button).FlatAppearance.BorderSize = 1
        CType(Ctrl, Button).FlatAppearance.MouseDownBackColor = Button_BG_MouseDown_Color
        CType(Ctrl, Button).FlatAppearance.MouseOverBackColor = Button_BG_MouseOver_Color
      End If
    Next

    ' ----- vor Aufruf von Language_SEt und CancelButton Methode (-> Focus -> Label_Lic_Expired) -------

    Dim i As Integer
    Dim iDummy As Integer

    ' The file is loaded with a tab delimiter, and the next lines take column 1 of rows 0 to 3 as
    ' customer name, customer number, key and encoded date.
    sFName = sAppDataFolder + "\PreCut\pcoreg.ini"
    DB_Load(sFName, vbTab)
    sKdName = sDB_Field(0, 1)
    sKdNr = sDB_Field(1, 1)
    sLicenseKey = sDB_Field(2, 1)
    sLicenseDate = sDB_Field(3, 1)
    sLicenseDate2 = ""

    ' Only a ten-character value is decoded: each character code is lowered by 17, and positions 3
    ' and 6 are forced to code 46, a period. For example, a stored code of 66 yields 49, the digit
    ' 1. Any other length shows a dash.
    If sLicenseDate.Length = 10 Then
      For i = 1 To 10
        iDummy = Asc(Mid(sLicenseDate, i, 1)) - 17
        If i = 3 Then iDummy = 46
        If i = 6 Then iDummy = 46
        sLicenseDate2 = sLicenseDate2 + Chr(iDummy)
      Next
    Else
      sLicenseDate2 = "-"
    End If


    ' ---------------------------------------------------------------------------

    Language_Set()

    ' ---------------------------------------------------------------------------

    If bShareware = False Then
      ' Registered copies show customer and license labels; shareware hides those four and shows
      ' only its notice.
      Label_Shareware.Visible = False
      Label_Kunde.Visible = True
      Label_Kd_Nr.Visible = True
      Label_Lic_Nr.Visible = True
      Label_Lic_Expired.Visible = True
    Else
      Label_Shareware.Visible = True
      Label_Kunde.Visible = False
      Label_Kd_Nr.Visible = False
      Label_Lic_Nr.Visible = False
      Label_Lic_Expired.Visible = False

    End If

  End Sub

  Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
    Me.Close()
  End Sub

  Private Sub LinkLabel_Web_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_Web.LinkClicked

    ' The news, mail and second-contact handlers below follow the same pattern with their own
    ' fixed targets.
    Shell_Open("https://www.vendor-one.example")

  End Sub

  Private Sub LinkLabel_News_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_News.LinkClicked

    Shell_Open("https://x.com/vendor_one_news")

  End Sub

  Private Sub LinkLabel_Email_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_Email.LinkClicked

    Shell_Open("mailto:info@vendor-one.example")

  End Sub

  Private Sub Language_Set()

    Me.Text = sLX_General(1)
    Label_Product.Text = sLX_General(1)
    ' The basic edition flag wins if both edition flags are set: green, then blue for the pro
    ' flag, otherwise a gray-blue, each on the same five labels.
    If bSYSALIO_BasicEdition Then
      Label_Product.ForeColor = Color.FromArgb(34, 177, 76)
      Label_Version.ForeColor = Color.FromArgb(34, 177, 76)
      Label_Copyright.ForeColor = Color.FromArgb(34, 177, 76)
      Label_Rights.ForeColor = Color.FromArgb(34, 177, 76)
      Label_Starts.ForeColor = Color.FromArgb(34, 177, 76)
    ElseIf bASteel_Pro Then
      Label_Product.ForeColor = Color.DodgerBlue
      Label_Version.ForeColor = Color.DodgerBlue
      Label_Copyright.ForeColor = Color.DodgerBlue
      Label_Rights.ForeColor = Color.DodgerBlue
      Label_Starts.ForeColor = Color.DodgerBlue
    Else
      Label_Product.ForeColor = Color.FromArgb(114, 130, 148)
      Label_Version.ForeColor = Color.FromArgb(114, 130, 148)
      Label_Copyright.ForeColor = Color.FromArgb(114, 130, 148)
      Label_Rights.ForeColor = Color.FromArgb(114, 130, 148)
      Label_Starts.ForeColor = Color.FromArgb(114, 130, 148)
    End If
    Label_Version.Text = sLX_General(2) + Application.ProductVersion + "  (31.08.2025)"
    Label_Copyright.Text = sLX_General(3)
    Label_Rights.Text = sLX_General(4)
    Label_Reg.Text = sLX_General(5)
    Label_Shareware.Text = sLX_General(20)

    Label_Kunde.Text = sKdName
    Label_Kd_Nr.Text = sLX_General(6) + sKdNr
    Label_Starts.Text = sLX_General(8) + lRuns.ToString
    Label_Contact.Text = sLX_General(9)

    ' Val gives 0 for text without leading digits, so an empty sLicNr also takes the first branch.
    ' "70" shows the number with fixed expiry text, while "71" shows entry 16 in brackets and the
    ' decoded date.
    If Val(sLicNr) < 71 Then
      Label_Lic_Nr.Text = sLX_General(7) + sLicNr    ' - Students + Teachers Edition
      Label_Lic_Expired.Text = sLX_General(17) + sLX_General(18)
    Else
      Label_Lic_Nr.Text = "(" + sLX_General(16) + ")"
      Label_Lic_Expired.Text = sLX_General(17) + sLicenseDate2
      ' The expiry label turns red only in this branch, when bLic_STE_Expired is set.
      If bLic_STE_Expired Then
        Label_Lic_Expired.ForeColor = Color.Firebrick
      End If
    End If

    Label_Contact_calnovia.Text = sLX_General(42)   ' - Exclusiv-Vertrieb:
    Button_OK.Text = sLX_General(10)

  End Sub

  Private Sub LinkLabel_Web_calnovia_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_Web_calnovia.LinkClicked
    Shell_Open("https://www.vendor-two.example")
  End Sub

  Private Sub LinkLabel_Email_calnovia_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_Email_calnovia.LinkClicked
    Shell_Open("mailto:info@vendor-two.example")

  End Sub


End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_info
  Inherits System.Windows.Forms.Form

  'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Wird vom Windows Form-Designer benötigt.
  Private components As System.ComponentModel.IContainer

  'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
  'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
  'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.Panel_License = New System.Windows.Forms.Panel()
    Me.Label_Lic_Expired = New System.Windows.Forms.Label()
    Me.Label_Lic_Nr = New System.Windows.Forms.Label()
    Me.Label_Kd_Nr = New System.Windows.Forms.Label()
    Me.Label_Kunde = New System.Windows.Forms.Label()
    Me.Label_Reg = New System.Windows.Forms.Label()
    Me.Label_Shareware = New System.Windows.Forms.Label()
    Me.LinkLabel_Web = New System.Windows.Forms.LinkLabel()
    Me.LinkLabel_Email = New System.Windows.Forms.LinkLabel()
    Me.Label_Rights = New System.Windows.Forms.Label()
    Me.Panel_Head = New System.Windows.Forms.Panel()
    Me.Panel_Icon = New System.Windows.Forms.Panel()
    Me.Label_Copyright = New System.Windows.Forms.Label()
    Me.Label_Version = New System.Windows.Forms.Label()
    Me.Label_Product = New System.Windows.Forms.Label()
    Me.Label_C5 = New System.Windows.Forms.Label()
    Me.Panel_Contact = New System.Windows.Forms.Panel()
    Me.LinkLabel_News = New System.Windows.Forms.LinkLabel()
    Me.Label_C6 = New System.Windows.Forms.Label()
    Me.Label_C4 = New System.Windows.Forms.Label()
    Me.Panel_Logo_lormelin = New System.Windows.Forms.Panel()
    Me.Label_C7 = New System.Windows.Forms.Label()
    Me.Label_C3 = New System.Windows.Forms.Label()
    Me.Label_C2 = New System.Windows.Forms.Label()
    Me.Label_C1 = New System.Windows.Forms.Label()
    Me.Label_Contact = New System.Windows.Forms.Label()
    Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
    Me.Label_Starts = New System.Windows.Forms.Label()
    Me.Button_OK = New System.Windows.Forms.Button()
    Me.Panel_calnovia = New System.Windows.Forms.Panel()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.LinkLabel_Web_calnovia = New System.Windows.Forms.LinkLabel()
    Me.LinkLabel_Email_calnovia = New System.Windows.Forms.LinkLabel()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.Label_Contact_calnovia = New System.Windows.Forms.Label()
    Me.Panel_License.SuspendLayout()
    Me.Panel_Head.SuspendLayout()
    Me.Panel_Contact.SuspendLayout()
    Me.Panel_Buttonbar.SuspendLayout()
    Me.Panel_calnovia.SuspendLayout()
    Me.SuspendLayout()
    '
    'Panel_License
    '
    Me.Panel_License.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Panel_License.Controls.Add(Me.Label_Lic_Expired)
    Me.Panel_License.Controls.Add(Me.Label_Lic_Nr)
    Me.Panel_License.Controls.Add(Me.Label_Kd_Nr)
    Me.Panel_License.Controls.Add(Me.Label_Kunde)
    Me.Panel_License.Controls.Add(Me.Label_Reg)
    Me.Panel_License.Controls.Add(Me.Label_Shareware)
    Me.Panel_License.Location = New System.Drawing.Point(0, 106)
    Me.Panel_License.Name = "Panel_License"
    Me.Panel_License.Size = New System.Drawing.Size(460, 90)
    Me.Panel_License.TabIndex = 15
    '
    'Label_Lic_Expired
    '
    Me.Label_Lic_Expired.AutoSize = True
    Me.Label_Lic_Expired.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Lic_Expired.ForeColor = System.Drawing.Color.Black
    Me.Label_Lic_Expired.Location = New System.Drawing.Point(70, 64)
    Me.Label_Lic_Expired.Name = "Label_Lic_Expired"
    Me.Label_Lic_Expired.Size = New System.Drawing.Size(160, 15)
    Me.Label_Lic_Expired.TabIndex = 20
    Me.Label_Lic_Expired.Text = "Lizenz gültig bis: 12.12.2013"
    '
    'Label_Lic_Nr
    '
    Me.Label_Lic_Nr.AutoSize = True
    Me.Label_Lic_Nr.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Lic_Nr.ForeColor = System.Drawing.Color.Black
    Me.Label_Lic_Nr.Location = New System.Drawing.Point(275, 64)
    Me.Label_Lic_Nr.Name = "Label_Lic_Nr"
    Me.Label_Lic_Nr.Size = New System.Drawing.Size(163, 15)
    Me.Label_Lic_Nr.TabIndex = 7
    Me.Label_Lic_Nr.Text = "(Students + Teachers Edition)"
    Me.Label_Lic_Nr.UseMnemonic = False
    '
    'Label_Kd_Nr
    '
    Me.Label_Kd_Nr.AutoSize = True
    Me.Label_Kd_Nr.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Kd_Nr.ForeColor = System.Drawing.Color.Black
    Me.Label_Kd_Nr.Location = New System.Drawing.Point(70, 42)
    Me.Label_Kd_Nr.Name = "Label_Kd_Nr"
    Me.Label_Kd_Nr.Size = New System.Drawing.Size(128, 18)
    Me.Label_Kd_Nr.TabIndex = 6
    Me.Label_Kd_Nr.Text = "_Kunden-Nr.: 12345"
    '
    'Label_Kunde
    '
    Me.Label_Kunde.AutoSize = True
    Me.Label_Kunde.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Kunde.ForeColor = System.Drawing.Color.Black
    Me.Label_Kunde.Location = New System.Drawing.Point(70, 24)
    Me.Label_Kunde.Name = "Label_Kunde"
    Me.Label_Kunde.Size = New System.Drawing.Size(118, 18)
    Me.Label_Kunde.TabIndex = 5
    Me.Label_Kunde.Text = "Name, Nachname"
    '
    'Label_Reg
    '
    Me.Label_Reg.AutoSize = True
    Me.Label_Reg.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Reg.ForeColor = System.Drawing.Color.Black
    Me.Label_Reg.Location = New System.Drawing.Point(70, 6)
    Me.Label_Reg.Name = "Label_Reg"
    Me.Label_Reg.Size = New System.Drawing.Size(187, 15)
    Me.Label_Reg.TabIndex = 4
    Me.Label_Reg.Text = "_Dieses Produkt ist lizenziert für:"
    '
    'Label_Shareware
    '
    Me.Label_Shareware.AutoSize = True
    Me.Label_Shareware.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Shareware.ForeColor = System.Drawing.Color.Firebrick
    Me.Label_Shareware.Location = New System.Drawing.Point(70, 40)
    Me.Label_Shareware.Name = "Label_Shareware"
    Me.Label_Shareware.Size = New System.Drawing.Size(308, 26)
    Me.Label_Shareware.TabIndex = 8
    Me.Label_Shareware.Text = "_unregistrierte Shareware-Version"
    '
    'LinkLabel_Web
    '
    Me.LinkLabel_Web.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.LinkLabel_Web.AutoSize = True
    Me.LinkLabel_Web.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LinkLabel_Web.ForeColor = System.Drawing.Color.Black
    Me.LinkLabel_Web.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
    Me.LinkLabel_Web.LinkColor = System.Drawing.Color.Black
    Me.LinkLabel_Web.Location = New System.Drawing.Point(275, 26)
    Me.LinkLabel_Web.Name = "LinkLabel_Web"
    Me.LinkLabel_Web.Size = New System.Drawing.Size(138, 15)
    Me.LinkLabel_Web.TabIndex = 16
    Me.LinkLabel_Web.TabStop = True
    Me.LinkLabel_Web.Text = "https://www.vendor-one.example"
    '
    'LinkLabel_Email
    '
    Me.LinkLabel_Email.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.LinkLabel_Email.AutoSize = True
    Me.LinkLabel_Email.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LinkLabel_Email.ForeColor = System.Drawing.Color.Black
    Me.LinkLabel_Email.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
    Me.LinkLabel_Email.LinkColor = System.Drawing.Color.Black
    Me.LinkLabel_Email.Location = New System.Drawing.Point(275, 58)
    Me.LinkLabel_Email.Name = "LinkLabel_Email"
    Me.LinkLabel_Email.Size = New System.Drawing.Size(125, 15)
    Me.LinkLabel_Email.TabIndex = 15
    Me.LinkLabel_Email.TabStop = True
    Me.LinkLabel_Email.Text = "info@vendor-one.example"
    '
    'Label_Rights
    '
    Me.Label_Rights.AutoSize = True
    Me.Label_Rights.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Rights.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.Label_Rights.Location = New System.Drawing.Point(70, 80)
    Me.Label_Rights.Name = "Label_Rights"
    Me.Label_Rights.Size = New System.Drawing.Size(145, 15)
    Me.Label_Rights.TabIndex = 3
    Me.Label_Rights.Text = "_Alle Rechte vorbehalten."
    '
    'Panel_Head
    '
    Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
    Me.Panel_Head.Controls.Add(Me.Panel_Icon)
    Me.Panel_Head.Controls.Add(Me.Label_Rights)
    Me.Panel_Head.Controls.Add(Me.Label_Copyright)
    Me.Panel_Head.Controls.Add(Me.Label_Version)
    Me.Panel_Head.Controls.Add(Me.Label_Product)
    Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
    Me.Panel_Head.Name = "Panel_Head"
    Me.Panel_Head.Size = New System.Drawing.Size(460, 106)
    Me.Panel_Head.TabIndex = 14
    '
    'Panel_Icon
    '
    Me.Panel_Icon.BackgroundImage = My.Resources.Resources.sysalio_48
    Me.Panel_Icon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.Panel_Icon.Location = New System.Drawing.Point(6, 6)
    Me.Panel_Icon.Name = "Panel_Icon"
    Me.Panel_Icon.Size = New System.Drawing.Size(48, 48)
    Me.Panel_Icon.TabIndex = 18
    '
    'Label_Copyright
    '
    Me.Label_Copyright.AutoSize = True
    Me.Label_Copyright.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Copyright.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.Label_Copyright.Location = New System.Drawing.Point(70, 64)
    Me.Label_Copyright.Name = "Label_Copyright"
    Me.Label_Copyright.Size = New System.Drawing.Size(226, 15)
    Me.Label_Copyright.TabIndex = 2
    Me.Label_Copyright.Text = "_Copyright © 2000-2024 by Max Mustermann"
    '
    'Label_Version
    '
    Me.Label_Version.AutoSize = True
    Me.Label_Version.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Version.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.Label_Version.Location = New System.Drawing.Point(70, 40)
    Me.Label_Version.Name = "Label_Version"
    Me.Label_Version.Size = New System.Drawing.Size(167, 15)
    Me.Label_Version.TabIndex = 1
    Me.Label_Version.Text = "_Version 1.2.3.4 (10.08.2010)"
    '
    'Label_Product
    '
    Me.Label_Product.AutoSize = True
    Me.Label_Product.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Product.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.Label_Product.Location = New System.Drawing.Point(68, 8)
    Me.Label_Product.Name = "Label_Product"
    Me.Label_Product.Size = New System.Drawing.Size(205, 29)
    Me.Label_Product.TabIndex = 0
    Me.Label_Product.Text = "_Pre-Cut Optimizer"
    '
    'Label_C5
    '
    Me.Label_C5.AutoSize = True
    Me.Label_C5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_C5.ForeColor = System.Drawing.Color.Black
    Me.Label_C5.Location = New System.Drawing.Point(214, 26)
    Me.Label_C5.Name = "Label_C5"
    Me.Label_C5.Size = New System.Drawing.Size(53, 15)
    Me.Label_C5.TabIndex = 14
    Me.Label_C5.Text = "Internet:"
    '
    'Panel_Contact
    '
    Me.Panel_Contact.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Panel_Contact.Controls.Add(Me.LinkLabel_News)
    Me.Panel_Contact.Controls.Add(Me.Label_C6)
    Me.Panel_Contact.Controls.Add(Me.Label_C4)
    Me.Panel_Contact.Controls.Add(Me.Panel_Logo_lormelin)
    Me.Panel_Contact.Controls.Add(Me.LinkLabel_Web)
    Me.Panel_Contact.Controls.Add(Me.LinkLabel_Email)
    Me.Panel_Contact.Controls.Add(Me.Label_C5)
    Me.Panel_Contact.Controls.Add(Me.Label_C7)
    Me.Panel_Contact.Controls.Add(Me.Label_C3)
    Me.Panel_Contact.Controls.Add(Me.Label_C2)
    Me.Panel_Contact.Controls.Add(Me.Label_C1)
    Me.Panel_Contact.Controls.Add(Me.Label_Contact)
    Me.Panel_Contact.Location = New System.Drawing.Point(0, 198)
    Me.Panel_Contact.Name = "Panel_Contact"
    Me.Panel_Contact.Size = New System.Drawing.Size(460, 100)
    Me.Panel_Contact.TabIndex = 16
    '
    'LinkLabel_News
    '
    Me.LinkLabel_News.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.LinkLabel_News.AutoSize = True
    Me.LinkLabel_News.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LinkLabel_News.ForeColor = System.Drawing.Color.Black
    Me.LinkLabel_News.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
    Me.LinkLabel_News.LinkColor = System.Drawing.Color.Black
    Me.LinkLabel_News.Location = New System.Drawing.Point(275, 42)
    Me.LinkLabel_News.Name = "LinkLabel_News"
    Me.LinkLabel_News.Size = New System.Drawing.Size(149, 15)
    Me.LinkLabel_News.TabIndex = 20
    Me.LinkLabel_News.TabStop = True
    Me.LinkLabel_News.Text = "https://x.com/vendor_one_news"
    '
    'Label_C6
    '
    Me.Label_C6.AutoSize = True
    Me.Label_C6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_C6.ForeColor = System.Drawing.Color.Black
    Me.Label_C6.Location = New System.Drawing.Point(214, 42)
    Me.Label_C6.Name = "Label_C6"
    Me.Label_C6.Size = New System.Drawing.Size(39, 15)
    Me.Label_C6.TabIndex = 19
    Me.Label_C6.Text = "News:"
    '
    'Label_C4
    '
    Me.Label_C4.AutoSize = True
    Me.Label_C4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_C4.ForeColor = System.Drawing.Color.Black
    Me.Label_C4.Location = New System.Drawing.Point(70, 74)
    Me.Label_C4.Name = "Label_C4"
    Me.Label_C4.Size = New System.Drawing.Size(56, 15)
    Me.Label_C4.TabIndex = 18
    Me.Label_C4.Text = "Germany"
    '
    'Panel_Logo_lormelin
    '
    Me.Panel_Logo_lormelin.BackgroundImage = My.Resources.Resources.lormelin_56
    Me.Panel_Logo_lormelin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.Panel_Logo_lormelin.Location = New System.Drawing.Point(6, 24)
    Me.Panel_Logo_lormelin.Name = "Panel_Logo_lormelin"
    Me.Panel_Logo_lormelin.Size = New System.Drawing.Size(60, 50)
    Me.Panel_Logo_lormelin.TabIndex = 17
    '
    'Label_C7
    '
    Me.Label_C7.AutoSize = True
    Me.Label_C7.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_C7.ForeColor = System.Drawing.Color.Black
    Me.Label_C7.Location = New System.Drawing.Point(214, 58)
    Me.Label_C7.Name = "Label_C7"
    Me.Label_C7.Size = New System.Drawing.Size(46, 15)
    Me.Label_C7.TabIndex = 13
    Me.Label_C7.Text = "E-Mail:"
    '
    'Label_C3
    '
    Me.Label_C3.AutoSize = True
    Me.Label_C3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_C3.ForeColor = System.Drawing.Color.Black
    Me.Label_C3.Location = New System.Drawing.Point(70, 58)
    Me.Label_C3.Name = "Label_C3"
    Me.Label_C3.Size = New System.Drawing.Size(102, 15)
    Me.Label_C3.TabIndex = 12
    Me.Label_C3.Text = "D-12345 Beispielstadt"
    '
    'Label_C2
    '
    Me.Label_C2.AutoSize = True
    Me.Label_C2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_C2.ForeColor = System.Drawing.Color.Black
    Me.Label_C2.Location = New System.Drawing.Point(70, 42)
    Me.Label_C2.Name = "Label_C2"
    Me.Label_C2.Size = New System.Drawing.Size(102, 15)
    Me.Label_C2.TabIndex = 11
    Me.Label_C2.Text = "Beispielweg 1"
    '
    'Label_C1
    '
    Me.Label_C1.AutoSize = True
    Me.Label_C1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_C1.ForeColor = System.Drawing.Color.Black
    Me.Label_C1.Location = New System.Drawing.Point(70, 26)
    Me.Label_C1.Name = "Label_C1"
    Me.Label_C1.Size = New System.Drawing.Size(71, 15)
    Me.Label_C1.TabIndex = 10
    Me.Label_C1.Text = "Max Mustermann"
    '
    'Label_Contact
    '
    Me.Label_Contact.AutoSize = True
    Me.Label_Contact.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Contact.ForeColor = System.Drawing.Color.Black
    Me.Label_Contact.Location = New System.Drawing.Point(70, 6)
    Me.Label_Contact.Name = "Label_Contact"
    Me.Label_Contact.Size = New System.Drawing.Size(59, 18)
    Me.Label_Contact.TabIndex = 5
    Me.Label_Contact.Text = "Contact:"
    '
    'Panel_Buttonbar
    '
    Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
    Me.Panel_Buttonbar.Controls.Add(Me.Label_Starts)
    Me.Panel_Buttonbar.Controls.Add(Me.Button_OK)
    Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 400)
    Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
    Me.Panel_Buttonbar.Size = New System.Drawing.Size(460, 45)
    Me.Panel_Buttonbar.TabIndex = 17
    '
    'Label_Starts
    '
    Me.Label_Starts.AutoSize = True
    Me.Label_Starts.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Starts.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.Label_Starts.Location = New System.Drawing.Point(70, 20)
    Me.Label_Starts.Name = "Label_Starts"
    Me.Label_Starts.Size = New System.Drawing.Size(127, 15)
    Me.Label_Starts.TabIndex = 15
    Me.Label_Starts.Text = "Programm-Starts: 123"
    '
    'Button_OK
    '
    Me.Button_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
    Me.Button_OK.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Button_OK.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
    Me.Button_OK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
    Me.Button_OK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
    Me.Button_OK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button_OK.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button_OK.ForeColor = System.Drawing.Color.Black
    Me.Button_OK.Image = My.Resources.Resources.accept_16
    Me.Button_OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button_OK.Location = New System.Drawing.Point(334, 10)
    Me.Button_OK.Name = "Button_OK"
    Me.Button_OK.Size = New System.Drawing.Size(109, 25)
    Me.Button_OK.TabIndex = 14
    Me.Button_OK.TabStop = False
    Me.Button_OK.Text = "_OK"
    Me.Button_OK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.Button_OK.UseVisualStyleBackColor = False
    '
    'Panel_calnovia
    '
    Me.Panel_calnovia.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Panel_calnovia.Controls.Add(Me.Label2)
    Me.Panel_calnovia.Controls.Add(Me.Panel2)
    Me.Panel_calnovia.Controls.Add(Me.LinkLabel_Web_calnovia)
    Me.Panel_calnovia.Controls.Add(Me.LinkLabel_Email_calnovia)
    Me.Panel_calnovia.Controls.Add(Me.Label3)
    Me.Panel_calnovia.Controls.Add(Me.Label4)
    Me.Panel_calnovia.Controls.Add(Me.Label5)
    Me.Panel_calnovia.Controls.Add(Me.Label6)
    Me.Panel_calnovia.Controls.Add(Me.Label7)
    Me.Panel_calnovia.Controls.Add(Me.Label_Contact_calnovia)
    Me.Panel_calnovia.Location = New System.Drawing.Point(0, 300)
    Me.Panel_calnovia.Name = "Panel_calnovia"
    Me.Panel_calnovia.Size = New System.Drawing.Size(460, 100)
    Me.Panel_calnovia.TabIndex = 18
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.Color.Black
    Me.Label2.Location = New System.Drawing.Point(70, 74)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(56, 15)
    Me.Label2.TabIndex = 18
    Me.Label2.Text = "Germany"
    '
    'Panel2
    '
    Me.Panel2.BackgroundImage = My.Resources.Resources.calnovia_56
    Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.Panel2.Location = New System.Drawing.Point(6, 24)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(60, 50)
    Me.Panel2.TabIndex = 17
    '
    'LinkLabel_Web_calnovia
    '
    Me.LinkLabel_Web_calnovia.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.LinkLabel_Web_calnovia.AutoSize = True
    Me.LinkLabel_Web_calnovia.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LinkLabel_Web_calnovia.ForeColor = System.Drawing.Color.Black
    Me.LinkLabel_Web_calnovia.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
    Me.LinkLabel_Web_calnovia.LinkColor = System.Drawing.Color.Black
    Me.LinkLabel_Web_calnovia.Location = New System.Drawing.Point(275, 26)
    Me.LinkLabel_Web_calnovia.Name = "LinkLabel_Web_calnovia"
    Me.LinkLabel_Web_calnovia.Size = New System.Drawing.Size(138, 15)
    Me.LinkLabel_Web_calnovia.TabIndex = 16
    Me.LinkLabel_Web_calnovia.TabStop = True
    Me.LinkLabel_Web_calnovia.Text = "https://www.vendor-two.example"
    '
    'LinkLabel_Email_calnovia
    '
    Me.LinkLabel_Email_calnovia.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(148, Byte), Integer))
    Me.LinkLabel_Email_calnovia.AutoSize = True
    Me.LinkLabel_Email_calnovia.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LinkLabel_Email_calnovia.ForeColor = System.Drawing.Color.Black
    Me.LinkLabel_Email_calnovia.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
    Me.LinkLabel_Email_calnovia.LinkColor = System.Drawing.Color.Black
    Me.LinkLabel_Email_calnovia.Location = New System.Drawing.Point(275, 42)
    Me.LinkLabel_Email_calnovia.Name = "LinkLabel_Email_calnovia"
    Me.LinkLabel_Email_calnovia.Size = New System.Drawing.Size(102, 15)
    Me.LinkLabel_Email_calnovia.TabIndex = 15
    Me.LinkLabel_Email_calnovia.TabStop = True
    Me.LinkLabel_Email_calnovia.Text = "info@vendor-two.example"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.ForeColor = System.Drawing.Color.Black
    Me.Label3.Location = New System.Drawing.Point(214, 26)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(53, 15)
    Me.Label3.TabIndex = 14
    Me.Label3.Text = "Internet:"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.ForeColor = System.Drawing.Color.Black
    Me.Label4.Location = New System.Drawing.Point(214, 42)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(46, 15)
    Me.Label4.TabIndex = 13
    Me.Label4.Text = "E-Mail:"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.ForeColor = System.Drawing.Color.Black
    Me.Label5.Location = New System.Drawing.Point(70, 58)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(116, 15)
    Me.Label5.TabIndex = 12
    Me.Label5.Text = "D-54321 Musterstadt"
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.ForeColor = System.Drawing.Color.Black
    Me.Label6.Location = New System.Drawing.Point(70, 42)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(127, 15)
    Me.Label6.TabIndex = 11
    Me.Label6.Text = "Musterweg 2"
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.ForeColor = System.Drawing.Color.Black
    Me.Label7.Location = New System.Drawing.Point(70, 26)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(105, 15)
    Me.Label7.TabIndex = 10
    Me.Label7.Text = "Erika Musterfrau"
    '
    'Label_Contact_calnovia
    '
    Me.Label_Contact_calnovia.AutoSize = True
    Me.Label_Contact_calnovia.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label_Contact_calnovia.ForeColor = System.Drawing.Color.Black
    Me.Label_Contact_calnovia.Location = New System.Drawing.Point(70, 6)
    Me.Label_Contact_calnovia.Name = "Label_Contact_calnovia"
    Me.Label_Contact_calnovia.Size = New System.Drawing.Size(327, 18)
    Me.Label_Contact_calnovia.TabIndex = 5
    Me.Label_Contact_calnovia.Text = "_Pre-Cut Optimizer Professional - Exclusiv-Vertrieb:"
    '
    'frm_sysalio_info
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Gainsboro
    Me.CancelButton = Me.Button_OK
    Me.ClientSize = New System.Drawing.Size(460, 467)
    Me.Controls.Add(Me.Panel_calnovia)
    Me.Controls.Add(Me.Panel_Contact)
    Me.Controls.Add(Me.Panel_Buttonbar)
    Me.Controls.Add(Me.Panel_License)
    Me.Controls.Add(Me.Panel_Head)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frm_sysalio_info"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "frm_sysalio_info"
    Me.Panel_License.ResumeLayout(False)
    Me.Panel_License.PerformLayout()
    Me.Panel_Head.ResumeLayout(False)
    Me.Panel_Head.PerformLayout()
    Me.Panel_Contact.ResumeLayout(False)
    Me.Panel_Contact.PerformLayout()
    Me.Panel_Buttonbar.ResumeLayout(False)
    Me.Panel_Buttonbar.PerformLayout()
    Me.Panel_calnovia.ResumeLayout(False)
    Me.Panel_calnovia.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Panel_License As System.Windows.Forms.Panel
  Friend WithEvents Label_Lic_Expired As System.Windows.Forms.Label
  Friend WithEvents Label_Lic_Nr As System.Windows.Forms.Label
  Friend WithEvents Label_Kd_Nr As System.Windows.Forms.Label
  Friend WithEvents Label_Kunde As System.Windows.Forms.Label
  Friend WithEvents Label_Reg As System.Windows.Forms.Label
  Friend WithEvents Label_Shareware As System.Windows.Forms.Label
  Friend WithEvents Panel_Icon As System.Windows.Forms.Panel
  Friend WithEvents LinkLabel_Web As System.Windows.Forms.LinkLabel
  Friend WithEvents LinkLabel_Email As System.Windows.Forms.LinkLabel
  Friend WithEvents Label_Rights As System.Windows.Forms.Label
  Friend WithEvents Panel_Head As System.Windows.Forms.Panel
  Friend WithEvents Label_Copyright As System.Windows.Forms.Label
  Friend WithEvents Label_Version As System.Windows.Forms.Label
  Friend WithEvents Label_Product As System.Windows.Forms.Label
  Friend WithEvents Panel_Logo_lormelin As System.Windows.Forms.Panel
  Friend WithEvents Label_C5 As System.Windows.Forms.Label
  Friend WithEvents Panel_Contact As System.Windows.Forms.Panel
  Friend WithEvents Label_C7 As System.Windows.Forms.Label
  Friend WithEvents Label_C3 As System.Windows.Forms.Label
  Friend WithEvents Label_C2 As System.Windows.Forms.Label
  Friend WithEvents Label_C1 As System.Windows.Forms.Label
  Friend WithEvents Label_Contact As System.Windows.Forms.Label
  Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
  Friend WithEvents Button_OK As System.Windows.Forms.Button
  Friend WithEvents Label_Starts As System.Windows.Forms.Label
  Friend WithEvents Label_C4 As System.Windows.Forms.Label
  Friend WithEvents Label_C6 As System.Windows.Forms.Label
  Friend WithEvents LinkLabel_News As System.Windows.Forms.LinkLabel
  Friend WithEvents Panel_calnovia As System.Windows.Forms.Panel
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents LinkLabel_Web_calnovia As System.Windows.Forms.LinkLabel
  Friend WithEvents LinkLabel_Email_calnovia As System.Windows.Forms.LinkLabel
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents Label_Contact_calnovia As System.Windows.Forms.Label
End Class

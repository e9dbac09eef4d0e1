<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_orderform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents Label_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Button_Orderform As System.Windows.Forms.Button
    Friend WithEvents Button_PriceList As System.Windows.Forms.Button
    Friend WithEvents Button_EMail As System.Windows.Forms.Button
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_orderform))
        Me.Panel_Order = New System.Windows.Forms.Panel()
        Me.Label_Info_CalnoVia = New System.Windows.Forms.Label()
        Me.Panel_Request = New System.Windows.Forms.Panel()
        Me.Label_Request2 = New System.Windows.Forms.Label()
        Me.TextBox_Request = New System.Windows.Forms.TextBox()
        Me.Label_Request1 = New System.Windows.Forms.Label()
        Me.Button_CheckPromo = New System.Windows.Forms.Button()
        Me.Panel_Discount = New System.Windows.Forms.Panel()
        Me.Label_Discount = New System.Windows.Forms.Label()
        Me.Label_Unit_Price_Discount = New System.Windows.Forms.Label()
        Me.Label_R_Discount = New System.Windows.Forms.Label()
        Me.Panel_Promo = New System.Windows.Forms.Panel()
        Me.TextBox_Promo = New System.Windows.Forms.TextBox()
        Me.Label_Promo = New System.Windows.Forms.Label()
        Me.Panel_Price_Total = New System.Windows.Forms.Panel()
        Me.Label_Price_Total = New System.Windows.Forms.Label()
        Me.Label_Unit_Price_Total = New System.Windows.Forms.Label()
        Me.Label_R_Price_Total = New System.Windows.Forms.Label()
        Me.Panel_Price_U = New System.Windows.Forms.Panel()
        Me.Label_Price_U = New System.Windows.Forms.Label()
        Me.Label_Unit_Price_U = New System.Windows.Forms.Label()
        Me.Label_R_Price_U = New System.Windows.Forms.Label()
        Me.Panel_Order_U = New System.Windows.Forms.Panel()
        Me.Label_Order_U2 = New System.Windows.Forms.Label()
        Me.TextBox_U = New System.Windows.Forms.TextBox()
        Me.Label_Order_U1 = New System.Windows.Forms.Label()
        Me.Panel_Price_L = New System.Windows.Forms.Panel()
        Me.Label_Price_L = New System.Windows.Forms.Label()
        Me.Label_Unit_Price_L = New System.Windows.Forms.Label()
        Me.Label_R_Price_L = New System.Windows.Forms.Label()
        Me.Panel_Order_L = New System.Windows.Forms.Panel()
        Me.Label_Order_L2 = New System.Windows.Forms.Label()
        Me.TextBox_L = New System.Windows.Forms.TextBox()
        Me.Label_Order_L1 = New System.Windows.Forms.Label()
        Me.Label_Order = New System.Windows.Forms.Label()
        Me.Panel_CustomerData = New System.Windows.Forms.Panel()
        Me.Panel_Register = New System.Windows.Forms.Panel()
        Me.TextBox_Register = New System.Windows.Forms.TextBox()
        Me.Label_Register = New System.Windows.Forms.Label()
        Me.Panel_EMail = New System.Windows.Forms.Panel()
        Me.TextBox_EMail = New System.Windows.Forms.TextBox()
        Me.Label_EMail = New System.Windows.Forms.Label()
        Me.Panel_Country = New System.Windows.Forms.Panel()
        Me.TextBox_Country = New System.Windows.Forms.TextBox()
        Me.Label_Country = New System.Windows.Forms.Label()
        Me.Panel_Address = New System.Windows.Forms.Panel()
        Me.TextBox_Place = New System.Windows.Forms.TextBox()
        Me.TextBox_ZIP_Code = New System.Windows.Forms.TextBox()
        Me.Label_Address = New System.Windows.Forms.Label()
        Me.Panel_Street = New System.Windows.Forms.Panel()
        Me.TextBox_Street = New System.Windows.Forms.TextBox()
        Me.Label_Street = New System.Windows.Forms.Label()
        Me.Panel_Name = New System.Windows.Forms.Panel()
        Me.TextBox_Surname = New System.Windows.Forms.TextBox()
        Me.TextBox_FirstName = New System.Windows.Forms.TextBox()
        Me.TextBox_Title = New System.Windows.Forms.TextBox()
        Me.Label_Name = New System.Windows.Forms.Label()
        Me.Panel_CusNo = New System.Windows.Forms.Panel()
        Me.Label_CusNo = New System.Windows.Forms.Label()
        Me.Label_R_CusNo = New System.Windows.Forms.Label()
        Me.Panel_Company = New System.Windows.Forms.Panel()
        Me.TextBox_Company = New System.Windows.Forms.TextBox()
        Me.Label_Company = New System.Windows.Forms.Label()
        Me.Label_CustomerData = New System.Windows.Forms.Label()
        Me.Panel_Payment = New System.Windows.Forms.Panel()
        Me.Label_Pay2_1 = New System.Windows.Forms.Label()
        Me.Label_Pay1_2 = New System.Windows.Forms.Label()
        Me.Label_Pay1_1 = New System.Windows.Forms.Label()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label_Payment = New System.Windows.Forms.Label()
        Me.Panel_Misc = New System.Windows.Forms.Panel()
        Me.TextBox_Remarks = New System.Windows.Forms.TextBox()
        Me.Panel_Remarks = New System.Windows.Forms.Panel()
        Me.Label_Remarks = New System.Windows.Forms.Label()
        Me.Panel_InfoMail = New System.Windows.Forms.Panel()
        Me.CheckBox_InfoMail = New System.Windows.Forms.CheckBox()
        Me.Label_Misc = New System.Windows.Forms.Label()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Orderform = New System.Windows.Forms.Button()
        Me.Button_PriceList = New System.Windows.Forms.Button()
        Me.Button_EMail = New System.Windows.Forms.Button()
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Order.SuspendLayout()
        Me.Panel_Request.SuspendLayout()
        Me.Panel_Discount.SuspendLayout()
        Me.Panel_Promo.SuspendLayout()
        Me.Panel_Price_Total.SuspendLayout()
        Me.Panel_Price_U.SuspendLayout()
        Me.Panel_Order_U.SuspendLayout()
        Me.Panel_Price_L.SuspendLayout()
        Me.Panel_Order_L.SuspendLayout()
        Me.Panel_CustomerData.SuspendLayout()
        Me.Panel_Register.SuspendLayout()
        Me.Panel_EMail.SuspendLayout()
        Me.Panel_Country.SuspendLayout()
        Me.Panel_Address.SuspendLayout()
        Me.Panel_Street.SuspendLayout()
        Me.Panel_Name.SuspendLayout()
        Me.Panel_CusNo.SuspendLayout()
        Me.Panel_Company.SuspendLayout()
        Me.Panel_Payment.SuspendLayout()
        Me.Panel_Misc.SuspendLayout()
        Me.Panel_Remarks.SuspendLayout()
        Me.Panel_InfoMail.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_Head.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Order
        '
        Me.Panel_Order.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Order.Controls.Add(Me.Label_Info_CalnoVia)
        Me.Panel_Order.Controls.Add(Me.Panel_Request)
        Me.Panel_Order.Controls.Add(Me.Button_CheckPromo)
        Me.Panel_Order.Controls.Add(Me.Panel_Discount)
        Me.Panel_Order.Controls.Add(Me.Panel_Promo)
        Me.Panel_Order.Controls.Add(Me.Panel_Price_Total)
        Me.Panel_Order.Controls.Add(Me.Panel_Price_U)
        Me.Panel_Order.Controls.Add(Me.Panel_Order_U)
        Me.Panel_Order.Controls.Add(Me.Panel_Price_L)
        Me.Panel_Order.Controls.Add(Me.Panel_Order_L)
        Me.Panel_Order.Controls.Add(Me.Label_Order)
        Me.Panel_Order.Location = New System.Drawing.Point(0, 39)
        Me.Panel_Order.Name = "Panel_Order"
        Me.Panel_Order.Size = New System.Drawing.Size(730, 137)
        Me.Panel_Order.TabIndex = 18
        '
        'Label_Info_CalnoVia
        '
        Me.Label_Info_CalnoVia.AutoSize = True
        Me.Label_Info_CalnoVia.BackColor = System.Drawing.Color.Transparent
        Me.Label_Info_CalnoVia.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Info_CalnoVia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Info_CalnoVia.Location = New System.Drawing.Point(229, 6)
        Me.Label_Info_CalnoVia.Name = "Label_Info_CalnoVia"
        Me.Label_Info_CalnoVia.Size = New System.Drawing.Size(508, 15)
        Me.Label_Info_CalnoVia.TabIndex = 138
        Me.Label_Info_CalnoVia.Text = "_Der Vertrieb von Pre-Cut Optimizer Professional erfolgt exclusiv durch CalnoVia C" & _
    "onsulting."
        Me.Label_Info_CalnoVia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Request
        '
        Me.Panel_Request.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_Request.Controls.Add(Me.Label_Request2)
        Me.Panel_Request.Controls.Add(Me.TextBox_Request)
        Me.Panel_Request.Controls.Add(Me.Label_Request1)
        Me.Panel_Request.Location = New System.Drawing.Point(10, 105)
        Me.Panel_Request.Name = "Panel_Request"
        Me.Panel_Request.Size = New System.Drawing.Size(500, 22)
        Me.Panel_Request.TabIndex = 137
        '
        'Label_Request2
        '
        Me.Label_Request2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Request2.ForeColor = System.Drawing.Color.Black
        Me.Label_Request2.Location = New System.Drawing.Point(216, 2)
        Me.Label_Request2.Name = "Label_Request2"
        Me.Label_Request2.Size = New System.Drawing.Size(280, 18)
        Me.Label_Request2.TabIndex = 2
        Me.Label_Request2.Text = "_von Pre-Cut Optimizer 4.0 Professional"
        Me.Label_Request2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_Request
        '
        Me.TextBox_Request.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_Request.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Request.Location = New System.Drawing.Point(190, 2)
        Me.TextBox_Request.MaxLength = 255
        Me.TextBox_Request.Name = "TextBox_Request"
        Me.TextBox_Request.Size = New System.Drawing.Size(24, 20)
        Me.TextBox_Request.TabIndex = 6
        Me.TextBox_Request.Text = "999"
        Me.TextBox_Request.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_Request.WordWrap = False
        '
        'Label_Request1
        '
        Me.Label_Request1.AutoEllipsis = True
        Me.Label_Request1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Request1.ForeColor = System.Drawing.Color.Black
        Me.Label_Request1.Location = New System.Drawing.Point(5, 2)
        Me.Label_Request1.Name = "Label_Request1"
        Me.Label_Request1.Size = New System.Drawing.Size(185, 18)
        Me.Label_Request1.TabIndex = 0
        Me.Label_Request1.Text = "_Benötigte Anzahl an Lizenzen"
        Me.Label_Request1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_CheckPromo
        '
        Me.Button_CheckPromo.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_CheckPromo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_CheckPromo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_CheckPromo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_CheckPromo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_CheckPromo.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_CheckPromo.ForeColor = System.Drawing.Color.Black
        Me.Button_CheckPromo.Image = My.Resources.Resources.accept_16
        Me.Button_CheckPromo.Location = New System.Drawing.Point(488, 80)
        Me.Button_CheckPromo.Name = "Button_CheckPromo"
        Me.Button_CheckPromo.Size = New System.Drawing.Size(22, 22)
        Me.Button_CheckPromo.TabIndex = 136
        Me.Button_CheckPromo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_CheckPromo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_CheckPromo.UseVisualStyleBackColor = False
        '
        'Panel_Discount
        '
        Me.Panel_Discount.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_Discount.Controls.Add(Me.Label_Discount)
        Me.Panel_Discount.Controls.Add(Me.Label_Unit_Price_Discount)
        Me.Panel_Discount.Controls.Add(Me.Label_R_Discount)
        Me.Panel_Discount.Location = New System.Drawing.Point(520, 80)
        Me.Panel_Discount.Name = "Panel_Discount"
        Me.Panel_Discount.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Discount.TabIndex = 135
        '
        'Label_Discount
        '
        Me.Label_Discount.BackColor = System.Drawing.Color.Transparent
        Me.Label_Discount.ForeColor = System.Drawing.Color.Black
        Me.Label_Discount.Location = New System.Drawing.Point(5, 2)
        Me.Label_Discount.Name = "Label_Discount"
        Me.Label_Discount.Size = New System.Drawing.Size(112, 18)
        Me.Label_Discount.TabIndex = 0
        Me.Label_Discount.Text = "_Rabatt:"
        Me.Label_Discount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Unit_Price_Discount
        '
        Me.Label_Unit_Price_Discount.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit_Price_Discount.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit_Price_Discount.Location = New System.Drawing.Point(175, 2)
        Me.Label_Unit_Price_Discount.Name = "Label_Unit_Price_Discount"
        Me.Label_Unit_Price_Discount.Size = New System.Drawing.Size(20, 18)
        Me.Label_Unit_Price_Discount.TabIndex = 56
        Me.Label_Unit_Price_Discount.Text = "€"
        Me.Label_Unit_Price_Discount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_R_Discount
        '
        Me.Label_R_Discount.BackColor = System.Drawing.Color.Transparent
        Me.Label_R_Discount.ForeColor = System.Drawing.Color.Black
        Me.Label_R_Discount.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_R_Discount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_R_Discount.Location = New System.Drawing.Point(115, 0)
        Me.Label_R_Discount.Name = "Label_R_Discount"
        Me.Label_R_Discount.Size = New System.Drawing.Size(58, 22)
        Me.Label_R_Discount.TabIndex = 55
        Me.Label_R_Discount.Text = "-5,00"
        Me.Label_R_Discount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Promo
        '
        Me.Panel_Promo.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_Promo.Controls.Add(Me.TextBox_Promo)
        Me.Panel_Promo.Controls.Add(Me.Label_Promo)
        Me.Panel_Promo.Location = New System.Drawing.Point(10, 80)
        Me.Panel_Promo.Name = "Panel_Promo"
        Me.Panel_Promo.Size = New System.Drawing.Size(500, 22)
        Me.Panel_Promo.TabIndex = 134
        '
        'TextBox_Promo
        '
        Me.TextBox_Promo.BackColor = System.Drawing.Color.White
        Me.TextBox_Promo.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Promo.Location = New System.Drawing.Point(190, 2)
        Me.TextBox_Promo.MaxLength = 32
        Me.TextBox_Promo.Name = "TextBox_Promo"
        Me.TextBox_Promo.Size = New System.Drawing.Size(270, 20)
        Me.TextBox_Promo.TabIndex = 6
        Me.TextBox_Promo.WordWrap = False
        '
        'Label_Promo
        '
        Me.Label_Promo.AutoEllipsis = True
        Me.Label_Promo.BackColor = System.Drawing.Color.Transparent
        Me.Label_Promo.ForeColor = System.Drawing.Color.Black
        Me.Label_Promo.Location = New System.Drawing.Point(5, 2)
        Me.Label_Promo.Name = "Label_Promo"
        Me.Label_Promo.Size = New System.Drawing.Size(185, 18)
        Me.Label_Promo.TabIndex = 0
        Me.Label_Promo.Text = "_Vorteils-Code (falls vorhanden):"
        Me.Label_Promo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Price_Total
        '
        Me.Panel_Price_Total.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_Price_Total.Controls.Add(Me.Label_Price_Total)
        Me.Panel_Price_Total.Controls.Add(Me.Label_Unit_Price_Total)
        Me.Panel_Price_Total.Controls.Add(Me.Label_R_Price_Total)
        Me.Panel_Price_Total.Location = New System.Drawing.Point(520, 105)
        Me.Panel_Price_Total.Name = "Panel_Price_Total"
        Me.Panel_Price_Total.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Price_Total.TabIndex = 126
        '
        'Label_Price_Total
        '
        Me.Label_Price_Total.BackColor = System.Drawing.Color.Transparent
        Me.Label_Price_Total.ForeColor = System.Drawing.Color.Black
        Me.Label_Price_Total.Location = New System.Drawing.Point(5, 2)
        Me.Label_Price_Total.Name = "Label_Price_Total"
        Me.Label_Price_Total.Size = New System.Drawing.Size(112, 18)
        Me.Label_Price_Total.TabIndex = 0
        Me.Label_Price_Total.Text = "_Gesamtpreis:"
        Me.Label_Price_Total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Unit_Price_Total
        '
        Me.Label_Unit_Price_Total.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit_Price_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Unit_Price_Total.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit_Price_Total.Location = New System.Drawing.Point(175, 2)
        Me.Label_Unit_Price_Total.Name = "Label_Unit_Price_Total"
        Me.Label_Unit_Price_Total.Size = New System.Drawing.Size(20, 18)
        Me.Label_Unit_Price_Total.TabIndex = 56
        Me.Label_Unit_Price_Total.Text = "€"
        Me.Label_Unit_Price_Total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_R_Price_Total
        '
        Me.Label_R_Price_Total.BackColor = System.Drawing.Color.Transparent
        Me.Label_R_Price_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_R_Price_Total.ForeColor = System.Drawing.Color.Black
        Me.Label_R_Price_Total.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_R_Price_Total.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_R_Price_Total.Location = New System.Drawing.Point(115, 0)
        Me.Label_R_Price_Total.Name = "Label_R_Price_Total"
        Me.Label_R_Price_Total.Size = New System.Drawing.Size(58, 22)
        Me.Label_R_Price_Total.TabIndex = 55
        Me.Label_R_Price_Total.Text = "949,90"
        Me.Label_R_Price_Total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Price_U
        '
        Me.Panel_Price_U.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_Price_U.Controls.Add(Me.Label_Price_U)
        Me.Panel_Price_U.Controls.Add(Me.Label_Unit_Price_U)
        Me.Panel_Price_U.Controls.Add(Me.Label_R_Price_U)
        Me.Panel_Price_U.Location = New System.Drawing.Point(520, 55)
        Me.Panel_Price_U.Name = "Panel_Price_U"
        Me.Panel_Price_U.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Price_U.TabIndex = 125
        '
        'Label_Price_U
        '
        Me.Label_Price_U.BackColor = System.Drawing.Color.Transparent
        Me.Label_Price_U.ForeColor = System.Drawing.Color.Black
        Me.Label_Price_U.Location = New System.Drawing.Point(5, 2)
        Me.Label_Price_U.Name = "Label_Price_U"
        Me.Label_Price_U.Size = New System.Drawing.Size(112, 18)
        Me.Label_Price_U.TabIndex = 0
        Me.Label_Price_U.Text = "_Preis pro Lizenz:"
        Me.Label_Price_U.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Unit_Price_U
        '
        Me.Label_Unit_Price_U.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit_Price_U.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit_Price_U.Location = New System.Drawing.Point(175, 2)
        Me.Label_Unit_Price_U.Name = "Label_Unit_Price_U"
        Me.Label_Unit_Price_U.Size = New System.Drawing.Size(20, 18)
        Me.Label_Unit_Price_U.TabIndex = 56
        Me.Label_Unit_Price_U.Text = "€"
        Me.Label_Unit_Price_U.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_R_Price_U
        '
        Me.Label_R_Price_U.BackColor = System.Drawing.Color.Transparent
        Me.Label_R_Price_U.ForeColor = System.Drawing.Color.Black
        Me.Label_R_Price_U.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_R_Price_U.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_R_Price_U.Location = New System.Drawing.Point(115, 0)
        Me.Label_R_Price_U.Name = "Label_R_Price_U"
        Me.Label_R_Price_U.Size = New System.Drawing.Size(58, 22)
        Me.Label_R_Price_U.TabIndex = 55
        Me.Label_R_Price_U.Text = "19,90"
        Me.Label_R_Price_U.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Order_U
        '
        Me.Panel_Order_U.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_Order_U.Controls.Add(Me.Label_Order_U2)
        Me.Panel_Order_U.Controls.Add(Me.TextBox_U)
        Me.Panel_Order_U.Controls.Add(Me.Label_Order_U1)
        Me.Panel_Order_U.Location = New System.Drawing.Point(10, 55)
        Me.Panel_Order_U.Name = "Panel_Order_U"
        Me.Panel_Order_U.Size = New System.Drawing.Size(500, 22)
        Me.Panel_Order_U.TabIndex = 124
        '
        'Label_Order_U2
        '
        Me.Label_Order_U2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Order_U2.ForeColor = System.Drawing.Color.Black
        Me.Label_Order_U2.Location = New System.Drawing.Point(216, 2)
        Me.Label_Order_U2.Name = "Label_Order_U2"
        Me.Label_Order_U2.Size = New System.Drawing.Size(280, 18)
        Me.Label_Order_U2.TabIndex = 2
        Me.Label_Order_U2.Text = "_Updates von Pre-Cut Optimizer 2.x"
        Me.Label_Order_U2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_U
        '
        Me.TextBox_U.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_U.ForeColor = System.Drawing.Color.Black
        Me.TextBox_U.Location = New System.Drawing.Point(190, 2)
        Me.TextBox_U.MaxLength = 255
        Me.TextBox_U.Name = "TextBox_U"
        Me.TextBox_U.Size = New System.Drawing.Size(24, 20)
        Me.TextBox_U.TabIndex = 6
        Me.TextBox_U.Text = "999"
        Me.TextBox_U.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_U.WordWrap = False
        '
        'Label_Order_U1
        '
        Me.Label_Order_U1.AutoEllipsis = True
        Me.Label_Order_U1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Order_U1.ForeColor = System.Drawing.Color.Black
        Me.Label_Order_U1.Location = New System.Drawing.Point(5, 2)
        Me.Label_Order_U1.Name = "Label_Order_U1"
        Me.Label_Order_U1.Size = New System.Drawing.Size(185, 18)
        Me.Label_Order_U1.TabIndex = 0
        Me.Label_Order_U1.Text = "_Hiermit bestelle ich (Anzahl)"
        Me.Label_Order_U1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Price_L
        '
        Me.Panel_Price_L.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_Price_L.Controls.Add(Me.Label_Price_L)
        Me.Panel_Price_L.Controls.Add(Me.Label_Unit_Price_L)
        Me.Panel_Price_L.Controls.Add(Me.Label_R_Price_L)
        Me.Panel_Price_L.Location = New System.Drawing.Point(520, 30)
        Me.Panel_Price_L.Name = "Panel_Price_L"
        Me.Panel_Price_L.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Price_L.TabIndex = 123
        '
        'Label_Price_L
        '
        Me.Label_Price_L.BackColor = System.Drawing.Color.Transparent
        Me.Label_Price_L.ForeColor = System.Drawing.Color.Black
        Me.Label_Price_L.Location = New System.Drawing.Point(5, 2)
        Me.Label_Price_L.Name = "Label_Price_L"
        Me.Label_Price_L.Size = New System.Drawing.Size(112, 18)
        Me.Label_Price_L.TabIndex = 0
        Me.Label_Price_L.Text = "_Preis pro Lizenz:"
        Me.Label_Price_L.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Unit_Price_L
        '
        Me.Label_Unit_Price_L.BackColor = System.Drawing.Color.Transparent
        Me.Label_Unit_Price_L.ForeColor = System.Drawing.Color.Black
        Me.Label_Unit_Price_L.Location = New System.Drawing.Point(175, 2)
        Me.Label_Unit_Price_L.Name = "Label_Unit_Price_L"
        Me.Label_Unit_Price_L.Size = New System.Drawing.Size(20, 18)
        Me.Label_Unit_Price_L.TabIndex = 56
        Me.Label_Unit_Price_L.Text = "€"
        Me.Label_Unit_Price_L.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_R_Price_L
        '
        Me.Label_R_Price_L.BackColor = System.Drawing.Color.Transparent
        Me.Label_R_Price_L.ForeColor = System.Drawing.Color.Black
        Me.Label_R_Price_L.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_R_Price_L.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_R_Price_L.Location = New System.Drawing.Point(115, 0)
        Me.Label_R_Price_L.Name = "Label_R_Price_L"
        Me.Label_R_Price_L.Size = New System.Drawing.Size(58, 22)
        Me.Label_R_Price_L.TabIndex = 55
        Me.Label_R_Price_L.Text = "59,90"
        Me.Label_R_Price_L.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Order_L
        '
        Me.Panel_Order_L.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_Order_L.Controls.Add(Me.Label_Order_L2)
        Me.Panel_Order_L.Controls.Add(Me.TextBox_L)
        Me.Panel_Order_L.Controls.Add(Me.Label_Order_L1)
        Me.Panel_Order_L.Location = New System.Drawing.Point(10, 30)
        Me.Panel_Order_L.Name = "Panel_Order_L"
        Me.Panel_Order_L.Size = New System.Drawing.Size(500, 22)
        Me.Panel_Order_L.TabIndex = 122
        '
        'Label_Order_L2
        '
        Me.Label_Order_L2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Order_L2.ForeColor = System.Drawing.Color.Black
        Me.Label_Order_L2.Location = New System.Drawing.Point(216, 2)
        Me.Label_Order_L2.Name = "Label_Order_L2"
        Me.Label_Order_L2.Size = New System.Drawing.Size(280, 18)
        Me.Label_Order_L2.TabIndex = 2
        Me.Label_Order_L2.Text = "_Lizenz(en) von Pre-Cut Optimizer 3.1"
        Me.Label_Order_L2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_L
        '
        Me.TextBox_L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_L.ForeColor = System.Drawing.Color.Black
        Me.TextBox_L.Location = New System.Drawing.Point(190, 2)
        Me.TextBox_L.MaxLength = 255
        Me.TextBox_L.Name = "TextBox_L"
        Me.TextBox_L.Size = New System.Drawing.Size(24, 20)
        Me.TextBox_L.TabIndex = 6
        Me.TextBox_L.Text = "999"
        Me.TextBox_L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_L.WordWrap = False
        '
        'Label_Order_L1
        '
        Me.Label_Order_L1.AutoEllipsis = True
        Me.Label_Order_L1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Order_L1.ForeColor = System.Drawing.Color.Black
        Me.Label_Order_L1.Location = New System.Drawing.Point(5, 2)
        Me.Label_Order_L1.Name = "Label_Order_L1"
        Me.Label_Order_L1.Size = New System.Drawing.Size(185, 18)
        Me.Label_Order_L1.TabIndex = 0
        Me.Label_Order_L1.Text = "_Hiermit bestelle ich (Anzahl)"
        Me.Label_Order_L1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Order
        '
        Me.Label_Order.AutoSize = True
        Me.Label_Order.BackColor = System.Drawing.Color.Transparent
        Me.Label_Order.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Order.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Order.Location = New System.Drawing.Point(10, 6)
        Me.Label_Order.Name = "Label_Order"
        Me.Label_Order.Size = New System.Drawing.Size(220, 19)
        Me.Label_Order.TabIndex = 100
        Me.Label_Order.Text = "_Bestellung / Angebotsanfrage"
        '
        'Panel_CustomerData
        '
        Me.Panel_CustomerData.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_CustomerData.Controls.Add(Me.Panel_Register)
        Me.Panel_CustomerData.Controls.Add(Me.Panel_EMail)
        Me.Panel_CustomerData.Controls.Add(Me.Panel_Country)
        Me.Panel_CustomerData.Controls.Add(Me.Panel_Address)
        Me.Panel_CustomerData.Controls.Add(Me.Panel_Street)
        Me.Panel_CustomerData.Controls.Add(Me.Panel_Name)
        Me.Panel_CustomerData.Controls.Add(Me.Panel_CusNo)
        Me.Panel_CustomerData.Controls.Add(Me.Panel_Company)
        Me.Panel_CustomerData.Controls.Add(Me.Label_CustomerData)
        Me.Panel_CustomerData.Location = New System.Drawing.Point(0, 177)
        Me.Panel_CustomerData.Name = "Panel_CustomerData"
        Me.Panel_CustomerData.Size = New System.Drawing.Size(730, 212)
        Me.Panel_CustomerData.TabIndex = 19
        '
        'Panel_Register
        '
        Me.Panel_Register.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_Register.Controls.Add(Me.TextBox_Register)
        Me.Panel_Register.Controls.Add(Me.Label_Register)
        Me.Panel_Register.Location = New System.Drawing.Point(10, 180)
        Me.Panel_Register.Name = "Panel_Register"
        Me.Panel_Register.Size = New System.Drawing.Size(500, 22)
        Me.Panel_Register.TabIndex = 133
        '
        'TextBox_Register
        '
        Me.TextBox_Register.BackColor = System.Drawing.Color.White
        Me.TextBox_Register.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Register.Location = New System.Drawing.Point(190, 2)
        Me.TextBox_Register.MaxLength = 255
        Me.TextBox_Register.Name = "TextBox_Register"
        Me.TextBox_Register.Size = New System.Drawing.Size(309, 20)
        Me.TextBox_Register.TabIndex = 6
        Me.TextBox_Register.WordWrap = False
        '
        'Label_Register
        '
        Me.Label_Register.AutoEllipsis = True
        Me.Label_Register.BackColor = System.Drawing.Color.Transparent
        Me.Label_Register.ForeColor = System.Drawing.Color.Black
        Me.Label_Register.Location = New System.Drawing.Point(5, 2)
        Me.Label_Register.Name = "Label_Register"
        Me.Label_Register.Size = New System.Drawing.Size(185, 18)
        Me.Label_Register.TabIndex = 0
        Me.Label_Register.Text = "_Lizenz(en) zu registrieren für:"
        Me.Label_Register.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_EMail
        '
        Me.Panel_EMail.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_EMail.Controls.Add(Me.TextBox_EMail)
        Me.Panel_EMail.Controls.Add(Me.Label_EMail)
        Me.Panel_EMail.Location = New System.Drawing.Point(10, 155)
        Me.Panel_EMail.Name = "Panel_EMail"
        Me.Panel_EMail.Size = New System.Drawing.Size(500, 22)
        Me.Panel_EMail.TabIndex = 132
        '
        'TextBox_EMail
        '
        Me.TextBox_EMail.BackColor = System.Drawing.Color.White
        Me.TextBox_EMail.ForeColor = System.Drawing.Color.Black
        Me.TextBox_EMail.Location = New System.Drawing.Point(190, 2)
        Me.TextBox_EMail.MaxLength = 255
        Me.TextBox_EMail.Name = "TextBox_EMail"
        Me.TextBox_EMail.Size = New System.Drawing.Size(309, 20)
        Me.TextBox_EMail.TabIndex = 6
        Me.TextBox_EMail.WordWrap = False
        '
        'Label_EMail
        '
        Me.Label_EMail.AutoEllipsis = True
        Me.Label_EMail.BackColor = System.Drawing.Color.Transparent
        Me.Label_EMail.ForeColor = System.Drawing.Color.Black
        Me.Label_EMail.Location = New System.Drawing.Point(5, 2)
        Me.Label_EMail.Name = "Label_EMail"
        Me.Label_EMail.Size = New System.Drawing.Size(185, 18)
        Me.Label_EMail.TabIndex = 0
        Me.Label_EMail.Text = "_E-Mail:"
        Me.Label_EMail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Country
        '
        Me.Panel_Country.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_Country.Controls.Add(Me.TextBox_Country)
        Me.Panel_Country.Controls.Add(Me.Label_Country)
        Me.Panel_Country.Location = New System.Drawing.Point(10, 130)
        Me.Panel_Country.Name = "Panel_Country"
        Me.Panel_Country.Size = New System.Drawing.Size(500, 22)
        Me.Panel_Country.TabIndex = 131
        '
        'TextBox_Country
        '
        Me.TextBox_Country.BackColor = System.Drawing.Color.White
        Me.TextBox_Country.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Country.Location = New System.Drawing.Point(190, 2)
        Me.TextBox_Country.MaxLength = 255
        Me.TextBox_Country.Name = "TextBox_Country"
        Me.TextBox_Country.Size = New System.Drawing.Size(309, 20)
        Me.TextBox_Country.TabIndex = 6
        Me.TextBox_Country.WordWrap = False
        '
        'Label_Country
        '
        Me.Label_Country.AutoEllipsis = True
        Me.Label_Country.BackColor = System.Drawing.Color.Transparent
        Me.Label_Country.ForeColor = System.Drawing.Color.Black
        Me.Label_Country.Location = New System.Drawing.Point(5, 2)
        Me.Label_Country.Name = "Label_Country"
        Me.Label_Country.Size = New System.Drawing.Size(185, 18)
        Me.Label_Country.TabIndex = 0
        Me.Label_Country.Text = "_Land:"
        Me.Label_Country.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Address
        '
        Me.Panel_Address.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_Address.Controls.Add(Me.TextBox_Place)
        Me.Panel_Address.Controls.Add(Me.TextBox_ZIP_Code)
        Me.Panel_Address.Controls.Add(Me.Label_Address)
        Me.Panel_Address.Location = New System.Drawing.Point(10, 105)
        Me.Panel_Address.Name = "Panel_Address"
        Me.Panel_Address.Size = New System.Drawing.Size(500, 22)
        Me.Panel_Address.TabIndex = 130
        '
        'TextBox_Place
        '
        Me.TextBox_Place.BackColor = System.Drawing.Color.White
        Me.TextBox_Place.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Place.Location = New System.Drawing.Point(258, 2)
        Me.TextBox_Place.MaxLength = 255
        Me.TextBox_Place.Name = "TextBox_Place"
        Me.TextBox_Place.Size = New System.Drawing.Size(241, 20)
        Me.TextBox_Place.TabIndex = 7
        Me.TextBox_Place.WordWrap = False
        '
        'TextBox_ZIP_Code
        '
        Me.TextBox_ZIP_Code.BackColor = System.Drawing.Color.White
        Me.TextBox_ZIP_Code.ForeColor = System.Drawing.Color.Black
        Me.TextBox_ZIP_Code.Location = New System.Drawing.Point(190, 2)
        Me.TextBox_ZIP_Code.MaxLength = 16
        Me.TextBox_ZIP_Code.Name = "TextBox_ZIP_Code"
        Me.TextBox_ZIP_Code.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_ZIP_Code.TabIndex = 6
        Me.TextBox_ZIP_Code.WordWrap = False
        '
        'Label_Address
        '
        Me.Label_Address.AutoEllipsis = True
        Me.Label_Address.BackColor = System.Drawing.Color.Transparent
        Me.Label_Address.ForeColor = System.Drawing.Color.Black
        Me.Label_Address.Location = New System.Drawing.Point(5, 2)
        Me.Label_Address.Name = "Label_Address"
        Me.Label_Address.Size = New System.Drawing.Size(185, 18)
        Me.Label_Address.TabIndex = 0
        Me.Label_Address.Text = "_Postleitzahl, Ort:"
        Me.Label_Address.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Street
        '
        Me.Panel_Street.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_Street.Controls.Add(Me.TextBox_Street)
        Me.Panel_Street.Controls.Add(Me.Label_Street)
        Me.Panel_Street.Location = New System.Drawing.Point(10, 80)
        Me.Panel_Street.Name = "Panel_Street"
        Me.Panel_Street.Size = New System.Drawing.Size(500, 22)
        Me.Panel_Street.TabIndex = 129
        '
        'TextBox_Street
        '
        Me.TextBox_Street.BackColor = System.Drawing.Color.White
        Me.TextBox_Street.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Street.Location = New System.Drawing.Point(190, 2)
        Me.TextBox_Street.MaxLength = 255
        Me.TextBox_Street.Name = "TextBox_Street"
        Me.TextBox_Street.Size = New System.Drawing.Size(309, 20)
        Me.TextBox_Street.TabIndex = 6
        Me.TextBox_Street.WordWrap = False
        '
        'Label_Street
        '
        Me.Label_Street.AutoEllipsis = True
        Me.Label_Street.BackColor = System.Drawing.Color.Transparent
        Me.Label_Street.ForeColor = System.Drawing.Color.Black
        Me.Label_Street.Location = New System.Drawing.Point(5, 2)
        Me.Label_Street.Name = "Label_Street"
        Me.Label_Street.Size = New System.Drawing.Size(185, 18)
        Me.Label_Street.TabIndex = 0
        Me.Label_Street.Text = "_Straße / Nr.:"
        Me.Label_Street.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Name
        '
        Me.Panel_Name.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_Name.Controls.Add(Me.TextBox_Surname)
        Me.Panel_Name.Controls.Add(Me.TextBox_FirstName)
        Me.Panel_Name.Controls.Add(Me.TextBox_Title)
        Me.Panel_Name.Controls.Add(Me.Label_Name)
        Me.Panel_Name.Location = New System.Drawing.Point(10, 55)
        Me.Panel_Name.Name = "Panel_Name"
        Me.Panel_Name.Size = New System.Drawing.Size(500, 22)
        Me.Panel_Name.TabIndex = 128
        '
        'TextBox_Surname
        '
        Me.TextBox_Surname.BackColor = System.Drawing.Color.White
        Me.TextBox_Surname.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Surname.Location = New System.Drawing.Point(380, 2)
        Me.TextBox_Surname.MaxLength = 255
        Me.TextBox_Surname.Name = "TextBox_Surname"
        Me.TextBox_Surname.Size = New System.Drawing.Size(119, 20)
        Me.TextBox_Surname.TabIndex = 8
        Me.TextBox_Surname.WordWrap = False
        '
        'TextBox_FirstName
        '
        Me.TextBox_FirstName.BackColor = System.Drawing.Color.White
        Me.TextBox_FirstName.ForeColor = System.Drawing.Color.Black
        Me.TextBox_FirstName.Location = New System.Drawing.Point(258, 2)
        Me.TextBox_FirstName.MaxLength = 255
        Me.TextBox_FirstName.Name = "TextBox_FirstName"
        Me.TextBox_FirstName.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_FirstName.TabIndex = 7
        Me.TextBox_FirstName.WordWrap = False
        '
        'TextBox_Title
        '
        Me.TextBox_Title.BackColor = System.Drawing.Color.White
        Me.TextBox_Title.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Title.Location = New System.Drawing.Point(190, 2)
        Me.TextBox_Title.MaxLength = 50
        Me.TextBox_Title.Name = "TextBox_Title"
        Me.TextBox_Title.Size = New System.Drawing.Size(66, 20)
        Me.TextBox_Title.TabIndex = 6
        Me.TextBox_Title.WordWrap = False
        '
        'Label_Name
        '
        Me.Label_Name.AutoEllipsis = True
        Me.Label_Name.BackColor = System.Drawing.Color.Transparent
        Me.Label_Name.ForeColor = System.Drawing.Color.Black
        Me.Label_Name.Location = New System.Drawing.Point(5, 2)
        Me.Label_Name.Name = "Label_Name"
        Me.Label_Name.Size = New System.Drawing.Size(185, 18)
        Me.Label_Name.TabIndex = 0
        Me.Label_Name.Text = "_Anrede, Vorname, Nachname:"
        Me.Label_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_CusNo
        '
        Me.Panel_CusNo.BackgroundImage = My.Resources.Resources.input_200x22
        Me.Panel_CusNo.Controls.Add(Me.Label_CusNo)
        Me.Panel_CusNo.Controls.Add(Me.Label_R_CusNo)
        Me.Panel_CusNo.Location = New System.Drawing.Point(520, 30)
        Me.Panel_CusNo.Name = "Panel_CusNo"
        Me.Panel_CusNo.Size = New System.Drawing.Size(200, 22)
        Me.Panel_CusNo.TabIndex = 127
        '
        'Label_CusNo
        '
        Me.Label_CusNo.BackColor = System.Drawing.Color.Transparent
        Me.Label_CusNo.ForeColor = System.Drawing.Color.Black
        Me.Label_CusNo.Location = New System.Drawing.Point(5, 2)
        Me.Label_CusNo.Name = "Label_CusNo"
        Me.Label_CusNo.Size = New System.Drawing.Size(112, 18)
        Me.Label_CusNo.TabIndex = 0
        Me.Label_CusNo.Text = "_Ihre Kunden-Nr.:"
        Me.Label_CusNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_R_CusNo
        '
        Me.Label_R_CusNo.BackColor = System.Drawing.Color.Transparent
        Me.Label_R_CusNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_R_CusNo.ForeColor = System.Drawing.Color.Black
        Me.Label_R_CusNo.Image = My.Resources.Resources.combo_label_300x22
        Me.Label_R_CusNo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_R_CusNo.Location = New System.Drawing.Point(115, 0)
        Me.Label_R_CusNo.Name = "Label_R_CusNo"
        Me.Label_R_CusNo.Size = New System.Drawing.Size(83, 22)
        Me.Label_R_CusNo.TabIndex = 55
        Me.Label_R_CusNo.Text = "88888"
        Me.Label_R_CusNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Company
        '
        Me.Panel_Company.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_Company.Controls.Add(Me.TextBox_Company)
        Me.Panel_Company.Controls.Add(Me.Label_Company)
        Me.Panel_Company.Location = New System.Drawing.Point(10, 30)
        Me.Panel_Company.Name = "Panel_Company"
        Me.Panel_Company.Size = New System.Drawing.Size(500, 22)
        Me.Panel_Company.TabIndex = 125
        '
        'TextBox_Company
        '
        Me.TextBox_Company.BackColor = System.Drawing.Color.White
        Me.TextBox_Company.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Company.Location = New System.Drawing.Point(190, 2)
        Me.TextBox_Company.MaxLength = 255
        Me.TextBox_Company.Name = "TextBox_Company"
        Me.TextBox_Company.Size = New System.Drawing.Size(309, 20)
        Me.TextBox_Company.TabIndex = 6
        Me.TextBox_Company.WordWrap = False
        '
        'Label_Company
        '
        Me.Label_Company.AutoEllipsis = True
        Me.Label_Company.BackColor = System.Drawing.Color.Transparent
        Me.Label_Company.ForeColor = System.Drawing.Color.Black
        Me.Label_Company.Location = New System.Drawing.Point(5, 2)
        Me.Label_Company.Name = "Label_Company"
        Me.Label_Company.Size = New System.Drawing.Size(185, 18)
        Me.Label_Company.TabIndex = 0
        Me.Label_Company.Text = "_Firma, Organisation (falls zutreffend):"
        Me.Label_Company.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_CustomerData
        '
        Me.Label_CustomerData.AutoSize = True
        Me.Label_CustomerData.BackColor = System.Drawing.Color.Transparent
        Me.Label_CustomerData.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CustomerData.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_CustomerData.Location = New System.Drawing.Point(10, 6)
        Me.Label_CustomerData.Name = "Label_CustomerData"
        Me.Label_CustomerData.Size = New System.Drawing.Size(141, 19)
        Me.Label_CustomerData.TabIndex = 100
        Me.Label_CustomerData.Text = "_Ihre Kundendaten"
        '
        'Panel_Payment
        '
        Me.Panel_Payment.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Payment.Controls.Add(Me.Label_Pay2_1)
        Me.Panel_Payment.Controls.Add(Me.Label_Pay1_2)
        Me.Panel_Payment.Controls.Add(Me.Label_Pay1_1)
        Me.Panel_Payment.Controls.Add(Me.RadioButton3)
        Me.Panel_Payment.Controls.Add(Me.RadioButton2)
        Me.Panel_Payment.Controls.Add(Me.RadioButton1)
        Me.Panel_Payment.Controls.Add(Me.Label_Payment)
        Me.Panel_Payment.Location = New System.Drawing.Point(0, 390)
        Me.Panel_Payment.Name = "Panel_Payment"
        Me.Panel_Payment.Size = New System.Drawing.Size(730, 182)
        Me.Panel_Payment.TabIndex = 20
        '
        'Label_Pay2_1
        '
        Me.Label_Pay2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Pay2_1.ForeColor = System.Drawing.Color.DimGray
        Me.Label_Pay2_1.Location = New System.Drawing.Point(30, 150)
        Me.Label_Pay2_1.Name = "Label_Pay2_1"
        Me.Label_Pay2_1.Size = New System.Drawing.Size(697, 13)
        Me.Label_Pay2_1.TabIndex = 106
        Me.Label_Pay2_1.Text = "_²... Sie erhalten per E-Mail Ihre Freischalt-Daten zusammen mit der Rechnung zuge" & _
    "sandt."
        '
        'Label_Pay1_2
        '
        Me.Label_Pay1_2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Pay1_2.ForeColor = System.Drawing.Color.DimGray
        Me.Label_Pay1_2.Location = New System.Drawing.Point(45, 130)
        Me.Label_Pay1_2.Name = "Label_Pay1_2"
        Me.Label_Pay1_2.Size = New System.Drawing.Size(682, 13)
        Me.Label_Pay1_2.TabIndex = 105
        Me.Label_Pay1_2.Text = "_Nach Zahlungseingang erhalten Sie dann umgehend per E-Mail Ihre Freischalt-Daten " & _
    "zusammen mit der Rechnung zugesandt."
        '
        'Label_Pay1_1
        '
        Me.Label_Pay1_1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Pay1_1.ForeColor = System.Drawing.Color.DimGray
        Me.Label_Pay1_1.Location = New System.Drawing.Point(30, 110)
        Me.Label_Pay1_1.Name = "Label_Pay1_1"
        Me.Label_Pay1_1.Size = New System.Drawing.Size(697, 18)
        Me.Label_Pay1_1.TabIndex = 104
        Me.Label_Pay1_1.Text = "_¹... Sie erhalten per E-Mail zusammen mit der Auftragsbestätigung und den Zahlung" & _
    "sinformationen eine Vorab-Rechnung zugesandt."
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(15, 80)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(454, 17)
        Me.RadioButton3.TabIndex = 103
        Me.RadioButton3.Text = "_Die Lieferung erfolgt auf Rechnung (nur für registrierte Kunden bzw. nach Vereinb" & _
    "arung). ²"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(15, 55)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(352, 17)
        Me.RadioButton2.TabIndex = 102
        Me.RadioButton2.Text = "_Die Lieferung erfolgt gegen Vorkasse durch Bezahlung per PayPal. ¹"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(15, 30)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(338, 17)
        Me.RadioButton1.TabIndex = 101
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "_Die Lieferung erfolgt gegen Vorkasse durch Bank-Überweisung. ¹"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label_Payment
        '
        Me.Label_Payment.AutoSize = True
        Me.Label_Payment.BackColor = System.Drawing.Color.Transparent
        Me.Label_Payment.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Payment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Payment.Location = New System.Drawing.Point(10, 6)
        Me.Label_Payment.Name = "Label_Payment"
        Me.Label_Payment.Size = New System.Drawing.Size(204, 19)
        Me.Label_Payment.TabIndex = 100
        Me.Label_Payment.Text = "_Gewünschte Zahlungsweise"
        '
        'Panel_Misc
        '
        Me.Panel_Misc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Misc.Controls.Add(Me.TextBox_Remarks)
        Me.Panel_Misc.Controls.Add(Me.Panel_Remarks)
        Me.Panel_Misc.Controls.Add(Me.Panel_InfoMail)
        Me.Panel_Misc.Controls.Add(Me.Label_Misc)
        Me.Panel_Misc.Location = New System.Drawing.Point(0, 573)
        Me.Panel_Misc.Name = "Panel_Misc"
        Me.Panel_Misc.Size = New System.Drawing.Size(730, 120)
        Me.Panel_Misc.TabIndex = 21
        '
        'TextBox_Remarks
        '
        Me.TextBox_Remarks.BackColor = System.Drawing.Color.White
        Me.TextBox_Remarks.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Remarks.Location = New System.Drawing.Point(200, 57)
        Me.TextBox_Remarks.MaxLength = 500
        Me.TextBox_Remarks.Multiline = True
        Me.TextBox_Remarks.Name = "TextBox_Remarks"
        Me.TextBox_Remarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Remarks.Size = New System.Drawing.Size(519, 50)
        Me.TextBox_Remarks.TabIndex = 103
        Me.TextBox_Remarks.WordWrap = False
        '
        'Panel_Remarks
        '
        Me.Panel_Remarks.BackgroundImage = My.Resources.Resources.input_604x22
        Me.Panel_Remarks.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Remarks.Controls.Add(Me.Label_Remarks)
        Me.Panel_Remarks.Location = New System.Drawing.Point(10, 55)
        Me.Panel_Remarks.Name = "Panel_Remarks"
        Me.Panel_Remarks.Size = New System.Drawing.Size(710, 22)
        Me.Panel_Remarks.TabIndex = 102
        '
        'Label_Remarks
        '
        Me.Label_Remarks.BackColor = System.Drawing.Color.Transparent
        Me.Label_Remarks.ForeColor = System.Drawing.Color.Black
        Me.Label_Remarks.Location = New System.Drawing.Point(5, 2)
        Me.Label_Remarks.Name = "Label_Remarks"
        Me.Label_Remarks.Size = New System.Drawing.Size(185, 18)
        Me.Label_Remarks.TabIndex = 0
        Me.Label_Remarks.Text = "_Anmerkungen / Hinweise:"
        Me.Label_Remarks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_InfoMail
        '
        Me.Panel_InfoMail.BackColor = System.Drawing.Color.Transparent
        Me.Panel_InfoMail.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_InfoMail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_InfoMail.Controls.Add(Me.CheckBox_InfoMail)
        Me.Panel_InfoMail.Location = New System.Drawing.Point(10, 30)
        Me.Panel_InfoMail.Name = "Panel_InfoMail"
        Me.Panel_InfoMail.Size = New System.Drawing.Size(500, 22)
        Me.Panel_InfoMail.TabIndex = 101
        '
        'CheckBox_InfoMail
        '
        Me.CheckBox_InfoMail.AutoSize = True
        Me.CheckBox_InfoMail.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_InfoMail.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_InfoMail.Name = "CheckBox_InfoMail"
        Me.CheckBox_InfoMail.Size = New System.Drawing.Size(466, 17)
        Me.CheckBox_InfoMail.TabIndex = 1
        Me.CheckBox_InfoMail.Text = "_Ich möchte über Neuerscheinungen bzw. Updates von lormelin per e-mail informiert " & _
    "werden."
        Me.CheckBox_InfoMail.UseVisualStyleBackColor = False
        '
        'Label_Misc
        '
        Me.Label_Misc.AutoSize = True
        Me.Label_Misc.BackColor = System.Drawing.Color.Transparent
        Me.Label_Misc.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Misc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Misc.Location = New System.Drawing.Point(10, 6)
        Me.Label_Misc.Name = "Label_Misc"
        Me.Label_Misc.Size = New System.Drawing.Size(80, 19)
        Me.Label_Misc.TabIndex = 100
        Me.Label_Misc.Text = "_Sonstiges"
        '
        'Button_Cancel
        '
        Me.Button_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Cancel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Cancel.ForeColor = System.Drawing.Color.Black
        Me.Button_Cancel.Image = My.Resources.Resources.cancel_16
        Me.Button_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Cancel.Location = New System.Drawing.Point(606, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 6
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Orderform)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_PriceList)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_EMail)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 700)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(760, 44)
        Me.Panel_Buttonbar.TabIndex = 15
        '
        'Button_Orderform
        '
        Me.Button_Orderform.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Orderform.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Orderform.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Orderform.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Orderform.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Orderform.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Orderform.ForeColor = System.Drawing.Color.Black
        Me.Button_Orderform.Image = My.Resources.Resources.orderform_16
        Me.Button_Orderform.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Orderform.Location = New System.Drawing.Point(196, 9)
        Me.Button_Orderform.Name = "Button_Orderform"
        Me.Button_Orderform.Size = New System.Drawing.Size(180, 26)
        Me.Button_Orderform.TabIndex = 10
        Me.Button_Orderform.Text = "_Bestellformular"
        Me.Button_Orderform.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Orderform.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Orderform.UseVisualStyleBackColor = False
        '
        'Button_PriceList
        '
        Me.Button_PriceList.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_PriceList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_PriceList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_PriceList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_PriceList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_PriceList.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_PriceList.ForeColor = System.Drawing.Color.Black
        Me.Button_PriceList.Image = My.Resources.Resources.euro_16
        Me.Button_PriceList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PriceList.Location = New System.Drawing.Point(10, 9)
        Me.Button_PriceList.Name = "Button_PriceList"
        Me.Button_PriceList.Size = New System.Drawing.Size(180, 26)
        Me.Button_PriceList.TabIndex = 9
        Me.Button_PriceList.Text = "_Preisliste (online)"
        Me.Button_PriceList.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_PriceList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PriceList.UseVisualStyleBackColor = False
        '
        'Button_EMail
        '
        Me.Button_EMail.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_EMail.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_EMail.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_EMail.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_EMail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_EMail.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_EMail.ForeColor = System.Drawing.Color.Black
        Me.Button_EMail.Image = My.Resources.Resources.email_16
        Me.Button_EMail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_EMail.Location = New System.Drawing.Point(382, 9)
        Me.Button_EMail.Name = "Button_EMail"
        Me.Button_EMail.Size = New System.Drawing.Size(180, 26)
        Me.Button_EMail.TabIndex = 7
        Me.Button_EMail.Text = "_e-mail erstellen"
        Me.Button_EMail.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_EMail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_EMail.UseVisualStyleBackColor = False
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(760, 38)
        Me.Panel_Head.TabIndex = 16
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(164, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_BESTELLASSISTENT"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.orderassistant_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(638, 750)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 47
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'frm_sysalio_orderform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(741, 783)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Misc)
        Me.Controls.Add(Me.Panel_Payment)
        Me.Controls.Add(Me.Panel_CustomerData)
        Me.Controls.Add(Me.Panel_Order)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_orderform"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_sysalio_orderform"
        Me.Panel_Order.ResumeLayout(False)
        Me.Panel_Order.PerformLayout()
        Me.Panel_Request.ResumeLayout(False)
        Me.Panel_Request.PerformLayout()
        Me.Panel_Discount.ResumeLayout(False)
        Me.Panel_Promo.ResumeLayout(False)
        Me.Panel_Promo.PerformLayout()
        Me.Panel_Price_Total.ResumeLayout(False)
        Me.Panel_Price_U.ResumeLayout(False)
        Me.Panel_Order_U.ResumeLayout(False)
        Me.Panel_Order_U.PerformLayout()
        Me.Panel_Price_L.ResumeLayout(False)
        Me.Panel_Order_L.ResumeLayout(False)
        Me.Panel_Order_L.PerformLayout()
        Me.Panel_CustomerData.ResumeLayout(False)
        Me.Panel_CustomerData.PerformLayout()
        Me.Panel_Register.ResumeLayout(False)
        Me.Panel_Register.PerformLayout()
        Me.Panel_EMail.ResumeLayout(False)
        Me.Panel_EMail.PerformLayout()
        Me.Panel_Country.ResumeLayout(False)
        Me.Panel_Country.PerformLayout()
        Me.Panel_Address.ResumeLayout(False)
        Me.Panel_Address.PerformLayout()
        Me.Panel_Street.ResumeLayout(False)
        Me.Panel_Street.PerformLayout()
        Me.Panel_Name.ResumeLayout(False)
        Me.Panel_Name.PerformLayout()
        Me.Panel_CusNo.ResumeLayout(False)
        Me.Panel_Company.ResumeLayout(False)
        Me.Panel_Company.PerformLayout()
        Me.Panel_Payment.ResumeLayout(False)
        Me.Panel_Payment.PerformLayout()
        Me.Panel_Misc.ResumeLayout(False)
        Me.Panel_Misc.PerformLayout()
        Me.Panel_Remarks.ResumeLayout(False)
        Me.Panel_InfoMail.ResumeLayout(False)
        Me.Panel_InfoMail.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Order As System.Windows.Forms.Panel
    Friend WithEvents Label_Order As System.Windows.Forms.Label
    Friend WithEvents Panel_CustomerData As System.Windows.Forms.Panel
    Friend WithEvents Label_CustomerData As System.Windows.Forms.Label
    Friend WithEvents Panel_Payment As System.Windows.Forms.Panel
    Friend WithEvents Label_Payment As System.Windows.Forms.Label
    Friend WithEvents Panel_Misc As System.Windows.Forms.Panel
    Friend WithEvents Label_Misc As System.Windows.Forms.Label
    Friend WithEvents Panel_Order_L As System.Windows.Forms.Panel
    Friend WithEvents Label_Order_L2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_L As System.Windows.Forms.TextBox
    Friend WithEvents Label_Order_L1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Price_L As System.Windows.Forms.Panel
    Friend WithEvents Label_Price_L As System.Windows.Forms.Label
    Friend WithEvents Label_Unit_Price_L As System.Windows.Forms.Label
    Friend WithEvents Label_R_Price_L As System.Windows.Forms.Label
    Friend WithEvents Panel_Price_Total As System.Windows.Forms.Panel
    Friend WithEvents Label_Price_Total As System.Windows.Forms.Label
    Friend WithEvents Label_Unit_Price_Total As System.Windows.Forms.Label
    Friend WithEvents Label_R_Price_Total As System.Windows.Forms.Label
    Friend WithEvents Panel_Price_U As System.Windows.Forms.Panel
    Friend WithEvents Label_Price_U As System.Windows.Forms.Label
    Friend WithEvents Label_Unit_Price_U As System.Windows.Forms.Label
    Friend WithEvents Label_R_Price_U As System.Windows.Forms.Label
    Friend WithEvents Panel_Order_U As System.Windows.Forms.Panel
    Friend WithEvents Label_Order_U2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_U As System.Windows.Forms.TextBox
    Friend WithEvents Label_Order_U1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Company As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Company As System.Windows.Forms.TextBox
    Friend WithEvents Label_Company As System.Windows.Forms.Label
    Friend WithEvents Panel_CusNo As System.Windows.Forms.Panel
    Friend WithEvents Label_CusNo As System.Windows.Forms.Label
    Friend WithEvents Label_R_CusNo As System.Windows.Forms.Label
    Friend WithEvents Panel_Name As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Title As System.Windows.Forms.TextBox
    Friend WithEvents Label_Name As System.Windows.Forms.Label
    Friend WithEvents TextBox_Surname As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_FirstName As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Address As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Place As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_ZIP_Code As System.Windows.Forms.TextBox
    Friend WithEvents Label_Address As System.Windows.Forms.Label
    Friend WithEvents Panel_Street As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Street As System.Windows.Forms.TextBox
    Friend WithEvents Label_Street As System.Windows.Forms.Label
    Friend WithEvents Panel_Register As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Register As System.Windows.Forms.TextBox
    Friend WithEvents Label_Register As System.Windows.Forms.Label
    Friend WithEvents Panel_EMail As System.Windows.Forms.Panel
    Friend WithEvents TextBox_EMail As System.Windows.Forms.TextBox
    Friend WithEvents Label_EMail As System.Windows.Forms.Label
    Friend WithEvents Panel_Country As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Country As System.Windows.Forms.TextBox
    Friend WithEvents Label_Country As System.Windows.Forms.Label
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label_Pay2_1 As System.Windows.Forms.Label
    Friend WithEvents Label_Pay1_2 As System.Windows.Forms.Label
    Friend WithEvents Label_Pay1_1 As System.Windows.Forms.Label
    Friend WithEvents Panel_InfoMail As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_InfoMail As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_Remarks As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Remarks As System.Windows.Forms.Panel
    Friend WithEvents Label_Remarks As System.Windows.Forms.Label
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents Panel_Promo As System.Windows.Forms.Panel
    Friend WithEvents TextBox_Promo As System.Windows.Forms.TextBox
    Friend WithEvents Label_Promo As System.Windows.Forms.Label
    Friend WithEvents Panel_Discount As System.Windows.Forms.Panel
    Friend WithEvents Label_Discount As System.Windows.Forms.Label
    Friend WithEvents Label_Unit_Price_Discount As System.Windows.Forms.Label
    Friend WithEvents Label_R_Discount As System.Windows.Forms.Label
    Friend WithEvents Button_CheckPromo As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel_Request As System.Windows.Forms.Panel
    Friend WithEvents Label_Request2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Request As System.Windows.Forms.TextBox
    Friend WithEvents Label_Request1 As System.Windows.Forms.Label
    Friend WithEvents Label_Info_CalnoVia As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sysalio_settings_sfp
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_sysalio_settings_sfp))
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.Button_Calc = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Panel_General = New System.Windows.Forms.Panel()
        Me.Panel_ClampAdd_General = New System.Windows.Forms.Panel()
        Me.Panel_IgnoreClampAdd = New System.Windows.Forms.Panel()
        Me.PictureBox_Info_IgnoreClampAdd = New System.Windows.Forms.PictureBox()
        Me.CheckBox_IgnoreClampAdd = New System.Windows.Forms.CheckBox()
        Me.Label_DivClamp = New System.Windows.Forms.Label()
        Me.Panel_ClampAdd = New System.Windows.Forms.Panel()
        Me.PictureBox_ClampAdd_global = New System.Windows.Forms.PictureBox()
        Me.ULabel_ClampAdd = New System.Windows.Forms.Label()
        Me.TextBox_ClampAdd = New System.Windows.Forms.TextBox()
        Me.Label_ClampAdd = New System.Windows.Forms.Label()
        Me.RadioButton_ClampAdd2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_ClampAdd1 = New System.Windows.Forms.RadioButton()
        Me.Panel_UseClampAdd = New System.Windows.Forms.Panel()
        Me.CheckBox_UseClampAdd = New System.Windows.Forms.CheckBox()
        Me.PictureBox_ClampAdd = New System.Windows.Forms.PictureBox()
        Me.Label_ClampAdd_Head = New System.Windows.Forms.Label()
        Me.Panel_CCMode_General = New System.Windows.Forms.Panel()
        Me.RadioButton_CC3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_CC4 = New System.Windows.Forms.RadioButton()
        Me.Label_Div3 = New System.Windows.Forms.Label()
        Me.Label_CCMode_General = New System.Windows.Forms.Label()
        Me.RadioButton_CC2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_CC1 = New System.Windows.Forms.RadioButton()
        Me.Panel_ShowSettingsSFP_General = New System.Windows.Forms.Panel()
        Me.Label_ShowSettingsSFP_General = New System.Windows.Forms.Label()
        Me.Panel_ShowSettingsSFP = New System.Windows.Forms.Panel()
        Me.CheckBox_ShowSettingsSFP = New System.Windows.Forms.CheckBox()
        Me.Panel_EndAdd_General = New System.Windows.Forms.Panel()
        Me.RadioButton_EndAdd2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_EndAdd1 = New System.Windows.Forms.RadioButton()
        Me.Panel_EndAdd = New System.Windows.Forms.Panel()
        Me.PictureBox_EndAdd_global = New System.Windows.Forms.PictureBox()
        Me.ULabel_EndAdd = New System.Windows.Forms.Label()
        Me.TextBox_EndAdd = New System.Windows.Forms.TextBox()
        Me.Label_EndAdd = New System.Windows.Forms.Label()
        Me.PictureBox_EndAdd = New System.Windows.Forms.PictureBox()
        Me.Label_Div2 = New System.Windows.Forms.Label()
        Me.Label_EndAdd_General = New System.Windows.Forms.Label()
        Me.Panel_UseEndAdd = New System.Windows.Forms.Panel()
        Me.CheckBox_UseEndAdd = New System.Windows.Forms.CheckBox()
        Me.Panel_CutAdd_General = New System.Windows.Forms.Panel()
        Me.PictureBox_CutAdd = New System.Windows.Forms.PictureBox()
        Me.Label_Div1 = New System.Windows.Forms.Label()
        Me.Label_CutAdd_General = New System.Windows.Forms.Label()
        Me.Panel_CutAdd = New System.Windows.Forms.Panel()
        Me.PictureBox_CutAdd_global = New System.Windows.Forms.PictureBox()
        Me.ULabel_CutAdd = New System.Windows.Forms.Label()
        Me.TextBox_CutAdd = New System.Windows.Forms.TextBox()
        Me.Label_CutAdd = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label_General = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel_LL_Options = New System.Windows.Forms.Panel()
        Me.RadioButton_LL4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_LL8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_LL10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_LL18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_LL15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_LL5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_LL_User = New System.Windows.Forms.RadioButton()
        Me.RadioButton_LL12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_LL6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_LL3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_LL2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_LL1 = New System.Windows.Forms.RadioButton()
        Me.Label_Length_Available = New System.Windows.Forms.Label()
        Me.Panel_LL = New System.Windows.Forms.Panel()
        Me.CheckBox_LL_4000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_8000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_10000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_18000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_15000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_5000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_User = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_12000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_6000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_3000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_2000 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LL_1000 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        Me.Panel_General.SuspendLayout()
        Me.Panel_ClampAdd_General.SuspendLayout()
        Me.Panel_IgnoreClampAdd.SuspendLayout()
        CType(Me.PictureBox_Info_IgnoreClampAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ClampAdd.SuspendLayout()
        CType(Me.PictureBox_ClampAdd_global, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_UseClampAdd.SuspendLayout()
        CType(Me.PictureBox_ClampAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_CCMode_General.SuspendLayout()
        Me.Panel_ShowSettingsSFP_General.SuspendLayout()
        Me.Panel_ShowSettingsSFP.SuspendLayout()
        Me.Panel_EndAdd_General.SuspendLayout()
        Me.Panel_EndAdd.SuspendLayout()
        CType(Me.PictureBox_EndAdd_global, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_EndAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_UseEndAdd.SuspendLayout()
        Me.Panel_CutAdd_General.SuspendLayout()
        CType(Me.PictureBox_CutAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_CutAdd.SuspendLayout()
        CType(Me.PictureBox_CutAdd_global, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel_LL_Options.SuspendLayout()
        Me.Panel_LL.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(774, 38)
        Me.Panel_Head.TabIndex = 15
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(301, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_EINSTELLUNGEN FÜR NORMPROFILE"
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.settings_sfp_32
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(588, 770)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 68
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Calc)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 720)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(774, 44)
        Me.Panel_Buttonbar.TabIndex = 67
        '
        'Button_Calc
        '
        Me.Button_Calc.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Calc.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Calc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Calc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Calc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Calc.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Calc.ForeColor = System.Drawing.Color.Black
        Me.Button_Calc.Image = My.Resources.Resources.calc_16
        Me.Button_Calc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Calc.Location = New System.Drawing.Point(157, 9)
        Me.Button_Calc.Name = "Button_Calc"
        Me.Button_Calc.Size = New System.Drawing.Size(116, 26)
        Me.Button_Calc.TabIndex = 8
        Me.Button_Calc.TabStop = False
        Me.Button_Calc.Text = "_Berechnung"
        Me.Button_Calc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Calc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Calc.UseVisualStyleBackColor = False
        '
        'Button_Apply
        '
        Me.Button_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Apply.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Apply.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Apply.ForeColor = System.Drawing.Color.Black
        Me.Button_Apply.Image = My.Resources.Resources.accept_16
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(279, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 7
        Me.Button_Apply.TabStop = False
        Me.Button_Apply.Text = "_Übernehmen"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Apply.UseVisualStyleBackColor = False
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
        Me.Button_Cancel.Location = New System.Drawing.Point(400, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 6
        Me.Button_Cancel.TabStop = False
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Panel_General
        '
        Me.Panel_General.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_General.Controls.Add(Me.Panel_ClampAdd_General)
        Me.Panel_General.Controls.Add(Me.Panel_CCMode_General)
        Me.Panel_General.Controls.Add(Me.Panel_ShowSettingsSFP_General)
        Me.Panel_General.Controls.Add(Me.Panel_EndAdd_General)
        Me.Panel_General.Controls.Add(Me.Panel_CutAdd_General)
        Me.Panel_General.Controls.Add(Me.Label_General)
        Me.Panel_General.Location = New System.Drawing.Point(0, 39)
        Me.Panel_General.Name = "Panel_General"
        Me.Panel_General.Size = New System.Drawing.Size(520, 669)
        Me.Panel_General.TabIndex = 69
        '
        'Panel_ClampAdd_General
        '
        Me.Panel_ClampAdd_General.Controls.Add(Me.Panel_IgnoreClampAdd)
        Me.Panel_ClampAdd_General.Controls.Add(Me.Label_DivClamp)
        Me.Panel_ClampAdd_General.Controls.Add(Me.Panel_ClampAdd)
        Me.Panel_ClampAdd_General.Controls.Add(Me.RadioButton_ClampAdd2)
        Me.Panel_ClampAdd_General.Controls.Add(Me.RadioButton_ClampAdd1)
        Me.Panel_ClampAdd_General.Controls.Add(Me.Panel_UseClampAdd)
        Me.Panel_ClampAdd_General.Controls.Add(Me.PictureBox_ClampAdd)
        Me.Panel_ClampAdd_General.Controls.Add(Me.Label_ClampAdd_Head)
        Me.Panel_ClampAdd_General.Location = New System.Drawing.Point(0, 422)
        Me.Panel_ClampAdd_General.Name = "Panel_ClampAdd_General"
        Me.Panel_ClampAdd_General.Size = New System.Drawing.Size(520, 175)
        Me.Panel_ClampAdd_General.TabIndex = 111
        '
        'Panel_IgnoreClampAdd
        '
        Me.Panel_IgnoreClampAdd.BackColor = System.Drawing.Color.Transparent
        Me.Panel_IgnoreClampAdd.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_IgnoreClampAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_IgnoreClampAdd.Controls.Add(Me.PictureBox_Info_IgnoreClampAdd)
        Me.Panel_IgnoreClampAdd.Controls.Add(Me.CheckBox_IgnoreClampAdd)
        Me.Panel_IgnoreClampAdd.Location = New System.Drawing.Point(10, 140)
        Me.Panel_IgnoreClampAdd.Name = "Panel_IgnoreClampAdd"
        Me.Panel_IgnoreClampAdd.Size = New System.Drawing.Size(500, 22)
        Me.Panel_IgnoreClampAdd.TabIndex = 117
        '
        'PictureBox_Info_IgnoreClampAdd
        '
        Me.PictureBox_Info_IgnoreClampAdd.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Info_IgnoreClampAdd.Image = My.Resources.Resources.info_16
        Me.PictureBox_Info_IgnoreClampAdd.Location = New System.Drawing.Point(481, 3)
        Me.PictureBox_Info_IgnoreClampAdd.Name = "PictureBox_Info_IgnoreClampAdd"
        Me.PictureBox_Info_IgnoreClampAdd.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Info_IgnoreClampAdd.TabIndex = 33
        Me.PictureBox_Info_IgnoreClampAdd.TabStop = False
        '
        'CheckBox_IgnoreClampAdd
        '
        Me.CheckBox_IgnoreClampAdd.AutoSize = True
        Me.CheckBox_IgnoreClampAdd.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_IgnoreClampAdd.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_IgnoreClampAdd.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_IgnoreClampAdd.Name = "CheckBox_IgnoreClampAdd"
        Me.CheckBox_IgnoreClampAdd.Size = New System.Drawing.Size(355, 17)
        Me.CheckBox_IgnoreClampAdd.TabIndex = 1
        Me.CheckBox_IgnoreClampAdd.Text = "_bei unzureichender Klemmlänge diese bei der Berechnung ignorieren"
        Me.CheckBox_IgnoreClampAdd.UseVisualStyleBackColor = False
        '
        'Label_DivClamp
        '
        Me.Label_DivClamp.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_DivClamp.Location = New System.Drawing.Point(0, 170)
        Me.Label_DivClamp.Name = "Label_DivClamp"
        Me.Label_DivClamp.Size = New System.Drawing.Size(520, 1)
        Me.Label_DivClamp.TabIndex = 116
        '
        'Panel_ClampAdd
        '
        Me.Panel_ClampAdd.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_ClampAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_ClampAdd.Controls.Add(Me.PictureBox_ClampAdd_global)
        Me.Panel_ClampAdd.Controls.Add(Me.ULabel_ClampAdd)
        Me.Panel_ClampAdd.Controls.Add(Me.TextBox_ClampAdd)
        Me.Panel_ClampAdd.Controls.Add(Me.Label_ClampAdd)
        Me.Panel_ClampAdd.Location = New System.Drawing.Point(55, 113)
        Me.Panel_ClampAdd.Name = "Panel_ClampAdd"
        Me.Panel_ClampAdd.Size = New System.Drawing.Size(400, 22)
        Me.Panel_ClampAdd.TabIndex = 115
        '
        'PictureBox_ClampAdd_global
        '
        Me.PictureBox_ClampAdd_global.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_ClampAdd_global.Image = My.Resources.Resources.global_value_16
        Me.PictureBox_ClampAdd_global.Location = New System.Drawing.Point(381, 3)
        Me.PictureBox_ClampAdd_global.Name = "PictureBox_ClampAdd_global"
        Me.PictureBox_ClampAdd_global.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_ClampAdd_global.TabIndex = 35
        Me.PictureBox_ClampAdd_global.TabStop = False
        '
        'ULabel_ClampAdd
        '
        Me.ULabel_ClampAdd.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_ClampAdd.ForeColor = System.Drawing.Color.Black
        Me.ULabel_ClampAdd.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_ClampAdd.Name = "ULabel_ClampAdd"
        Me.ULabel_ClampAdd.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_ClampAdd.TabIndex = 2
        Me.ULabel_ClampAdd.Text = "mm"
        Me.ULabel_ClampAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_ClampAdd
        '
        Me.TextBox_ClampAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_ClampAdd.ForeColor = System.Drawing.Color.Black
        Me.TextBox_ClampAdd.Location = New System.Drawing.Point(250, 1)
        Me.TextBox_ClampAdd.MaxLength = 255
        Me.TextBox_ClampAdd.Name = "TextBox_ClampAdd"
        Me.TextBox_ClampAdd.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_ClampAdd.TabIndex = 6
        Me.TextBox_ClampAdd.Text = "0"
        Me.TextBox_ClampAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_ClampAdd.WordWrap = False
        '
        'Label_ClampAdd
        '
        Me.Label_ClampAdd.BackColor = System.Drawing.Color.Transparent
        Me.Label_ClampAdd.ForeColor = System.Drawing.Color.Black
        Me.Label_ClampAdd.Location = New System.Drawing.Point(5, 2)
        Me.Label_ClampAdd.Name = "Label_ClampAdd"
        Me.Label_ClampAdd.Size = New System.Drawing.Size(245, 18)
        Me.Label_ClampAdd.TabIndex = 0
        Me.Label_ClampAdd.Text = "_globale Klemmlänge:"
        Me.Label_ClampAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadioButton_ClampAdd2
        '
        Me.RadioButton_ClampAdd2.AutoSize = True
        Me.RadioButton_ClampAdd2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_ClampAdd2.Location = New System.Drawing.Point(35, 90)
        Me.RadioButton_ClampAdd2.Name = "RadioButton_ClampAdd2"
        Me.RadioButton_ClampAdd2.Size = New System.Drawing.Size(319, 17)
        Me.RadioButton_ClampAdd2.TabIndex = 113
        Me.RadioButton_ClampAdd2.Text = "_global die gleiche Klemmlänge für alle Normprofile verwenden"
        Me.RadioButton_ClampAdd2.UseVisualStyleBackColor = True
        '
        'RadioButton_ClampAdd1
        '
        Me.RadioButton_ClampAdd1.AutoSize = True
        Me.RadioButton_ClampAdd1.Checked = True
        Me.RadioButton_ClampAdd1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_ClampAdd1.Location = New System.Drawing.Point(35, 68)
        Me.RadioButton_ClampAdd1.Name = "RadioButton_ClampAdd1"
        Me.RadioButton_ClampAdd1.Size = New System.Drawing.Size(296, 17)
        Me.RadioButton_ClampAdd1.TabIndex = 114
        Me.RadioButton_ClampAdd1.TabStop = True
        Me.RadioButton_ClampAdd1.Text = "_die jeweils individuell hinterlegte Klemmlänge verwenden"
        Me.RadioButton_ClampAdd1.UseVisualStyleBackColor = True
        '
        'Panel_UseClampAdd
        '
        Me.Panel_UseClampAdd.BackColor = System.Drawing.Color.Transparent
        Me.Panel_UseClampAdd.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_UseClampAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_UseClampAdd.Controls.Add(Me.CheckBox_UseClampAdd)
        Me.Panel_UseClampAdd.Location = New System.Drawing.Point(10, 40)
        Me.Panel_UseClampAdd.Name = "Panel_UseClampAdd"
        Me.Panel_UseClampAdd.Size = New System.Drawing.Size(500, 22)
        Me.Panel_UseClampAdd.TabIndex = 112
        '
        'CheckBox_UseClampAdd
        '
        Me.CheckBox_UseClampAdd.AutoSize = True
        Me.CheckBox_UseClampAdd.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_UseClampAdd.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_UseClampAdd.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_UseClampAdd.Name = "CheckBox_UseClampAdd"
        Me.CheckBox_UseClampAdd.Size = New System.Drawing.Size(419, 17)
        Me.CheckBox_UseClampAdd.TabIndex = 1
        Me.CheckBox_UseClampAdd.Text = "_Klemmlänge bei der Berechnung berücksichtigen (wird danach Teil der Restlänge)"
        Me.CheckBox_UseClampAdd.UseVisualStyleBackColor = False
        '
        'PictureBox_ClampAdd
        '
        Me.PictureBox_ClampAdd.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_ClampAdd.Image = My.Resources.Resources.clampadd_32
        Me.PictureBox_ClampAdd.Location = New System.Drawing.Point(478, 4)
        Me.PictureBox_ClampAdd.Name = "PictureBox_ClampAdd"
        Me.PictureBox_ClampAdd.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_ClampAdd.TabIndex = 111
        Me.PictureBox_ClampAdd.TabStop = False
        '
        'Label_ClampAdd_Head
        '
        Me.Label_ClampAdd_Head.AutoSize = True
        Me.Label_ClampAdd_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_ClampAdd_Head.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ClampAdd_Head.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_ClampAdd_Head.Location = New System.Drawing.Point(10, 12)
        Me.Label_ClampAdd_Head.Name = "Label_ClampAdd_Head"
        Me.Label_ClampAdd_Head.Size = New System.Drawing.Size(246, 18)
        Me.Label_ClampAdd_Head.TabIndex = 99
        Me.Label_ClampAdd_Head.Text = "_Klemmlänge (Mindest-Einspannmaß)"
        '
        'Panel_CCMode_General
        '
        Me.Panel_CCMode_General.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_CCMode_General.Controls.Add(Me.RadioButton_CC3)
        Me.Panel_CCMode_General.Controls.Add(Me.RadioButton_CC4)
        Me.Panel_CCMode_General.Controls.Add(Me.Label_Div3)
        Me.Panel_CCMode_General.Controls.Add(Me.Label_CCMode_General)
        Me.Panel_CCMode_General.Controls.Add(Me.RadioButton_CC2)
        Me.Panel_CCMode_General.Controls.Add(Me.RadioButton_CC1)
        Me.Panel_CCMode_General.Location = New System.Drawing.Point(0, 30)
        Me.Panel_CCMode_General.Name = "Panel_CCMode_General"
        Me.Panel_CCMode_General.Size = New System.Drawing.Size(520, 122)
        Me.Panel_CCMode_General.TabIndex = 110
        '
        'RadioButton_CC3
        '
        Me.RadioButton_CC3.AutoSize = True
        Me.RadioButton_CC3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_CC3.Location = New System.Drawing.Point(14, 70)
        Me.RadioButton_CC3.Name = "RadioButton_CC3"
        Me.RadioButton_CC3.Size = New System.Drawing.Size(470, 17)
        Me.RadioButton_CC3.TabIndex = 110
        Me.RadioButton_CC3.Text = "_eine globale Lieferlänge auswählen (falls nicht vorhanden, wird die nächstgrößer" & _
            "e verwendet)"
        Me.RadioButton_CC3.UseVisualStyleBackColor = True
        '
        'RadioButton_CC4
        '
        Me.RadioButton_CC4.AutoSize = True
        Me.RadioButton_CC4.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_CC4.Location = New System.Drawing.Point(14, 90)
        Me.RadioButton_CC4.Name = "RadioButton_CC4"
        Me.RadioButton_CC4.Size = New System.Drawing.Size(498, 17)
        Me.RadioButton_CC4.TabIndex = 109
        Me.RadioButton_CC4.Text = "_global 2 Lieferlängen auswählen, die jeweils effizientere wird ausgegeben ( läng" & _
            "ste, falls nicht vorh.)"
        Me.RadioButton_CC4.UseVisualStyleBackColor = True
        '
        'Label_Div3
        '
        Me.Label_Div3.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div3.Location = New System.Drawing.Point(0, 117)
        Me.Label_Div3.Name = "Label_Div3"
        Me.Label_Div3.Size = New System.Drawing.Size(520, 1)
        Me.Label_Div3.TabIndex = 108
        '
        'Label_CCMode_General
        '
        Me.Label_CCMode_General.AutoSize = True
        Me.Label_CCMode_General.BackColor = System.Drawing.Color.Transparent
        Me.Label_CCMode_General.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CCMode_General.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_CCMode_General.Location = New System.Drawing.Point(10, 6)
        Me.Label_CCMode_General.Name = "Label_CCMode_General"
        Me.Label_CCMode_General.Size = New System.Drawing.Size(369, 18)
        Me.Label_CCMode_General.TabIndex = 97
        Me.Label_CCMode_General.Text = "_Berechnungsvariante - Berücksichtigung von Lieferlängen"
        '
        'RadioButton_CC2
        '
        Me.RadioButton_CC2.AutoSize = True
        Me.RadioButton_CC2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_CC2.Location = New System.Drawing.Point(14, 50)
        Me.RadioButton_CC2.Name = "RadioButton_CC2"
        Me.RadioButton_CC2.Size = New System.Drawing.Size(478, 17)
        Me.RadioButton_CC2.TabIndex = 0
        Me.RadioButton_CC2.Text = "_nur die jeweils längste mögliche Lieferlänge (benutzerdefinierte Lieferlänge hat" & _
            " jedoch Vorrang) "
        Me.RadioButton_CC2.UseVisualStyleBackColor = True
        '
        'RadioButton_CC1
        '
        Me.RadioButton_CC1.AutoSize = True
        Me.RadioButton_CC1.Checked = True
        Me.RadioButton_CC1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_CC1.Location = New System.Drawing.Point(14, 30)
        Me.RadioButton_CC1.Name = "RadioButton_CC1"
        Me.RadioButton_CC1.Size = New System.Drawing.Size(312, 17)
        Me.RadioButton_CC1.TabIndex = 28
        Me.RadioButton_CC1.TabStop = True
        Me.RadioButton_CC1.Text = "_nur die jeweils längste mögliche Lieferlänge berücksichtigen"
        Me.RadioButton_CC1.UseVisualStyleBackColor = True
        '
        'Panel_ShowSettingsSFP_General
        '
        Me.Panel_ShowSettingsSFP_General.Controls.Add(Me.Label_ShowSettingsSFP_General)
        Me.Panel_ShowSettingsSFP_General.Controls.Add(Me.Panel_ShowSettingsSFP)
        Me.Panel_ShowSettingsSFP_General.Location = New System.Drawing.Point(0, 597)
        Me.Panel_ShowSettingsSFP_General.Name = "Panel_ShowSettingsSFP_General"
        Me.Panel_ShowSettingsSFP_General.Size = New System.Drawing.Size(520, 72)
        Me.Panel_ShowSettingsSFP_General.TabIndex = 109
        '
        'Label_ShowSettingsSFP_General
        '
        Me.Label_ShowSettingsSFP_General.AutoSize = True
        Me.Label_ShowSettingsSFP_General.BackColor = System.Drawing.Color.Transparent
        Me.Label_ShowSettingsSFP_General.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ShowSettingsSFP_General.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_ShowSettingsSFP_General.Location = New System.Drawing.Point(10, 12)
        Me.Label_ShowSettingsSFP_General.Name = "Label_ShowSettingsSFP_General"
        Me.Label_ShowSettingsSFP_General.Size = New System.Drawing.Size(200, 18)
        Me.Label_ShowSettingsSFP_General.TabIndex = 98
        Me.Label_ShowSettingsSFP_General.Text = "_Einstellungen für Normprofile"
        '
        'Panel_ShowSettingsSFP
        '
        Me.Panel_ShowSettingsSFP.BackColor = System.Drawing.Color.Transparent
        Me.Panel_ShowSettingsSFP.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_ShowSettingsSFP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_ShowSettingsSFP.Controls.Add(Me.CheckBox_ShowSettingsSFP)
        Me.Panel_ShowSettingsSFP.Location = New System.Drawing.Point(10, 40)
        Me.Panel_ShowSettingsSFP.Name = "Panel_ShowSettingsSFP"
        Me.Panel_ShowSettingsSFP.Size = New System.Drawing.Size(500, 22)
        Me.Panel_ShowSettingsSFP.TabIndex = 7
        '
        'CheckBox_ShowSettingsSFP
        '
        Me.CheckBox_ShowSettingsSFP.AutoSize = True
        Me.CheckBox_ShowSettingsSFP.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_ShowSettingsSFP.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_ShowSettingsSFP.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_ShowSettingsSFP.Name = "CheckBox_ShowSettingsSFP"
        Me.CheckBox_ShowSettingsSFP.Size = New System.Drawing.Size(251, 17)
        Me.CheckBox_ShowSettingsSFP.TabIndex = 1
        Me.CheckBox_ShowSettingsSFP.Text = "_dieses Fenster vor jeder Berechnung anzeigen"
        Me.CheckBox_ShowSettingsSFP.UseVisualStyleBackColor = False
        '
        'Panel_EndAdd_General
        '
        Me.Panel_EndAdd_General.Controls.Add(Me.RadioButton_EndAdd2)
        Me.Panel_EndAdd_General.Controls.Add(Me.RadioButton_EndAdd1)
        Me.Panel_EndAdd_General.Controls.Add(Me.Panel_EndAdd)
        Me.Panel_EndAdd_General.Controls.Add(Me.PictureBox_EndAdd)
        Me.Panel_EndAdd_General.Controls.Add(Me.Label_Div2)
        Me.Panel_EndAdd_General.Controls.Add(Me.Label_EndAdd_General)
        Me.Panel_EndAdd_General.Controls.Add(Me.Panel_UseEndAdd)
        Me.Panel_EndAdd_General.Location = New System.Drawing.Point(0, 272)
        Me.Panel_EndAdd_General.Name = "Panel_EndAdd_General"
        Me.Panel_EndAdd_General.Size = New System.Drawing.Size(520, 150)
        Me.Panel_EndAdd_General.TabIndex = 108
        '
        'RadioButton_EndAdd2
        '
        Me.RadioButton_EndAdd2.AutoSize = True
        Me.RadioButton_EndAdd2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_EndAdd2.Location = New System.Drawing.Point(35, 90)
        Me.RadioButton_EndAdd2.Name = "RadioButton_EndAdd2"
        Me.RadioButton_EndAdd2.Size = New System.Drawing.Size(410, 17)
        Me.RadioButton_EndAdd2.TabIndex = 117
        Me.RadioButton_EndAdd2.Text = "_global den gleichen Zuschlag für das Stangen-Ende aller Normprofile verwenden"
        Me.RadioButton_EndAdd2.UseVisualStyleBackColor = True
        '
        'RadioButton_EndAdd1
        '
        Me.RadioButton_EndAdd1.AutoSize = True
        Me.RadioButton_EndAdd1.Checked = True
        Me.RadioButton_EndAdd1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_EndAdd1.Location = New System.Drawing.Point(35, 68)
        Me.RadioButton_EndAdd1.Name = "RadioButton_EndAdd1"
        Me.RadioButton_EndAdd1.Size = New System.Drawing.Size(399, 17)
        Me.RadioButton_EndAdd1.TabIndex = 118
        Me.RadioButton_EndAdd1.TabStop = True
        Me.RadioButton_EndAdd1.Text = "_den jeweils individuell hinterlegten Zuschlag für das Stangen-Ende verwenden"
        Me.RadioButton_EndAdd1.UseVisualStyleBackColor = True
        '
        'Panel_EndAdd
        '
        Me.Panel_EndAdd.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_EndAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_EndAdd.Controls.Add(Me.PictureBox_EndAdd_global)
        Me.Panel_EndAdd.Controls.Add(Me.ULabel_EndAdd)
        Me.Panel_EndAdd.Controls.Add(Me.TextBox_EndAdd)
        Me.Panel_EndAdd.Controls.Add(Me.Label_EndAdd)
        Me.Panel_EndAdd.Location = New System.Drawing.Point(55, 113)
        Me.Panel_EndAdd.Name = "Panel_EndAdd"
        Me.Panel_EndAdd.Size = New System.Drawing.Size(400, 22)
        Me.Panel_EndAdd.TabIndex = 116
        '
        'PictureBox_EndAdd_global
        '
        Me.PictureBox_EndAdd_global.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_EndAdd_global.Image = My.Resources.Resources.global_value_16
        Me.PictureBox_EndAdd_global.Location = New System.Drawing.Point(381, 3)
        Me.PictureBox_EndAdd_global.Name = "PictureBox_EndAdd_global"
        Me.PictureBox_EndAdd_global.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_EndAdd_global.TabIndex = 35
        Me.PictureBox_EndAdd_global.TabStop = False
        '
        'ULabel_EndAdd
        '
        Me.ULabel_EndAdd.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_EndAdd.ForeColor = System.Drawing.Color.Black
        Me.ULabel_EndAdd.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_EndAdd.Name = "ULabel_EndAdd"
        Me.ULabel_EndAdd.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_EndAdd.TabIndex = 2
        Me.ULabel_EndAdd.Text = "mm"
        Me.ULabel_EndAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_EndAdd
        '
        Me.TextBox_EndAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_EndAdd.ForeColor = System.Drawing.Color.Black
        Me.TextBox_EndAdd.Location = New System.Drawing.Point(250, 1)
        Me.TextBox_EndAdd.MaxLength = 255
        Me.TextBox_EndAdd.Name = "TextBox_EndAdd"
        Me.TextBox_EndAdd.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_EndAdd.TabIndex = 6
        Me.TextBox_EndAdd.Text = "0"
        Me.TextBox_EndAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_EndAdd.WordWrap = False
        '
        'Label_EndAdd
        '
        Me.Label_EndAdd.BackColor = System.Drawing.Color.Transparent
        Me.Label_EndAdd.ForeColor = System.Drawing.Color.Black
        Me.Label_EndAdd.Location = New System.Drawing.Point(5, 2)
        Me.Label_EndAdd.Name = "Label_EndAdd"
        Me.Label_EndAdd.Size = New System.Drawing.Size(245, 18)
        Me.Label_EndAdd.TabIndex = 0
        Me.Label_EndAdd.Text = "_globaler Zuschlag für das Stangen-Ende:"
        Me.Label_EndAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox_EndAdd
        '
        Me.PictureBox_EndAdd.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_EndAdd.Image = My.Resources.Resources.endadd_32
        Me.PictureBox_EndAdd.Location = New System.Drawing.Point(478, 4)
        Me.PictureBox_EndAdd.Name = "PictureBox_EndAdd"
        Me.PictureBox_EndAdd.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_EndAdd.TabIndex = 110
        Me.PictureBox_EndAdd.TabStop = False
        '
        'Label_Div2
        '
        Me.Label_Div2.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div2.Location = New System.Drawing.Point(0, 145)
        Me.Label_Div2.Name = "Label_Div2"
        Me.Label_Div2.Size = New System.Drawing.Size(520, 1)
        Me.Label_Div2.TabIndex = 109
        '
        'Label_EndAdd_General
        '
        Me.Label_EndAdd_General.AutoSize = True
        Me.Label_EndAdd_General.BackColor = System.Drawing.Color.Transparent
        Me.Label_EndAdd_General.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_EndAdd_General.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_EndAdd_General.Location = New System.Drawing.Point(10, 12)
        Me.Label_EndAdd_General.Name = "Label_EndAdd_General"
        Me.Label_EndAdd_General.Size = New System.Drawing.Size(282, 18)
        Me.Label_EndAdd_General.TabIndex = 98
        Me.Label_EndAdd_General.Text = "_Einstellungen für Stangen-Ende (Anschnitt)"
        '
        'Panel_UseEndAdd
        '
        Me.Panel_UseEndAdd.BackColor = System.Drawing.Color.Transparent
        Me.Panel_UseEndAdd.BackgroundImage = My.Resources.Resources.input_500x22
        Me.Panel_UseEndAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_UseEndAdd.Controls.Add(Me.CheckBox_UseEndAdd)
        Me.Panel_UseEndAdd.Location = New System.Drawing.Point(10, 40)
        Me.Panel_UseEndAdd.Name = "Panel_UseEndAdd"
        Me.Panel_UseEndAdd.Size = New System.Drawing.Size(500, 22)
        Me.Panel_UseEndAdd.TabIndex = 7
        '
        'CheckBox_UseEndAdd
        '
        Me.CheckBox_UseEndAdd.AutoSize = True
        Me.CheckBox_UseEndAdd.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_UseEndAdd.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_UseEndAdd.Location = New System.Drawing.Point(4, 3)
        Me.CheckBox_UseEndAdd.Name = "CheckBox_UseEndAdd"
        Me.CheckBox_UseEndAdd.Size = New System.Drawing.Size(356, 17)
        Me.CheckBox_UseEndAdd.TabIndex = 1
        Me.CheckBox_UseEndAdd.Text = "_Zuschlag für das Stangen-Ende bei der Berechnung berücksichtigen"
        Me.CheckBox_UseEndAdd.UseVisualStyleBackColor = False
        '
        'Panel_CutAdd_General
        '
        Me.Panel_CutAdd_General.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_CutAdd_General.Controls.Add(Me.PictureBox_CutAdd)
        Me.Panel_CutAdd_General.Controls.Add(Me.Label_Div1)
        Me.Panel_CutAdd_General.Controls.Add(Me.Label_CutAdd_General)
        Me.Panel_CutAdd_General.Controls.Add(Me.Panel_CutAdd)
        Me.Panel_CutAdd_General.Controls.Add(Me.RadioButton2)
        Me.Panel_CutAdd_General.Controls.Add(Me.RadioButton1)
        Me.Panel_CutAdd_General.Location = New System.Drawing.Point(0, 152)
        Me.Panel_CutAdd_General.Name = "Panel_CutAdd_General"
        Me.Panel_CutAdd_General.Size = New System.Drawing.Size(520, 120)
        Me.Panel_CutAdd_General.TabIndex = 106
        '
        'PictureBox_CutAdd
        '
        Me.PictureBox_CutAdd.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_CutAdd.Image = My.Resources.Resources.cutadd_32
        Me.PictureBox_CutAdd.Location = New System.Drawing.Point(478, 4)
        Me.PictureBox_CutAdd.Name = "PictureBox_CutAdd"
        Me.PictureBox_CutAdd.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_CutAdd.TabIndex = 109
        Me.PictureBox_CutAdd.TabStop = False
        '
        'Label_Div1
        '
        Me.Label_Div1.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Div1.Location = New System.Drawing.Point(0, 115)
        Me.Label_Div1.Name = "Label_Div1"
        Me.Label_Div1.Size = New System.Drawing.Size(520, 1)
        Me.Label_Div1.TabIndex = 108
        '
        'Label_CutAdd_General
        '
        Me.Label_CutAdd_General.AutoSize = True
        Me.Label_CutAdd_General.BackColor = System.Drawing.Color.Transparent
        Me.Label_CutAdd_General.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CutAdd_General.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_CutAdd_General.Location = New System.Drawing.Point(10, 12)
        Me.Label_CutAdd_General.Name = "Label_CutAdd_General"
        Me.Label_CutAdd_General.Size = New System.Drawing.Size(411, 18)
        Me.Label_CutAdd_General.TabIndex = 97
        Me.Label_CutAdd_General.Text = "_Einstellungen zur Schnittbreite (Schnittverlust bei Geradschnitt)"
        '
        'Panel_CutAdd
        '
        Me.Panel_CutAdd.BackgroundImage = My.Resources.Resources.input_400x22
        Me.Panel_CutAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_CutAdd.Controls.Add(Me.PictureBox_CutAdd_global)
        Me.Panel_CutAdd.Controls.Add(Me.ULabel_CutAdd)
        Me.Panel_CutAdd.Controls.Add(Me.TextBox_CutAdd)
        Me.Panel_CutAdd.Controls.Add(Me.Label_CutAdd)
        Me.Panel_CutAdd.Location = New System.Drawing.Point(55, 83)
        Me.Panel_CutAdd.Name = "Panel_CutAdd"
        Me.Panel_CutAdd.Size = New System.Drawing.Size(400, 22)
        Me.Panel_CutAdd.TabIndex = 32
        '
        'PictureBox_CutAdd_global
        '
        Me.PictureBox_CutAdd_global.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_CutAdd_global.Image = My.Resources.Resources.global_value_16
        Me.PictureBox_CutAdd_global.Location = New System.Drawing.Point(381, 3)
        Me.PictureBox_CutAdd_global.Name = "PictureBox_CutAdd_global"
        Me.PictureBox_CutAdd_global.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_CutAdd_global.TabIndex = 35
        Me.PictureBox_CutAdd_global.TabStop = False
        '
        'ULabel_CutAdd
        '
        Me.ULabel_CutAdd.BackColor = System.Drawing.Color.Transparent
        Me.ULabel_CutAdd.ForeColor = System.Drawing.Color.Black
        Me.ULabel_CutAdd.Location = New System.Drawing.Point(345, 2)
        Me.ULabel_CutAdd.Name = "ULabel_CutAdd"
        Me.ULabel_CutAdd.Size = New System.Drawing.Size(40, 18)
        Me.ULabel_CutAdd.TabIndex = 2
        Me.ULabel_CutAdd.Text = "mm"
        Me.ULabel_CutAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox_CutAdd
        '
        Me.TextBox_CutAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox_CutAdd.ForeColor = System.Drawing.Color.Black
        Me.TextBox_CutAdd.Location = New System.Drawing.Point(250, 1)
        Me.TextBox_CutAdd.MaxLength = 255
        Me.TextBox_CutAdd.Name = "TextBox_CutAdd"
        Me.TextBox_CutAdd.Size = New System.Drawing.Size(95, 20)
        Me.TextBox_CutAdd.TabIndex = 6
        Me.TextBox_CutAdd.Text = "0"
        Me.TextBox_CutAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox_CutAdd.WordWrap = False
        '
        'Label_CutAdd
        '
        Me.Label_CutAdd.BackColor = System.Drawing.Color.Transparent
        Me.Label_CutAdd.ForeColor = System.Drawing.Color.Black
        Me.Label_CutAdd.Location = New System.Drawing.Point(5, 2)
        Me.Label_CutAdd.Name = "Label_CutAdd"
        Me.Label_CutAdd.Size = New System.Drawing.Size(245, 18)
        Me.Label_CutAdd.TabIndex = 0
        Me.Label_CutAdd.Text = "_globale Schnittbreite:"
        Me.Label_CutAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(35, 60)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(321, 17)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.Text = "_global die gleiche Schnittbreite für alle Normprofile verwenden"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(35, 38)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(369, 17)
        Me.RadioButton1.TabIndex = 28
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "_die jeweils individuell hinterlegte Schnittbreite für Normprofile verwenden"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label_General
        '
        Me.Label_General.AutoSize = True
        Me.Label_General.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_General.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_General.Location = New System.Drawing.Point(10, 10)
        Me.Label_General.Name = "Label_General"
        Me.Label_General.Size = New System.Drawing.Size(282, 19)
        Me.Label_General.TabIndex = 105
        Me.Label_General.Text = "_Allgemeine Berechnungs-Einstellungen"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Panel_LL_Options)
        Me.Panel1.Controls.Add(Me.Label_Length_Available)
        Me.Panel1.Controls.Add(Me.Panel_LL)
        Me.Panel1.Location = New System.Drawing.Point(521, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 669)
        Me.Panel1.TabIndex = 70
        '
        'Panel_LL_Options
        '
        Me.Panel_LL_Options.Controls.Add(Me.RadioButton_LL4)
        Me.Panel_LL_Options.Controls.Add(Me.RadioButton_LL8)
        Me.Panel_LL_Options.Controls.Add(Me.RadioButton_LL10)
        Me.Panel_LL_Options.Controls.Add(Me.RadioButton_LL18)
        Me.Panel_LL_Options.Controls.Add(Me.RadioButton_LL15)
        Me.Panel_LL_Options.Controls.Add(Me.RadioButton_LL5)
        Me.Panel_LL_Options.Controls.Add(Me.RadioButton_LL_User)
        Me.Panel_LL_Options.Controls.Add(Me.RadioButton_LL12)
        Me.Panel_LL_Options.Controls.Add(Me.RadioButton_LL6)
        Me.Panel_LL_Options.Controls.Add(Me.RadioButton_LL3)
        Me.Panel_LL_Options.Controls.Add(Me.RadioButton_LL2)
        Me.Panel_LL_Options.Controls.Add(Me.RadioButton_LL1)
        Me.Panel_LL_Options.Location = New System.Drawing.Point(6, 350)
        Me.Panel_LL_Options.Name = "Panel_LL_Options"
        Me.Panel_LL_Options.Size = New System.Drawing.Size(220, 260)
        Me.Panel_LL_Options.TabIndex = 110
        '
        'RadioButton_LL4
        '
        Me.RadioButton_LL4.AutoSize = True
        Me.RadioButton_LL4.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_LL4.Location = New System.Drawing.Point(6, 65)
        Me.RadioButton_LL4.Name = "RadioButton_LL4"
        Me.RadioButton_LL4.Size = New System.Drawing.Size(160, 17)
        Me.RadioButton_LL4.TabIndex = 38
        Me.RadioButton_LL4.Text = "_Lieferlänge 4.000 mm / 4 m"
        Me.RadioButton_LL4.UseVisualStyleBackColor = True
        '
        'RadioButton_LL8
        '
        Me.RadioButton_LL8.AutoSize = True
        Me.RadioButton_LL8.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_LL8.Location = New System.Drawing.Point(6, 125)
        Me.RadioButton_LL8.Name = "RadioButton_LL8"
        Me.RadioButton_LL8.Size = New System.Drawing.Size(160, 17)
        Me.RadioButton_LL8.TabIndex = 37
        Me.RadioButton_LL8.Text = "_Lieferlänge 8.000 mm / 8 m"
        Me.RadioButton_LL8.UseVisualStyleBackColor = True
        '
        'RadioButton_LL10
        '
        Me.RadioButton_LL10.AutoSize = True
        Me.RadioButton_LL10.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_LL10.Location = New System.Drawing.Point(6, 145)
        Me.RadioButton_LL10.Name = "RadioButton_LL10"
        Me.RadioButton_LL10.Size = New System.Drawing.Size(172, 17)
        Me.RadioButton_LL10.TabIndex = 36
        Me.RadioButton_LL10.Text = "_Lieferlänge 10.000 mm / 10 m"
        Me.RadioButton_LL10.UseVisualStyleBackColor = True
        '
        'RadioButton_LL18
        '
        Me.RadioButton_LL18.AutoSize = True
        Me.RadioButton_LL18.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_LL18.Location = New System.Drawing.Point(6, 205)
        Me.RadioButton_LL18.Name = "RadioButton_LL18"
        Me.RadioButton_LL18.Size = New System.Drawing.Size(172, 17)
        Me.RadioButton_LL18.TabIndex = 35
        Me.RadioButton_LL18.Text = "_Lieferlänge 18.000 mm / 18 m"
        Me.RadioButton_LL18.UseVisualStyleBackColor = True
        '
        'RadioButton_LL15
        '
        Me.RadioButton_LL15.AutoSize = True
        Me.RadioButton_LL15.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_LL15.Location = New System.Drawing.Point(6, 185)
        Me.RadioButton_LL15.Name = "RadioButton_LL15"
        Me.RadioButton_LL15.Size = New System.Drawing.Size(172, 17)
        Me.RadioButton_LL15.TabIndex = 34
        Me.RadioButton_LL15.Text = "_Lieferlänge 15.000 mm / 15 m"
        Me.RadioButton_LL15.UseVisualStyleBackColor = True
        '
        'RadioButton_LL5
        '
        Me.RadioButton_LL5.AutoSize = True
        Me.RadioButton_LL5.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_LL5.Location = New System.Drawing.Point(6, 85)
        Me.RadioButton_LL5.Name = "RadioButton_LL5"
        Me.RadioButton_LL5.Size = New System.Drawing.Size(160, 17)
        Me.RadioButton_LL5.TabIndex = 33
        Me.RadioButton_LL5.Text = "_Lieferlänge 5.000 mm / 5 m"
        Me.RadioButton_LL5.UseVisualStyleBackColor = True
        '
        'RadioButton_LL_User
        '
        Me.RadioButton_LL_User.AutoSize = True
        Me.RadioButton_LL_User.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton_LL_User.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_LL_User.Location = New System.Drawing.Point(6, 225)
        Me.RadioButton_LL_User.Name = "RadioButton_LL_User"
        Me.RadioButton_LL_User.Size = New System.Drawing.Size(170, 17)
        Me.RadioButton_LL_User.TabIndex = 32
        Me.RadioButton_LL_User.Text = "_benutzerdefinierte Lieferlänge"
        Me.RadioButton_LL_User.UseVisualStyleBackColor = False
        '
        'RadioButton_LL12
        '
        Me.RadioButton_LL12.AutoSize = True
        Me.RadioButton_LL12.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_LL12.Location = New System.Drawing.Point(6, 165)
        Me.RadioButton_LL12.Name = "RadioButton_LL12"
        Me.RadioButton_LL12.Size = New System.Drawing.Size(172, 17)
        Me.RadioButton_LL12.TabIndex = 4
        Me.RadioButton_LL12.Text = "_Lieferlänge 12.000 mm / 12 m"
        Me.RadioButton_LL12.UseVisualStyleBackColor = True
        '
        'RadioButton_LL6
        '
        Me.RadioButton_LL6.AutoSize = True
        Me.RadioButton_LL6.Checked = True
        Me.RadioButton_LL6.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_LL6.Location = New System.Drawing.Point(6, 105)
        Me.RadioButton_LL6.Name = "RadioButton_LL6"
        Me.RadioButton_LL6.Size = New System.Drawing.Size(160, 17)
        Me.RadioButton_LL6.TabIndex = 3
        Me.RadioButton_LL6.TabStop = True
        Me.RadioButton_LL6.Text = "_Lieferlänge 6.000 mm / 6 m"
        Me.RadioButton_LL6.UseVisualStyleBackColor = True
        '
        'RadioButton_LL3
        '
        Me.RadioButton_LL3.AutoSize = True
        Me.RadioButton_LL3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_LL3.Location = New System.Drawing.Point(6, 45)
        Me.RadioButton_LL3.Name = "RadioButton_LL3"
        Me.RadioButton_LL3.Size = New System.Drawing.Size(160, 17)
        Me.RadioButton_LL3.TabIndex = 2
        Me.RadioButton_LL3.Text = "_Lieferlänge 3.000 mm / 3 m"
        Me.RadioButton_LL3.UseVisualStyleBackColor = True
        '
        'RadioButton_LL2
        '
        Me.RadioButton_LL2.AutoSize = True
        Me.RadioButton_LL2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_LL2.Location = New System.Drawing.Point(6, 25)
        Me.RadioButton_LL2.Name = "RadioButton_LL2"
        Me.RadioButton_LL2.Size = New System.Drawing.Size(160, 17)
        Me.RadioButton_LL2.TabIndex = 1
        Me.RadioButton_LL2.Text = "_Lieferlänge 2.000 mm / 2 m"
        Me.RadioButton_LL2.UseVisualStyleBackColor = True
        '
        'RadioButton_LL1
        '
        Me.RadioButton_LL1.AutoSize = True
        Me.RadioButton_LL1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_LL1.Location = New System.Drawing.Point(6, 5)
        Me.RadioButton_LL1.Name = "RadioButton_LL1"
        Me.RadioButton_LL1.Size = New System.Drawing.Size(160, 17)
        Me.RadioButton_LL1.TabIndex = 0
        Me.RadioButton_LL1.Text = "_Lieferlänge 1.000 mm / 1 m"
        Me.RadioButton_LL1.UseVisualStyleBackColor = True
        '
        'Label_Length_Available
        '
        Me.Label_Length_Available.AutoSize = True
        Me.Label_Length_Available.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Length_Available.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Length_Available.Location = New System.Drawing.Point(10, 36)
        Me.Label_Length_Available.Name = "Label_Length_Available"
        Me.Label_Length_Available.Size = New System.Drawing.Size(151, 18)
        Me.Label_Length_Available.TabIndex = 109
        Me.Label_Length_Available.Text = "_Lieferlängen-Auswahl"
        '
        'Panel_LL
        '
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_4000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_8000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_10000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_18000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_15000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_5000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_User)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_12000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_6000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_3000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_2000)
        Me.Panel_LL.Controls.Add(Me.CheckBox_LL_1000)
        Me.Panel_LL.Location = New System.Drawing.Point(6, 56)
        Me.Panel_LL.Name = "Panel_LL"
        Me.Panel_LL.Size = New System.Drawing.Size(220, 260)
        Me.Panel_LL.TabIndex = 108
        '
        'CheckBox_LL_4000
        '
        Me.CheckBox_LL_4000.AutoSize = True
        Me.CheckBox_LL_4000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_4000.Location = New System.Drawing.Point(6, 65)
        Me.CheckBox_LL_4000.Name = "CheckBox_LL_4000"
        Me.CheckBox_LL_4000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_4000.TabIndex = 44
        Me.CheckBox_LL_4000.Text = "_Lieferlänge 4.000 mm / 4 m"
        Me.CheckBox_LL_4000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_8000
        '
        Me.CheckBox_LL_8000.AutoSize = True
        Me.CheckBox_LL_8000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_8000.Location = New System.Drawing.Point(6, 125)
        Me.CheckBox_LL_8000.Name = "CheckBox_LL_8000"
        Me.CheckBox_LL_8000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_8000.TabIndex = 43
        Me.CheckBox_LL_8000.Text = "_Lieferlänge 8.000 mm / 8 m"
        Me.CheckBox_LL_8000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_10000
        '
        Me.CheckBox_LL_10000.AutoSize = True
        Me.CheckBox_LL_10000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_10000.Location = New System.Drawing.Point(6, 145)
        Me.CheckBox_LL_10000.Name = "CheckBox_LL_10000"
        Me.CheckBox_LL_10000.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_LL_10000.TabIndex = 42
        Me.CheckBox_LL_10000.Text = "_Lieferlänge 10.000 mm / 10 m"
        Me.CheckBox_LL_10000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_18000
        '
        Me.CheckBox_LL_18000.AutoSize = True
        Me.CheckBox_LL_18000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_18000.Location = New System.Drawing.Point(6, 205)
        Me.CheckBox_LL_18000.Name = "CheckBox_LL_18000"
        Me.CheckBox_LL_18000.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_LL_18000.TabIndex = 41
        Me.CheckBox_LL_18000.Text = "_Lieferlänge 18.000 mm / 18 m"
        Me.CheckBox_LL_18000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_15000
        '
        Me.CheckBox_LL_15000.AutoSize = True
        Me.CheckBox_LL_15000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_15000.Location = New System.Drawing.Point(6, 185)
        Me.CheckBox_LL_15000.Name = "CheckBox_LL_15000"
        Me.CheckBox_LL_15000.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_LL_15000.TabIndex = 40
        Me.CheckBox_LL_15000.Text = "_Lieferlänge 15.000 mm / 15 m"
        Me.CheckBox_LL_15000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_5000
        '
        Me.CheckBox_LL_5000.AutoSize = True
        Me.CheckBox_LL_5000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_5000.Location = New System.Drawing.Point(6, 85)
        Me.CheckBox_LL_5000.Name = "CheckBox_LL_5000"
        Me.CheckBox_LL_5000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_5000.TabIndex = 39
        Me.CheckBox_LL_5000.Text = "_Lieferlänge 5.000 mm / 5 m"
        Me.CheckBox_LL_5000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_User
        '
        Me.CheckBox_LL_User.AutoSize = True
        Me.CheckBox_LL_User.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_User.Location = New System.Drawing.Point(6, 225)
        Me.CheckBox_LL_User.Name = "CheckBox_LL_User"
        Me.CheckBox_LL_User.Size = New System.Drawing.Size(171, 17)
        Me.CheckBox_LL_User.TabIndex = 38
        Me.CheckBox_LL_User.Text = "_benutzerdefinierte Lieferlänge"
        Me.CheckBox_LL_User.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_12000
        '
        Me.CheckBox_LL_12000.AutoSize = True
        Me.CheckBox_LL_12000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_12000.Location = New System.Drawing.Point(6, 165)
        Me.CheckBox_LL_12000.Name = "CheckBox_LL_12000"
        Me.CheckBox_LL_12000.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_LL_12000.TabIndex = 37
        Me.CheckBox_LL_12000.Text = "_Lieferlänge 12.000 mm / 12 m"
        Me.CheckBox_LL_12000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_6000
        '
        Me.CheckBox_LL_6000.AutoSize = True
        Me.CheckBox_LL_6000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_6000.Location = New System.Drawing.Point(6, 105)
        Me.CheckBox_LL_6000.Name = "CheckBox_LL_6000"
        Me.CheckBox_LL_6000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_6000.TabIndex = 36
        Me.CheckBox_LL_6000.Text = "_Lieferlänge 6.000 mm / 6 m"
        Me.CheckBox_LL_6000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_3000
        '
        Me.CheckBox_LL_3000.AutoSize = True
        Me.CheckBox_LL_3000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_3000.Location = New System.Drawing.Point(6, 45)
        Me.CheckBox_LL_3000.Name = "CheckBox_LL_3000"
        Me.CheckBox_LL_3000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_3000.TabIndex = 35
        Me.CheckBox_LL_3000.Text = "_Lieferlänge 3.000 mm / 3 m"
        Me.CheckBox_LL_3000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_2000
        '
        Me.CheckBox_LL_2000.AutoSize = True
        Me.CheckBox_LL_2000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_2000.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox_LL_2000.Name = "CheckBox_LL_2000"
        Me.CheckBox_LL_2000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_2000.TabIndex = 34
        Me.CheckBox_LL_2000.Text = "_Lieferlänge 2.000 mm / 2 m"
        Me.CheckBox_LL_2000.UseVisualStyleBackColor = True
        '
        'CheckBox_LL_1000
        '
        Me.CheckBox_LL_1000.AutoSize = True
        Me.CheckBox_LL_1000.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_LL_1000.Location = New System.Drawing.Point(6, 5)
        Me.CheckBox_LL_1000.Name = "CheckBox_LL_1000"
        Me.CheckBox_LL_1000.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox_LL_1000.TabIndex = 33
        Me.CheckBox_LL_1000.Text = "_Lieferlänge 1.000 mm / 1 m"
        Me.CheckBox_LL_1000.UseVisualStyleBackColor = True
        '
        'frm_sysalio_settings_sfp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.CancelButton = Me.Button_Cancel
        Me.ClientSize = New System.Drawing.Size(769, 801)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel_General)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_sysalio_settings_sfp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_sysalio_settings_sfp"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        Me.Panel_General.ResumeLayout(False)
        Me.Panel_General.PerformLayout()
        Me.Panel_ClampAdd_General.ResumeLayout(False)
        Me.Panel_ClampAdd_General.PerformLayout()
        Me.Panel_IgnoreClampAdd.ResumeLayout(False)
        Me.Panel_IgnoreClampAdd.PerformLayout()
        CType(Me.PictureBox_Info_IgnoreClampAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_ClampAdd.ResumeLayout(False)
        Me.Panel_ClampAdd.PerformLayout()
        CType(Me.PictureBox_ClampAdd_global, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_UseClampAdd.ResumeLayout(False)
        Me.Panel_UseClampAdd.PerformLayout()
        CType(Me.PictureBox_ClampAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_CCMode_General.ResumeLayout(False)
        Me.Panel_CCMode_General.PerformLayout()
        Me.Panel_ShowSettingsSFP_General.ResumeLayout(False)
        Me.Panel_ShowSettingsSFP_General.PerformLayout()
        Me.Panel_ShowSettingsSFP.ResumeLayout(False)
        Me.Panel_ShowSettingsSFP.PerformLayout()
        Me.Panel_EndAdd_General.ResumeLayout(False)
        Me.Panel_EndAdd_General.PerformLayout()
        Me.Panel_EndAdd.ResumeLayout(False)
        Me.Panel_EndAdd.PerformLayout()
        CType(Me.PictureBox_EndAdd_global, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_EndAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_UseEndAdd.ResumeLayout(False)
        Me.Panel_UseEndAdd.PerformLayout()
        Me.Panel_CutAdd_General.ResumeLayout(False)
        Me.Panel_CutAdd_General.PerformLayout()
        CType(Me.PictureBox_CutAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_CutAdd.ResumeLayout(False)
        Me.Panel_CutAdd.PerformLayout()
        CType(Me.PictureBox_CutAdd_global, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel_LL_Options.ResumeLayout(False)
        Me.Panel_LL_Options.PerformLayout()
        Me.Panel_LL.ResumeLayout(False)
        Me.Panel_LL.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents Label_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Panel_General As System.Windows.Forms.Panel
    Friend WithEvents Label_General As System.Windows.Forms.Label
    Friend WithEvents Panel_CutAdd_General As System.Windows.Forms.Panel
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_CutAdd As System.Windows.Forms.Panel
    Friend WithEvents ULabel_CutAdd As System.Windows.Forms.Label
    Friend WithEvents TextBox_CutAdd As System.Windows.Forms.TextBox
    Friend WithEvents Label_CutAdd As System.Windows.Forms.Label
    Friend WithEvents Label_CutAdd_General As System.Windows.Forms.Label
    Friend WithEvents Panel_EndAdd_General As System.Windows.Forms.Panel
    Friend WithEvents Panel_UseEndAdd As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_UseEndAdd As System.Windows.Forms.CheckBox
    Friend WithEvents Label_EndAdd_General As System.Windows.Forms.Label
    Friend WithEvents Label_Div1 As System.Windows.Forms.Label
    Friend WithEvents Panel_ShowSettingsSFP_General As System.Windows.Forms.Panel
    Friend WithEvents Label_ShowSettingsSFP_General As System.Windows.Forms.Label
    Friend WithEvents Panel_ShowSettingsSFP As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_ShowSettingsSFP As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Div2 As System.Windows.Forms.Label
    Friend WithEvents Panel_CCMode_General As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_CC4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label_Div3 As System.Windows.Forms.Label
    Friend WithEvents Label_CCMode_General As System.Windows.Forms.Label
    Friend WithEvents RadioButton_CC2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_CC1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button_Calc As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label_Length_Available As System.Windows.Forms.Label
    Friend WithEvents Panel_LL As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_LL_User As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_12000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_6000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_3000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_2000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_1000 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_LL_Options As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_LL_User As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_LL12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_LL6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_LL3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_LL2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_LL1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_CC3 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox_CutAdd As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_EndAdd As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_ClampAdd_General As System.Windows.Forms.Panel
    Friend WithEvents Label_ClampAdd_Head As System.Windows.Forms.Label
    Friend WithEvents PictureBox_ClampAdd As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_UseClampAdd As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_UseClampAdd As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_ClampAdd As System.Windows.Forms.Panel
    Friend WithEvents ULabel_ClampAdd As System.Windows.Forms.Label
    Friend WithEvents TextBox_ClampAdd As System.Windows.Forms.TextBox
    Friend WithEvents Label_ClampAdd As System.Windows.Forms.Label
    Friend WithEvents RadioButton_ClampAdd2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_ClampAdd1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label_DivClamp As System.Windows.Forms.Label
    Friend WithEvents Panel_EndAdd As System.Windows.Forms.Panel
    Friend WithEvents ULabel_EndAdd As System.Windows.Forms.Label
    Friend WithEvents TextBox_EndAdd As System.Windows.Forms.TextBox
    Friend WithEvents Label_EndAdd As System.Windows.Forms.Label
    Friend WithEvents RadioButton_EndAdd2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_EndAdd1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_IgnoreClampAdd As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_IgnoreClampAdd As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox_Info_IgnoreClampAdd As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox_ClampAdd_global As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_EndAdd_global As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_CutAdd_global As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButton_LL18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_LL15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_LL5 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox_LL_18000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_15000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_5000 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton_LL4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_LL8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_LL10 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox_LL_4000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_8000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LL_10000 As System.Windows.Forms.CheckBox
End Class

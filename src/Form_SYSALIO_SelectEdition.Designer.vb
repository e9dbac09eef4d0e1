<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SYSALIO_SelectEdition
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SYSALIO_SelectEdition))
        Me.Panel_Head = New System.Windows.Forms.Panel()
        Me.Label_Head = New System.Windows.Forms.Label()
        Me.Panel_Edition = New System.Windows.Forms.Panel()
        Me.Label_SW = New System.Windows.Forms.Label()
        Me.Label_Edition = New System.Windows.Forms.Label()
        Me.Button_Focus = New System.Windows.Forms.Button()
        Me.Panel_Buttonbar = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_Demo_ChangeEdition = New System.Windows.Forms.Button()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Upgrade = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Button_EditionInfo = New System.Windows.Forms.Button()
        Me.PictureBox_Info = New System.Windows.Forms.PictureBox()
        Me.Button_Activate = New System.Windows.Forms.Button()
        Me.Button_OrderAssistant = New System.Windows.Forms.Button()
        Me.Panel_Edition_Option = New System.Windows.Forms.Panel()
        Me.RadioButton_Edition3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Edition2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Edition1 = New System.Windows.Forms.RadioButton()
        Me.Panel_HeadIcon = New System.Windows.Forms.Panel()
        Me.Panel_Head.SuspendLayout()
        Me.Panel_Edition.SuspendLayout()
        Me.Panel_Buttonbar.SuspendLayout()
        CType(Me.PictureBox_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Edition_Option.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Head
        '
        Me.Panel_Head.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Head.Controls.Add(Me.Label_Head)
        Me.Panel_Head.Controls.Add(Me.Panel_HeadIcon)
        Me.Panel_Head.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Head.Name = "Panel_Head"
        Me.Panel_Head.Size = New System.Drawing.Size(390, 38)
        Me.Panel_Head.TabIndex = 24
        '
        'Label_Head
        '
        Me.Label_Head.AutoSize = True
        Me.Label_Head.BackColor = System.Drawing.Color.Transparent
        Me.Label_Head.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Head.ForeColor = System.Drawing.Color.SlateGray
        Me.Label_Head.Location = New System.Drawing.Point(48, 11)
        Me.Label_Head.Name = "Label_Head"
        Me.Label_Head.Size = New System.Drawing.Size(258, 23)
        Me.Label_Head.TabIndex = 1
        Me.Label_Head.Text = "_PRE-CUT OPTIMIZER - EDITION"
        '
        'Panel_Edition
        '
        Me.Panel_Edition.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Edition.Controls.Add(Me.Button_EditionInfo)
        Me.Panel_Edition.Controls.Add(Me.PictureBox_Info)
        Me.Panel_Edition.Controls.Add(Me.Button_Activate)
        Me.Panel_Edition.Controls.Add(Me.Button_OrderAssistant)
        Me.Panel_Edition.Controls.Add(Me.Label_SW)
        Me.Panel_Edition.Controls.Add(Me.Panel_Edition_Option)
        Me.Panel_Edition.Controls.Add(Me.Label_Edition)
        Me.Panel_Edition.Location = New System.Drawing.Point(0, 39)
        Me.Panel_Edition.Name = "Panel_Edition"
        Me.Panel_Edition.Size = New System.Drawing.Size(325, 189)
        Me.Panel_Edition.TabIndex = 25
        '
        'Label_SW
        '
        Me.Label_SW.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Label_SW.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SW.ForeColor = System.Drawing.Color.GreenYellow
        Me.Label_SW.Location = New System.Drawing.Point(10, 117)
        Me.Label_SW.Name = "Label_SW"
        Me.Label_SW.Size = New System.Drawing.Size(305, 26)
        Me.Label_SW.TabIndex = 42
        Me.Label_SW.Text = "_Test-Version - Testzeitraum ist abgelaufen"
        Me.Label_SW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Edition
        '
        Me.Label_Edition.AutoSize = True
        Me.Label_Edition.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Edition.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_Edition.Location = New System.Drawing.Point(10, 10)
        Me.Label_Edition.Name = "Label_Edition"
        Me.Label_Edition.Size = New System.Drawing.Size(126, 19)
        Me.Label_Edition.TabIndex = 23
        Me.Label_Edition.Text = "_Aktuelle Edition"
        '
        'Button_Focus
        '
        Me.Button_Focus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Focus.Location = New System.Drawing.Point(366, 68)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 51
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Panel_Buttonbar
        '
        Me.Panel_Buttonbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Demo_ChangeEdition)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_OK)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Cancel)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Upgrade)
        Me.Panel_Buttonbar.Controls.Add(Me.Button_Apply)
        Me.Panel_Buttonbar.Location = New System.Drawing.Point(0, 250)
        Me.Panel_Buttonbar.Name = "Panel_Buttonbar"
        Me.Panel_Buttonbar.Size = New System.Drawing.Size(449, 76)
        Me.Panel_Buttonbar.TabIndex = 50
        '
        'Button_Demo_ChangeEdition
        '
        Me.Button_Demo_ChangeEdition.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Demo_ChangeEdition.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Demo_ChangeEdition.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Demo_ChangeEdition.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Demo_ChangeEdition.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Demo_ChangeEdition.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Demo_ChangeEdition.ForeColor = System.Drawing.Color.Black
        Me.Button_Demo_ChangeEdition.Image = My.Resources.Resources.upgrade_16
        Me.Button_Demo_ChangeEdition.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Demo_ChangeEdition.Location = New System.Drawing.Point(10, 41)
        Me.Button_Demo_ChangeEdition.Name = "Button_Demo_ChangeEdition"
        Me.Button_Demo_ChangeEdition.Size = New System.Drawing.Size(305, 26)
        Me.Button_Demo_ChangeEdition.TabIndex = 43
        Me.Button_Demo_ChangeEdition.TabStop = False
        Me.Button_Demo_ChangeEdition.Text = " Demo - Edition wechseln"
        Me.Button_Demo_ChangeEdition.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Demo_ChangeEdition.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Demo_ChangeEdition.UseVisualStyleBackColor = False
        '
        'Button_OK
        '
        Me.Button_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_OK.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_OK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_OK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_OK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_OK.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_OK.ForeColor = System.Drawing.Color.Black
        Me.Button_OK.Image = My.Resources.Resources.accept_16
        Me.Button_OK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_OK.Location = New System.Drawing.Point(326, 9)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(116, 26)
        Me.Button_OK.TabIndex = 10
        Me.Button_OK.Text = "_OK"
        Me.Button_OK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_OK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_OK.UseVisualStyleBackColor = False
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
        Me.Button_Cancel.Location = New System.Drawing.Point(204, 9)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(116, 26)
        Me.Button_Cancel.TabIndex = 8
        Me.Button_Cancel.TabStop = False
        Me.Button_Cancel.Text = "_Abbrechen"
        Me.Button_Cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Button_Upgrade
        '
        Me.Button_Upgrade.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Upgrade.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Upgrade.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Upgrade.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Upgrade.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Upgrade.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Upgrade.ForeColor = System.Drawing.Color.Black
        Me.Button_Upgrade.Image = My.Resources.Resources.upgrade_16
        Me.Button_Upgrade.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Upgrade.Location = New System.Drawing.Point(10, 9)
        Me.Button_Upgrade.Name = "Button_Upgrade"
        Me.Button_Upgrade.Size = New System.Drawing.Size(116, 26)
        Me.Button_Upgrade.TabIndex = 41
        Me.Button_Upgrade.TabStop = False
        Me.Button_Upgrade.Text = "_Upgrade"
        Me.Button_Upgrade.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Upgrade.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Upgrade.UseVisualStyleBackColor = False
        '
        'Button_Apply
        '
        Me.Button_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Apply.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button_Apply.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Apply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Apply.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Apply.ForeColor = System.Drawing.Color.Black
        Me.Button_Apply.Image = My.Resources.Resources.accept_16
        Me.Button_Apply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Apply.Location = New System.Drawing.Point(82, 9)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(116, 26)
        Me.Button_Apply.TabIndex = 9
        Me.Button_Apply.TabStop = False
        Me.Button_Apply.Text = "_Übernehmen"
        Me.Button_Apply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Apply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Apply.UseVisualStyleBackColor = False
        '
        'Button_EditionInfo
        '
        Me.Button_EditionInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_EditionInfo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_EditionInfo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_EditionInfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_EditionInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_EditionInfo.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_EditionInfo.ForeColor = System.Drawing.Color.Black
        Me.Button_EditionInfo.Image = My.Resources.Resources.info_16
        Me.Button_EditionInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_EditionInfo.Location = New System.Drawing.Point(10, 153)
        Me.Button_EditionInfo.Name = "Button_EditionInfo"
        Me.Button_EditionInfo.Size = New System.Drawing.Size(149, 26)
        Me.Button_EditionInfo.TabIndex = 45
        Me.Button_EditionInfo.TabStop = False
        Me.Button_EditionInfo.Text = "_Editions-Vergleich"
        Me.Button_EditionInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_EditionInfo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_EditionInfo.UseVisualStyleBackColor = False
        '
        'PictureBox_Info
        '
        Me.PictureBox_Info.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Info.Image = My.Resources.Resources.info_16
        Me.PictureBox_Info.Location = New System.Drawing.Point(299, 13)
        Me.PictureBox_Info.Name = "PictureBox_Info"
        Me.PictureBox_Info.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_Info.TabIndex = 33
        Me.PictureBox_Info.TabStop = False
        '
        'Button_Activate
        '
        Me.Button_Activate.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Activate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Activate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Activate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Activate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Activate.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Activate.ForeColor = System.Drawing.Color.Black
        Me.Button_Activate.Image = My.Resources.Resources.activate_16
        Me.Button_Activate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Activate.Location = New System.Drawing.Point(165, 117)
        Me.Button_Activate.Name = "Button_Activate"
        Me.Button_Activate.Size = New System.Drawing.Size(150, 26)
        Me.Button_Activate.TabIndex = 44
        Me.Button_Activate.TabStop = False
        Me.Button_Activate.Text = "_Upgrade aktivieren"
        Me.Button_Activate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Activate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Activate.UseVisualStyleBackColor = False
        '
        'Button_OrderAssistant
        '
        Me.Button_OrderAssistant.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_OrderAssistant.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_OrderAssistant.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_OrderAssistant.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_OrderAssistant.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_OrderAssistant.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_OrderAssistant.ForeColor = System.Drawing.Color.Black
        Me.Button_OrderAssistant.Image = My.Resources.Resources.orderassistent_16
        Me.Button_OrderAssistant.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_OrderAssistant.Location = New System.Drawing.Point(10, 117)
        Me.Button_OrderAssistant.Name = "Button_OrderAssistant"
        Me.Button_OrderAssistant.Size = New System.Drawing.Size(149, 26)
        Me.Button_OrderAssistant.TabIndex = 43
        Me.Button_OrderAssistant.TabStop = False
        Me.Button_OrderAssistant.Text = "_Bestellassistent"
        Me.Button_OrderAssistant.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_OrderAssistant.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_OrderAssistant.UseVisualStyleBackColor = False
        '
        'Panel_Edition_Option
        '
        Me.Panel_Edition_Option.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Edition_Option.BackgroundImage = My.Resources.Resources.input_3x_305x72
        Me.Panel_Edition_Option.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Edition_Option.Controls.Add(Me.RadioButton_Edition3)
        Me.Panel_Edition_Option.Controls.Add(Me.RadioButton_Edition2)
        Me.Panel_Edition_Option.Controls.Add(Me.RadioButton_Edition1)
        Me.Panel_Edition_Option.Location = New System.Drawing.Point(10, 35)
        Me.Panel_Edition_Option.Name = "Panel_Edition_Option"
        Me.Panel_Edition_Option.Size = New System.Drawing.Size(305, 72)
        Me.Panel_Edition_Option.TabIndex = 40
        '
        'RadioButton_Edition3
        '
        Me.RadioButton_Edition3.AutoSize = True
        Me.RadioButton_Edition3.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton_Edition3.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Edition3.Location = New System.Drawing.Point(4, 53)
        Me.RadioButton_Edition3.Name = "RadioButton_Edition3"
        Me.RadioButton_Edition3.Size = New System.Drawing.Size(172, 17)
        Me.RadioButton_Edition3.TabIndex = 29
        Me.RadioButton_Edition3.Text = "_Pre-Cut Optimizer Professional"
        Me.RadioButton_Edition3.UseVisualStyleBackColor = False
        '
        'RadioButton_Edition2
        '
        Me.RadioButton_Edition2.AutoSize = True
        Me.RadioButton_Edition2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton_Edition2.Checked = True
        Me.RadioButton_Edition2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Edition2.Location = New System.Drawing.Point(4, 28)
        Me.RadioButton_Edition2.Name = "RadioButton_Edition2"
        Me.RadioButton_Edition2.Size = New System.Drawing.Size(158, 17)
        Me.RadioButton_Edition2.TabIndex = 0
        Me.RadioButton_Edition2.TabStop = True
        Me.RadioButton_Edition2.Text = "_Pre-Cut Optimizer Standard"
        Me.RadioButton_Edition2.UseVisualStyleBackColor = False
        '
        'RadioButton_Edition1
        '
        Me.RadioButton_Edition1.AutoSize = True
        Me.RadioButton_Edition1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton_Edition1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_Edition1.Location = New System.Drawing.Point(4, 3)
        Me.RadioButton_Edition1.Name = "RadioButton_Edition1"
        Me.RadioButton_Edition1.Size = New System.Drawing.Size(182, 17)
        Me.RadioButton_Edition1.TabIndex = 28
        Me.RadioButton_Edition1.Text = "_Pre-Cut Optimizer - Basic Edition"
        Me.RadioButton_Edition1.UseVisualStyleBackColor = False
        '
        'Panel_HeadIcon
        '
        Me.Panel_HeadIcon.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HeadIcon.BackgroundImage = My.Resources.Resources.edition_32
        Me.Panel_HeadIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel_HeadIcon.Location = New System.Drawing.Point(10, 5)
        Me.Panel_HeadIcon.Name = "Panel_HeadIcon"
        Me.Panel_HeadIcon.Size = New System.Drawing.Size(32, 32)
        Me.Panel_HeadIcon.TabIndex = 0
        '
        'Form_SYSALIO_SelectEdition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(452, 376)
        Me.Controls.Add(Me.Button_Focus)
        Me.Controls.Add(Me.Panel_Buttonbar)
        Me.Controls.Add(Me.Panel_Edition)
        Me.Controls.Add(Me.Panel_Head)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SYSALIO_SelectEdition"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form_SYSALIO_SelectEdition"
        Me.Panel_Head.ResumeLayout(False)
        Me.Panel_Head.PerformLayout()
        Me.Panel_Edition.ResumeLayout(False)
        Me.Panel_Edition.PerformLayout()
        Me.Panel_Buttonbar.ResumeLayout(False)
        CType(Me.PictureBox_Info, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Edition_Option.ResumeLayout(False)
        Me.Panel_Edition_Option.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Head As System.Windows.Forms.Panel
    Friend WithEvents Label_Head As System.Windows.Forms.Label
    Friend WithEvents Panel_HeadIcon As System.Windows.Forms.Panel
    Friend WithEvents Panel_Edition As System.Windows.Forms.Panel
    Friend WithEvents Button_Focus As System.Windows.Forms.Button
    Friend WithEvents Panel_Buttonbar As System.Windows.Forms.Panel
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents Label_Edition As System.Windows.Forms.Label
    Friend WithEvents Panel_Edition_Option As System.Windows.Forms.Panel
    Friend WithEvents RadioButton_Edition3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Edition2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Edition1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_Upgrade As System.Windows.Forms.Button
    Friend WithEvents PictureBox_Info As System.Windows.Forms.PictureBox
    Friend WithEvents Label_SW As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button_Demo_ChangeEdition As System.Windows.Forms.Button
    Friend WithEvents Button_OrderAssistant As System.Windows.Forms.Button
    Friend WithEvents Button_Activate As System.Windows.Forms.Button
    Friend WithEvents Button_EditionInfo As System.Windows.Forms.Button
End Class

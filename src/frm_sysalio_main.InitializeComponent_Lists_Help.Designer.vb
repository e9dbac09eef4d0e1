Partial Public Class frm_sysalio_main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Label_SB_Stopwatch.Size = New System.Drawing.Size(202, 18)
        Label_SB_Stopwatch.TabIndex = 22
        Label_SB_Stopwatch.Text = "|  _Berechnung läuft - bitte warten!"
        '
        'PictureBox_TrafficLight
        '
        PictureBox_TrafficLight.BackColor = System.Drawing.Color.Transparent
        PictureBox_TrafficLight.Image = My.Resources.Resources.trafficlight_green
        PictureBox_TrafficLight.Location = New System.Drawing.Point(1034, 1)
        PictureBox_TrafficLight.Name = "PictureBox_TrafficLight"
        PictureBox_TrafficLight.Size = New System.Drawing.Size(14, 19)
        PictureBox_TrafficLight.TabIndex = 21
        PictureBox_TrafficLight.TabStop = False
        '
        'Label_SB_TotalCuts
        '
        Label_SB_TotalCuts.AutoSize = True
        Label_SB_TotalCuts.BackColor = System.Drawing.Color.Transparent
        Label_SB_TotalCuts.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_SB_TotalCuts.ForeColor = System.Drawing.Color.White
        Label_SB_TotalCuts.Location = New System.Drawing.Point(250, 1)
        Label_SB_TotalCuts.Margin = New System.Windows.Forms.Padding(0)
        Label_SB_TotalCuts.Name = "Label_SB_TotalCuts"
        Label_SB_TotalCuts.Padding = New System.Windows.Forms.Padding(2)
        Label_SB_TotalCuts.Size = New System.Drawing.Size(278, 18)
        Label_SB_TotalCuts.TabIndex = 7
        Label_SB_TotalCuts.Text = "|  _Gesamtanzahl der Zuschnitte pro Stückliste: 0"
        '
        'Label_SB_PL_PosAnz
        '
        Label_SB_PL_PosAnz.AutoSize = True
        Label_SB_PL_PosAnz.BackColor = System.Drawing.Color.Transparent
        Label_SB_PL_PosAnz.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_SB_PL_PosAnz.ForeColor = System.Drawing.Color.White
        Label_SB_PL_PosAnz.Location = New System.Drawing.Point(2, 1)
        Label_SB_PL_PosAnz.Margin = New System.Windows.Forms.Padding(0)
        Label_SB_PL_PosAnz.Name = "Label_SB_PL_PosAnz"
        Label_SB_PL_PosAnz.Padding = New System.Windows.Forms.Padding(2)
        Label_SB_PL_PosAnz.Size = New System.Drawing.Size(221, 18)
        Label_SB_PL_PosAnz.TabIndex = 6
        Label_SB_PL_PosAnz.Text = "|  _Anzahl der Stücklistenpositionen: 0"
        '
        'Label_SB_DateTime
        '
        Label_SB_DateTime.AutoSize = True
        Label_SB_DateTime.BackColor = System.Drawing.Color.Transparent
        Label_SB_DateTime.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label_SB_DateTime.ForeColor = System.Drawing.Color.White
        Label_SB_DateTime.Location = New System.Drawing.Point(1050, 1)
        Label_SB_DateTime.Margin = New System.Windows.Forms.Padding(0)
        Label_SB_DateTime.Name = "Label_SB_DateTime"
        Label_SB_DateTime.Padding = New System.Windows.Forms.Padding(2)
        Label_SB_DateTime.Size = New System.Drawing.Size(149, 18)
        Label_SB_DateTime.TabIndex = 5
        Label_SB_DateTime.Text = "|  23.12.2015  |  24:00:59  |"
        '
        'Timer1
        '
        Timer1.Enabled = True
        '
        'Panel_DataGridView_PartList
        '
        Panel_DataGridView_PartList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Panel_DataGridView_PartList.Controls.Add(Me.DataGridView_PartList)
        Panel_DataGridView_PartList.Location = New System.Drawing.Point(5, 404)
        Panel_DataGridView_PartList.Margin = New System.Windows.Forms.Padding(0)
        Panel_DataGridView_PartList.Name = "Panel_DataGridView_PartList"
        Panel_DataGridView_PartList.Size = New System.Drawing.Size(227, 183)
        Panel_DataGridView_PartList.TabIndex = 16
        '
        'DataGridView_PartList
        '
        Me.DataGridView_PartList.AllowUserToAddRows = False
        Me.DataGridView_PartList.AllowUserToDeleteRows = False
        Me.DataGridView_PartList.AllowUserToResizeRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_PartList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView_PartList.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_PartList.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_PartList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_PartList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_PartList.ColumnHeadersHeight = 32
        Me.DataGridView_PartList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_PartList.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView_PartList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_PartList.EnableHeadersVisualStyles = False
        Me.DataGridView_PartList.GridColor = System.Drawing.Color.White
        Me.DataGridView_PartList.Location = New System.Drawing.Point(6, 6)
        Me.DataGridView_PartList.MultiSelect = False
        Me.DataGridView_PartList.Name = "DataGridView_PartList"
        Me.DataGridView_PartList.ReadOnly = True
        Me.DataGridView_PartList.RowHeadersVisible = False
        Me.DataGridView_PartList.RowTemplate.Height = 17
        Me.DataGridView_PartList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_PartList.ShowCellErrors = False
        Me.DataGridView_PartList.ShowCellToolTips = False
        Me.DataGridView_PartList.ShowEditingIcon = False
        Me.DataGridView_PartList.ShowRowErrors = False
        Me.DataGridView_PartList.Size = New System.Drawing.Size(209, 163)
        Me.DataGridView_PartList.TabIndex = 101
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel_DataGridView_CutList
        '
        Panel_DataGridView_CutList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Panel_DataGridView_CutList.Controls.Add(Me.DataGridView_CutList)
        Panel_DataGridView_CutList.Location = New System.Drawing.Point(1465, 187)
        Panel_DataGridView_CutList.Margin = New System.Windows.Forms.Padding(0)
        Panel_DataGridView_CutList.Name = "Panel_DataGridView_CutList"
        Panel_DataGridView_CutList.Size = New System.Drawing.Size(227, 183)
        Panel_DataGridView_CutList.TabIndex = 21
        '
        'DataGridView_CutList
        '
        Me.DataGridView_CutList.AllowUserToAddRows = False
        Me.DataGridView_CutList.AllowUserToDeleteRows = False
        Me.DataGridView_CutList.AllowUserToResizeRows = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_CutList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridView_CutList.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_CutList.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_CutList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_CutList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView_CutList.ColumnHeadersHeight = 32
        Me.DataGridView_CutList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_CutList.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView_CutList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_CutList.EnableHeadersVisualStyles = False
        Me.DataGridView_CutList.GridColor = System.Drawing.Color.White
        Me.DataGridView_CutList.Location = New System.Drawing.Point(6, 3)
        Me.DataGridView_CutList.MultiSelect = False
        Me.DataGridView_CutList.Name = "DataGridView_CutList"
        Me.DataGridView_CutList.ReadOnly = True
        Me.DataGridView_CutList.RowHeadersVisible = False
        Me.DataGridView_CutList.RowTemplate.Height = 17
        Me.DataGridView_CutList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_CutList.ShowCellErrors = False
        Me.DataGridView_CutList.ShowCellToolTips = False
        Me.DataGridView_CutList.ShowEditingIcon = False
        Me.DataGridView_CutList.ShowRowErrors = False
        Me.DataGridView_CutList.Size = New System.Drawing.Size(209, 165)
        Me.DataGridView_CutList.TabIndex = 102
        '
        'Panel_DataGridView_OffcutList
        '
        Panel_DataGridView_OffcutList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Panel_DataGridView_OffcutList.Controls.Add(Me.DataGridView_OffcutList)
        Panel_DataGridView_OffcutList.Location = New System.Drawing.Point(1465, 389)
        Panel_DataGridView_OffcutList.Margin = New System.Windows.Forms.Padding(0)
        Panel_DataGridView_OffcutList.Name = "Panel_DataGridView_OffcutList"
        Panel_DataGridView_OffcutList.Size = New System.Drawing.Size(227, 183)
        Panel_DataGridView_OffcutList.TabIndex = 22
        '
        'DataGridView_OffcutList
        '
        Me.DataGridView_OffcutList.AllowUserToAddRows = False
        Me.DataGridView_OffcutList.AllowUserToDeleteRows = False
        Me.DataGridView_OffcutList.AllowUserToResizeRows = False
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_OffcutList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridView_OffcutList.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_OffcutList.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_OffcutList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_OffcutList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView_OffcutList.ColumnHeadersHeight = 32
        Me.DataGridView_OffcutList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_OffcutList.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView_OffcutList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_OffcutList.EnableHeadersVisualStyles = False
        Me.DataGridView_OffcutList.GridColor = System.Drawing.Color.White
        Me.DataGridView_OffcutList.Location = New System.Drawing.Point(6, 3)
        Me.DataGridView_OffcutList.MultiSelect = False
        Me.DataGridView_OffcutList.Name = "DataGridView_OffcutList"
        Me.DataGridView_OffcutList.ReadOnly = True
        Me.DataGridView_OffcutList.RowHeadersVisible = False
        Me.DataGridView_OffcutList.RowTemplate.Height = 17
        Me.DataGridView_OffcutList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_OffcutList.ShowCellErrors = False
        Me.DataGridView_OffcutList.ShowCellToolTips = False
        Me.DataGridView_OffcutList.ShowEditingIcon = False
        Me.DataGridView_OffcutList.ShowRowErrors = False
        Me.DataGridView_OffcutList.Size = New System.Drawing.Size(209, 165)
        Me.DataGridView_OffcutList.TabIndex = 103
        '
        'Panel_DataGridView_OrderList
        '
        Panel_DataGridView_OrderList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Panel_DataGridView_OrderList.Controls.Add(Me.DataGridView_OrderList)
        Panel_DataGridView_OrderList.Location = New System.Drawing.Point(1465, 585)
        Panel_DataGridView_OrderList.Margin = New System.Windows.Forms.Padding(0)
        Panel_DataGridView_OrderList.Name = "Panel_DataGridView_OrderList"
        Panel_DataGridView_OrderList.Size = New System.Drawing.Size(227, 183)
        Panel_DataGridView_OrderList.TabIndex = 23
        '
        'DataGridView_OrderList
        '
        Me.DataGridView_OrderList.AllowUserToAddRows = False
        Me.DataGridView_OrderList.AllowUserToDeleteRows = False
        Me.DataGridView_OrderList.AllowUserToResizeRows = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView_OrderList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridView_OrderList.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView_OrderList.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_OrderList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_OrderList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView_OrderList.ColumnHeadersHeight = 32
        Me.DataGridView_OrderList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(232, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_OrderList.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView_OrderList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView_OrderList.EnableHeadersVisualStyles = False
        Me.DataGridView_OrderList.GridColor = System.Drawing.Color.White
        Me.DataGridView_OrderList.Location = New System.Drawing.Point(6, 3)
        Me.DataGridView_OrderList.MultiSelect = False
        Me.DataGridView_OrderList.Name = "DataGridView_OrderList"
        Me.DataGridView_OrderList.ReadOnly = True
        Me.DataGridView_OrderList.RowHeadersVisible = False
        Me.DataGridView_OrderList.RowTemplate.Height = 17
        Me.DataGridView_OrderList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_OrderList.ShowCellErrors = False
        Me.DataGridView_OrderList.ShowCellToolTips = False
        Me.DataGridView_OrderList.ShowEditingIcon = False
        Me.DataGridView_OrderList.ShowRowErrors = False
        Me.DataGridView_OrderList.Size = New System.Drawing.Size(209, 165)
        Me.DataGridView_OrderList.TabIndex = 104
        '
        'Panel_TB_Help
        '
        Panel_TB_Help.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Panel_TB_Help.Controls.Add(Me.Panel_TB_Help_Sub4)
        Panel_TB_Help.Controls.Add(Me.Panel_TB_Help_SubEnd)
        Panel_TB_Help.Controls.Add(Me.Panel_TB_Help_Sub3)
        Panel_TB_Help.Controls.Add(Me.Panel_TB_Help_Sub2)
        Panel_TB_Help.Controls.Add(Me.Panel_TB_Help_Sub1)
        Panel_TB_Help.Location = New System.Drawing.Point(2, 308)
        Panel_TB_Help.Margin = New System.Windows.Forms.Padding(0)
        Panel_TB_Help.Name = "Panel_TB_Help"
        Panel_TB_Help.Size = New System.Drawing.Size(1346, 80)
        Panel_TB_Help.TabIndex = 24
        '
        'Panel_TB_Help_Sub4
        '
        Me.Panel_TB_Help_Sub4.Controls.Add(Me.Label_Div_TB_Help_Sub4)
        Me.Panel_TB_Help_Sub4.Controls.Add(Me.Label_TB_Help_Sub4)
        Me.Panel_TB_Help_Sub4.Controls.Add(Me.Button_About_SYSALIO)
        Me.Panel_TB_Help_Sub4.Controls.Add(Me.Button_Intro)
        Me.Panel_TB_Help_Sub4.Location = New System.Drawing.Point(950, 0)
        Me.Panel_TB_Help_Sub4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_TB_Help_Sub4.Name = "Panel_TB_Help_Sub4"
        Me.Panel_TB_Help_Sub4.Size = New System.Drawing.Size(226, 80)
        Me.Panel_TB_Help_Sub4.TabIndex = 20
        '
        'Label_Div_TB_Help_Sub4
        '
        Me.Label_Div_TB_Help_Sub4.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div_TB_Help_Sub4.Location = New System.Drawing.Point(4, 4)
        Me.Label_Div_TB_Help_Sub4.Name = "Label_Div_TB_Help_Sub4"
        Me.Label_Div_TB_Help_Sub4.Size = New System.Drawing.Size(1, 76)
        Me.Label_Div_TB_Help_Sub4.TabIndex = 106
        '
        'Label_TB_Help_Sub4
        '
        Me.Label_TB_Help_Sub4.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_TB_Help_Sub4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Help_Sub4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_TB_Help_Sub4.Location = New System.Drawing.Point(10, 64)
        Me.Label_TB_Help_Sub4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_Help_Sub4.Name = "Label_TB_Help_Sub4"
        Me.Label_TB_Help_Sub4.Size = New System.Drawing.Size(205, 16)
        Me.Label_TB_Help_Sub4.TabIndex = 10
        Me.Label_TB_Help_Sub4.Text = "_Sonstiges"
        Me.Label_TB_Help_Sub4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_About_SYSALIO
        '
        Me.Button_About_SYSALIO.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_About_SYSALIO.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_About_SYSALIO.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_About_SYSALIO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_About_SYSALIO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_About_SYSALIO.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_About_SYSALIO.Image = My.Resources.Resources.info_32
        Me.Button_About_SYSALIO.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_About_SYSALIO.Location = New System.Drawing.Point(100, 6)
        Me.Button_About_SYSALIO.Name = "Button_About_SYSALIO"
        Me.Button_About_SYSALIO.Size = New System.Drawing.Size(86, 56)
        Me.Button_About_SYSALIO.TabIndex = 7
        Me.Button_About_SYSALIO.TabStop = False
        Me.Button_About_SYSALIO.Text = "_Über SYSALIO"
        Me.Button_About_SYSALIO.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_About_SYSALIO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_About_SYSALIO.UseVisualStyleBackColor = False
        '
        'Button_Intro
        '
        Me.Button_Intro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Intro.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Intro.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Intro.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Intro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Intro.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Intro.Image = My.Resources.Resources.intro_32
        Me.Button_Intro.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Intro.Location = New System.Drawing.Point(10, 6)
        Me.Button_Intro.Name = "Button_Intro"
        Me.Button_Intro.Size = New System.Drawing.Size(86, 56)
        Me.Button_Intro.TabIndex = 6
        Me.Button_Intro.TabStop = False
        Me.Button_Intro.Text = "_Intro"
        Me.Button_Intro.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Intro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Intro.UseVisualStyleBackColor = False
        '
        'Panel_TB_Help_SubEnd
        '
        Me.Panel_TB_Help_SubEnd.Controls.Add(Me.Label_Div_TB_Help_SubEnd)
        Me.Panel_TB_Help_SubEnd.Location = New System.Drawing.Point(1300, 0)
        Me.Panel_TB_Help_SubEnd.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_TB_Help_SubEnd.Name = "Panel_TB_Help_SubEnd"
        Me.Panel_TB_Help_SubEnd.Size = New System.Drawing.Size(24, 80)
        Me.Panel_TB_Help_SubEnd.TabIndex = 19
        '
        'Label_Div_TB_Help_SubEnd
        '
        Me.Label_Div_TB_Help_SubEnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div_TB_Help_SubEnd.Location = New System.Drawing.Point(4, 4)
        Me.Label_Div_TB_Help_SubEnd.Name = "Label_Div_TB_Help_SubEnd"
        Me.Label_Div_TB_Help_SubEnd.Size = New System.Drawing.Size(1, 76)
        Me.Label_Div_TB_Help_SubEnd.TabIndex = 106
        '
        'Panel_TB_Help_Sub3
        '
        Me.Panel_TB_Help_Sub3.Controls.Add(Me.Button_HP_calnovia)
        Me.Panel_TB_Help_Sub3.Controls.Add(Me.Label_Div_TB_Help_Sub3)
        Me.Panel_TB_Help_Sub3.Controls.Add(Me.Button_Mail_lormelin)
        Me.Panel_TB_Help_Sub3.Controls.Add(Me.Label_TB_Help_Sub3)
        Me.Panel_TB_Help_Sub3.Controls.Add(Me.Button_HP_lormelin)
        Me.Panel_TB_Help_Sub3.Controls.Add(Me.Button_UpdateCheck)
        Me.Panel_TB_Help_Sub3.Location = New System.Drawing.Point(550, 0)
        Me.Panel_TB_Help_Sub3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_TB_Help_Sub3.Name = "Panel_TB_Help_Sub3"
        Me.Panel_TB_Help_Sub3.Size = New System.Drawing.Size(289, 80)
        Me.Panel_TB_Help_Sub3.TabIndex = 18
        '
        'Button_HP_calnovia
        '
        Me.Button_HP_calnovia.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_HP_calnovia.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_HP_calnovia.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_HP_calnovia.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_HP_calnovia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_HP_calnovia.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_HP_calnovia.Image = My.Resources.Resources.calnovia_home_32
        Me.Button_HP_calnovia.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_HP_calnovia.Location = New System.Drawing.Point(210, 6)
        Me.Button_HP_calnovia.Name = "Button_HP_calnovia"
        Me.Button_HP_calnovia.Size = New System.Drawing.Size(86, 56)
        Me.Button_HP_calnovia.TabIndex = 107
        Me.Button_HP_calnovia.TabStop = False
        Me.Button_HP_calnovia.Text = "_calnovia.de"
        Me.Button_HP_calnovia.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_HP_calnovia.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_HP_calnovia.UseVisualStyleBackColor = False
        '
        'Label_Div_TB_Help_Sub3
        '
        Me.Label_Div_TB_Help_Sub3.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div_TB_Help_Sub3.Location = New System.Drawing.Point(4, 4)
        Me.Label_Div_TB_Help_Sub3.Name = "Label_Div_TB_Help_Sub3"
        Me.Label_Div_TB_Help_Sub3.Size = New System.Drawing.Size(1, 76)
        Me.Label_Div_TB_Help_Sub3.TabIndex = 106
        '
        'Button_Mail_lormelin
        '
        Me.Button_Mail_lormelin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Mail_lormelin.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Mail_lormelin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Mail_lormelin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Mail_lormelin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Mail_lormelin.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Mail_lormelin.Image = My.Resources.Resources.email_32
        Me.Button_Mail_lormelin.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Mail_lormelin.Location = New System.Drawing.Point(190, 6)
        Me.Button_Mail_lormelin.Name = "Button_Mail_lormelin"
        Me.Button_Mail_lormelin.Size = New System.Drawing.Size(86, 56)
        Me.Button_Mail_lormelin.TabIndex = 11
        Me.Button_Mail_lormelin.TabStop = False
        Me.Button_Mail_lormelin.Text = "_e-mail"
        Me.Button_Mail_lormelin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Mail_lormelin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Mail_lormelin.UseVisualStyleBackColor = False
        '
        'Label_TB_Help_Sub3
        '
        Me.Label_TB_Help_Sub3.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_TB_Help_Sub3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Help_Sub3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_TB_Help_Sub3.Location = New System.Drawing.Point(10, 64)
        Me.Label_TB_Help_Sub3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_Help_Sub3.Name = "Label_TB_Help_Sub3"
        Me.Label_TB_Help_Sub3.Size = New System.Drawing.Size(274, 16)
        Me.Label_TB_Help_Sub3.TabIndex = 10
        Me.Label_TB_Help_Sub3.Text = "_Online"
        Me.Label_TB_Help_Sub3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_HP_lormelin
        '
        Me.Button_HP_lormelin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_HP_lormelin.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_HP_lormelin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_HP_lormelin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_HP_lormelin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_HP_lormelin.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_HP_lormelin.Image = My.Resources.Resources.lormelin_home_32
        Me.Button_HP_lormelin.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_HP_lormelin.Location = New System.Drawing.Point(100, 6)
        Me.Button_HP_lormelin.Name = "Button_HP_lormelin"
        Me.Button_HP_lormelin.Size = New System.Drawing.Size(86, 56)
        Me.Button_HP_lormelin.TabIndex = 7
        Me.Button_HP_lormelin.TabStop = False
        Me.Button_HP_lormelin.Text = "_lormelin.de"
        Me.Button_HP_lormelin.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_HP_lormelin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_HP_lormelin.UseVisualStyleBackColor = False
        '
        'Button_UpdateCheck
        '
        Me.Button_UpdateCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_UpdateCheck.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_UpdateCheck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_UpdateCheck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_UpdateCheck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_UpdateCheck.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_UpdateCheck.Image = My.Resources.Resources.update_32
        Me.Button_UpdateCheck.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_UpdateCheck.Location = New System.Drawing.Point(10, 6)
        Me.Button_UpdateCheck.Name = "Button_UpdateCheck"
        Me.Button_UpdateCheck.Size = New System.Drawing.Size(86, 56)
        Me.Button_UpdateCheck.TabIndex = 6
        Me.Button_UpdateCheck.TabStop = False
        Me.Button_UpdateCheck.Text = "_Update"
        Me.Button_UpdateCheck.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_UpdateCheck.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_UpdateCheck.UseVisualStyleBackColor = False
        '
        'Panel_TB_Help_Sub2
        '
        Me.Panel_TB_Help_Sub2.Controls.Add(Me.Button_SelectEdition)
        Me.Panel_TB_Help_Sub2.Controls.Add(Me.Label_Div_TB_Help_Sub2)
        Me.Panel_TB_Help_Sub2.Controls.Add(Me.Button_OrderAssistant)
        Me.Panel_TB_Help_Sub2.Controls.Add(Me.Button_EULA)
        Me.Panel_TB_Help_Sub2.Controls.Add(Me.Label_TB_Help_Sub2)
        Me.Panel_TB_Help_Sub2.Controls.Add(Me.Button_Activate)
        Me.Panel_TB_Help_Sub2.Location = New System.Drawing.Point(150, 0)
        Me.Panel_TB_Help_Sub2.Name = "Panel_TB_Help_Sub2"
        Me.Panel_TB_Help_Sub2.Size = New System.Drawing.Size(362, 80)
        Me.Panel_TB_Help_Sub2.TabIndex = 17
        '
        'Button_SelectEdition
        '
        Me.Button_SelectEdition.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_SelectEdition.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SelectEdition.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_SelectEdition.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_SelectEdition.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_SelectEdition.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SelectEdition.Image = My.Resources.Resources.edition_32
        Me.Button_SelectEdition.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_SelectEdition.Location = New System.Drawing.Point(10, 6)
        Me.Button_SelectEdition.Name = "Button_SelectEdition"
        Me.Button_SelectEdition.Size = New System.Drawing.Size(86, 56)
        Me.Button_SelectEdition.TabIndex = 107
        Me.Button_SelectEdition.TabStop = False
        Me.Button_SelectEdition.Text = "_Edition"
        Me.Button_SelectEdition.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SelectEdition.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_SelectEdition.UseVisualStyleBackColor = False
        '
        'Label_Div_TB_Help_Sub2
        '
        Me.Label_Div_TB_Help_Sub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_Div_TB_Help_Sub2.Location = New System.Drawing.Point(4, 4)
        Me.Label_Div_TB_Help_Sub2.Name = "Label_Div_TB_Help_Sub2"
        Me.Label_Div_TB_Help_Sub2.Size = New System.Drawing.Size(1, 76)
        Me.Label_Div_TB_Help_Sub2.TabIndex = 106
        '
        'Button_OrderAssistant
        '
        Me.Button_OrderAssistant.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_OrderAssistant.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_OrderAssistant.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_OrderAssistant.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_OrderAssistant.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_OrderAssistant.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_OrderAssistant.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_OrderAssistant.Image = My.Resources.Resources.orderassistent_16
        Me.Button_OrderAssistant.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_OrderAssistant.Location = New System.Drawing.Point(100, 36)
        Me.Button_OrderAssistant.Name = "Button_OrderAssistant"
        Me.Button_OrderAssistant.Size = New System.Drawing.Size(156, 26)
        Me.Button_OrderAssistant.TabIndex = 21
        Me.Button_OrderAssistant.TabStop = False
        Me.Button_OrderAssistant.Text = "_Bestellassistent"
        Me.Button_OrderAssistant.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_OrderAssistant.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_OrderAssistant.UseVisualStyleBackColor = False
        '
        'Button_EULA
        '
        Me.Button_EULA.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_EULA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_EULA.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_EULA.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_EULA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_EULA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_EULA.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_EULA.Image = My.Resources.Resources.licensefile_16
        Me.Button_EULA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_EULA.Location = New System.Drawing.Point(100, 6)
        Me.Button_EULA.Name = "Button_EULA"
        Me.Button_EULA.Size = New System.Drawing.Size(156, 26)
        Me.Button_EULA.TabIndex = 20
        Me.Button_EULA.TabStop = False
        Me.Button_EULA.Text = "_Lizenzvereinbarung"
        Me.Button_EULA.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_EULA.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_EULA.UseVisualStyleBackColor = False
        '
        'Label_TB_Help_Sub2
        '
        Me.Label_TB_Help_Sub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_TB_Help_Sub2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Help_Sub2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_TB_Help_Sub2.Location = New System.Drawing.Point(10, 64)
        Me.Label_TB_Help_Sub2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_Help_Sub2.Name = "Label_TB_Help_Sub2"
        Me.Label_TB_Help_Sub2.Size = New System.Drawing.Size(345, 16)
        Me.Label_TB_Help_Sub2.TabIndex = 16
        Me.Label_TB_Help_Sub2.Text = "_Software-Lizenz"
        Me.Label_TB_Help_Sub2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Activate
        '
        Me.Button_Activate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Activate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Activate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Activate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Activate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Activate.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Activate.Image = My.Resources.Resources.activate_32
        Me.Button_Activate.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Activate.Location = New System.Drawing.Point(260, 6)
        Me.Button_Activate.Name = "Button_Activate"
        Me.Button_Activate.Size = New System.Drawing.Size(86, 56)
        Me.Button_Activate.TabIndex = 13
        Me.Button_Activate.TabStop = False
        Me.Button_Activate.Text = "_Aktivieren"
        Me.Button_Activate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Activate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Activate.UseVisualStyleBackColor = False
        '
        'Panel_TB_Help_Sub1
        '
        Me.Panel_TB_Help_Sub1.Controls.Add(Me.Label_TB_Help_Sub1)
        Me.Panel_TB_Help_Sub1.Controls.Add(Me.Button_Handbook)
        Me.Panel_TB_Help_Sub1.Location = New System.Drawing.Point(0, 0)
        Me.Panel_TB_Help_Sub1.Name = "Panel_TB_Help_Sub1"
        Me.Panel_TB_Help_Sub1.Size = New System.Drawing.Size(144, 80)
        Me.Panel_TB_Help_Sub1.TabIndex = 14
        '
        'Label_TB_Help_Sub1
        '
        Me.Label_TB_Help_Sub1.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Label_TB_Help_Sub1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TB_Help_Sub1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.Label_TB_Help_Sub1.Location = New System.Drawing.Point(4, 64)
        Me.Label_TB_Help_Sub1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TB_Help_Sub1.Name = "Label_TB_Help_Sub1"
        Me.Label_TB_Help_Sub1.Size = New System.Drawing.Size(110, 16)
        Me.Label_TB_Help_Sub1.TabIndex = 14
        Me.Label_TB_Help_Sub1.Text = "_Hilfe"
        Me.Label_TB_Help_Sub1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_Handbook
        '
        Me.Button_Handbook.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button_Handbook.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Handbook.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Handbook.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Handbook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Handbook.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Handbook.Image = My.Resources.Resources.helpfile_32
        Me.Button_Handbook.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Handbook.Location = New System.Drawing.Point(8, 6)
        Me.Button_Handbook.Name = "Button_Handbook"
        Me.Button_Handbook.Size = New System.Drawing.Size(106, 56)
        Me.Button_Handbook.TabIndex = 13
        Me.Button_Handbook.TabStop = False
        Me.Button_Handbook.Text = "_Handbuch [F1]"
        Me.Button_Handbook.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Handbook.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Handbook.UseVisualStyleBackColor = False
        '
        'Button_Focus
        '
        Me.Button_Focus.Location = New System.Drawing.Point(1535, 12)
        Me.Button_Focus.Name = "Button_Focus"
        Me.Button_Focus.Size = New System.Drawing.Size(55, 27)
        Me.Button_Focus.TabIndex = 110
        Me.Button_Focus.TabStop = False
        Me.Button_Focus.Text = "X"
        Me.Button_Focus.UseVisualStyleBackColor = True
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(1625, 4)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(115, 36)
        Me.WebBrowser1.TabIndex = 26
        Me.WebBrowser1.TabStop = False
        '
        'Panel_CutListBar
        '
        Panel_CutListBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(207, Byte), Integer))
        Panel_CutListBar.Controls.Add(Me.Panel_Actual_Scheme)
        Panel_CutListBar.Controls.Add(Me.Panel_Cuttings)
        Panel_CutListBar.Controls.Add(Me.Panel_Schemes)
        Panel_CutListBar.Controls.Add(Me.Panel_ActualBar_Sum)
        Panel_CutListBar.Controls.Add(Me.Label_CutListGFX)
        Panel_CutListBar.Controls.Add(Me.Panel_ActualBar)
        Panel_CutListBar.Controls.Add(Me.Panel_HZ)
        Panel_CutListBar.Controls.Add(Me.PictureBox_Bar)
        Panel_CutListBar.Location = New System.Drawing.Point(2, 771)
        Panel_CutListBar.Name = "Panel_CutListBar"
        Panel_CutListBar.Size = New System.Drawing.Size(1698, 70)
        Panel_CutListBar.TabIndex = 27
        '
        'Panel_Actual_Scheme
        '
        Me.Panel_Actual_Scheme.BackgroundImage = My.Resources.Resources.input_200x22_f
        Me.Panel_Actual_Scheme.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Actual_Scheme.Controls.Add(Me.Label_Actual_Scheme_Text)
        Me.Panel_Actual_Scheme.Controls.Add(Me.Label_Actual_Scheme)
        Me.Panel_Actual_Scheme.Location = New System.Drawing.Point(1020, 7)
        Me.Panel_Actual_Scheme.Name = "Panel_Actual_Scheme"
        Me.Panel_Actual_Scheme.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Actual_Scheme.TabIndex = 71
        '
        'Label_Actual_Scheme_Text
        '
        Me.Label_Actual_Scheme_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Actual_Scheme_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Actual_Scheme_Text.Image = My.Resources.Resources.combo_label_300x22_f
        Me.Label_Actual_Scheme_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Actual_Scheme_Text.Location = New System.Drawing.Point(150, 0)
        Me.Label_Actual_Scheme_Text.Name = "Label_Actual_Scheme_Text"
        Me.Label_Actual_Scheme_Text.Size = New System.Drawing.Size(46, 22)
        Me.Label_Actual_Scheme_Text.TabIndex = 55
        Me.Label_Actual_Scheme_Text.Text = "Ξ 999"
        Me.Label_Actual_Scheme_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Actual_Scheme
        '
        Me.Label_Actual_Scheme.BackColor = System.Drawing.Color.Transparent
        Me.Label_Actual_Scheme.ForeColor = System.Drawing.Color.Black
        Me.Label_Actual_Scheme.Location = New System.Drawing.Point(5, 2)
        Me.Label_Actual_Scheme.Name = "Label_Actual_Scheme"
        Me.Label_Actual_Scheme.Size = New System.Drawing.Size(145, 18)
        Me.Label_Actual_Scheme.TabIndex = 0
        Me.Label_Actual_Scheme.Text = "_Schnittschema-Nr.:"
        Me.Label_Actual_Scheme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Cuttings
        '
        Me.Panel_Cuttings.BackgroundImage = My.Resources.Resources.input_200x22_f
        Me.Panel_Cuttings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Cuttings.Controls.Add(Me.Label_Cuttings_Text)
        Me.Panel_Cuttings.Controls.Add(Me.Label_Cuttings)
        Me.Panel_Cuttings.Location = New System.Drawing.Point(1440, 7)
        Me.Panel_Cuttings.Name = "Panel_Cuttings"
        Me.Panel_Cuttings.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Cuttings.TabIndex = 70
        '
        'Label_Cuttings_Text
        '
        Me.Label_Cuttings_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Cuttings_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Cuttings_Text.Image = My.Resources.Resources.combo_label_300x22_f
        Me.Label_Cuttings_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Cuttings_Text.Location = New System.Drawing.Point(150, 0)
        Me.Label_Cuttings_Text.Name = "Label_Cuttings_Text"
        Me.Label_Cuttings_Text.Size = New System.Drawing.Size(46, 22)
        Me.Label_Cuttings_Text.TabIndex = 55
        Me.Label_Cuttings_Text.Text = "999"
        Me.Label_Cuttings_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Cuttings
        '
        Me.Label_Cuttings.BackColor = System.Drawing.Color.Transparent
        Me.Label_Cuttings.ForeColor = System.Drawing.Color.Black
        Me.Label_Cuttings.Location = New System.Drawing.Point(5, 2)
        Me.Label_Cuttings.Name = "Label_Cuttings"
        Me.Label_Cuttings.Size = New System.Drawing.Size(145, 18)
        Me.Label_Cuttings.TabIndex = 0
        Me.Label_Cuttings.Text = "_Zuschnitte pro Stange:"
        Me.Label_Cuttings.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Schemes
        '
        Me.Panel_Schemes.BackgroundImage = My.Resources.Resources.input_200x22_f
        Me.Panel_Schemes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Schemes.Controls.Add(Me.Label_Schemes_Text)
        Me.Panel_Schemes.Controls.Add(Me.Label_Schemes)
        Me.Panel_Schemes.Location = New System.Drawing.Point(1230, 7)
        Me.Panel_Schemes.Name = "Panel_Schemes"
        Me.Panel_Schemes.Size = New System.Drawing.Size(200, 22)
        Me.Panel_Schemes.TabIndex = 69
        '
        'Label_Schemes_Text
        '
        Me.Label_Schemes_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_Schemes_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_Schemes_Text.Image = My.Resources.Resources.combo_label_300x22_f
        Me.Label_Schemes_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_Schemes_Text.Location = New System.Drawing.Point(150, 0)
        Me.Label_Schemes_Text.Name = "Label_Schemes_Text"
        Me.Label_Schemes_Text.Size = New System.Drawing.Size(46, 22)
        Me.Label_Schemes_Text.TabIndex = 55
        Me.Label_Schemes_Text.Text = "999 x"
        Me.Label_Schemes_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Schemes
        '
        Me.Label_Schemes.BackColor = System.Drawing.Color.Transparent
        Me.Label_Schemes.ForeColor = System.Drawing.Color.Black
        Me.Label_Schemes.Location = New System.Drawing.Point(5, 2)
        Me.Label_Schemes.Name = "Label_Schemes"
        Me.Label_Schemes.Size = New System.Drawing.Size(145, 18)
        Me.Label_Schemes.TabIndex = 0
        Me.Label_Schemes.Text = "_Schnittschema verwendet:"
        Me.Label_Schemes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_ActualBar_Sum
        '
        Me.Panel_ActualBar_Sum.BackgroundImage = My.Resources.Resources.input_442x22_f
        Me.Panel_ActualBar_Sum.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_ActualBar_Sum.Controls.Add(Me.Button_Bar_MoveNext)
        Me.Panel_ActualBar_Sum.Controls.Add(Me.Button_Bar_MoveBack)
        Me.Panel_ActualBar_Sum.Controls.Add(Me.Label_ActualBar_Sum_Text)
        Me.Panel_ActualBar_Sum.Controls.Add(Me.Label_ActualBar_Sum)
        Me.Panel_ActualBar_Sum.Location = New System.Drawing.Point(722, 7)
        Me.Panel_ActualBar_Sum.Name = "Panel_ActualBar_Sum"
        Me.Panel_ActualBar_Sum.Size = New System.Drawing.Size(274, 22)
        Me.Panel_ActualBar_Sum.TabIndex = 68
        '
        'Button_Bar_MoveNext
        '
        Me.Button_Bar_MoveNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Bar_MoveNext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Bar_MoveNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Bar_MoveNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Bar_MoveNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Bar_MoveNext.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Bar_MoveNext.Image = My.Resources.Resources.move_next_16
        Me.Button_Bar_MoveNext.Location = New System.Drawing.Point(252, 0)
        Me.Button_Bar_MoveNext.Name = "Button_Bar_MoveNext"
        Me.Button_Bar_MoveNext.Size = New System.Drawing.Size(22, 22)
        Me.Button_Bar_MoveNext.TabIndex = 71
        Me.Button_Bar_MoveNext.TabStop = False
        Me.Button_Bar_MoveNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Bar_MoveNext.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Bar_MoveNext.UseVisualStyleBackColor = False
        '
        'Button_Bar_MoveBack
        '
        Me.Button_Bar_MoveBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Bar_MoveBack.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Bar_MoveBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Bar_MoveBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Bar_MoveBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Bar_MoveBack.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Bar_MoveBack.Image = My.Resources.Resources.move_back_16
        Me.Button_Bar_MoveBack.Location = New System.Drawing.Point(231, 0)
        Me.Button_Bar_MoveBack.Name = "Button_Bar_MoveBack"
        Me.Button_Bar_MoveBack.Size = New System.Drawing.Size(22, 22)
        Me.Button_Bar_MoveBack.TabIndex = 70
        Me.Button_Bar_MoveBack.TabStop = False
        Me.Button_Bar_MoveBack.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Bar_MoveBack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Bar_MoveBack.UseVisualStyleBackColor = False
        '
        'Label_ActualBar_Sum_Text
        '
        Me.Label_ActualBar_Sum_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label_ActualBar_Sum_Text.ForeColor = System.Drawing.Color.Black
        Me.Label_ActualBar_Sum_Text.Image = My.Resources.Resources.combo_label_300x22_f
        Me.Label_ActualBar_Sum_Text.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_ActualBar_Sum_Text.Location = New System.Drawing.Point(108, 0)
        Me.Label_ActualBar_Sum_Text.Name = "Label_ActualBar_Sum_Text"
        Me.Label_ActualBar_Sum_Text.Size = New System.Drawing.Size(120, 22)
        Me.Label_ActualBar_Sum_Text.TabIndex = 54
        Me.Label_ActualBar_Sum_Text.Text = "# 001 - 001...999"
        Me.Label_ActualBar_Sum_Text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_ActualBar_Sum
        '
        Me.Label_ActualBar_Sum.BackColor = System.Drawing.Color.Transparent
        Me.Label_ActualBar_Sum.ForeColor = System.Drawing.Color.Black
        Me.Label_ActualBar_Sum.Location = New System.Drawing.Point(5, 2)
        Me.Label_ActualBar_Sum.Name = "Label_ActualBar_Sum"
        Me.Label_ActualBar_Sum.Size = New System.Drawing.Size(103, 18)
        Me.Label_ActualBar_Sum.TabIndex = 0
        Me.Label_ActualBar_Sum.Text = "_Stangen-Nr.:"
        Me.Label_ActualBar_Sum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_CutListGFX
        '
        Me.Label_CutListGFX.AutoSize = True
        Me.Label_CutListGFX.BackColor = System.Drawing.Color.Orange
        Me.Label_CutListGFX.ForeColor = System.Drawing.Color.Black
        Me.Label_CutListGFX.Location = New System.Drawing.Point(15, 29)
        Me.Label_CutListGFX.Name = "Label_CutListGFX"
        Me.Label_CutListGFX.Size = New System.Drawing.Size(25, 13)
        Me.Label_CutListGFX.TabIndex = 39
        Me.Label_CutListGFX.Text = "LLL"
        Me.Label_CutListGFX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label_CutListGFX.Visible = False
        '
        'Panel_ActualBar
        '
        Me.Panel_ActualBar.BackgroundImage = My.Resources.Resources.input_200x22_f
        Me.Panel_ActualBar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_ActualBar.Controls.Add(Me.Button_Combo_Bar)
        Me.Panel_ActualBar.Controls.Add(Me.Label_ActualBar_Text)
        Me.Panel_ActualBar.Controls.Add(Me.Label_ActualBar)
        Me.Panel_ActualBar.Controls.Add(Me.ComboBox_Bar)
        Me.Panel_ActualBar.Location = New System.Drawing.Point(516, 7)
        Me.Panel_ActualBar.Name = "Panel_ActualBar"
        Me.Panel_ActualBar.Size = New System.Drawing.Size(200, 22)
        Me.Panel_ActualBar.TabIndex = 37
        '
        'Button_Combo_Bar
        '
        Me.Button_Combo_Bar.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Button_Combo_Bar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Button_Combo_Bar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.Button_Combo_Bar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Button_Combo_Bar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    End Sub

End Class

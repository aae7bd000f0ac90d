Partial Class ExLaserForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'Calib_Command2
        '
        Calib_Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Calib_Command2.Location = New System.Drawing.Point(37, 267)
        Calib_Command2.Name = "Calib_Command2"
        Calib_Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Command2.Size = New System.Drawing.Size(113, 41)
        Calib_Command2.TabIndex = 39
        Calib_Command2.Text = "Auto Run"
        ToolTip1.SetToolTip(Calib_Command2, "Calibrate to External detector")
        Calib_Command2.UseVisualStyleBackColor = False
        '
        'Main_CmdMvDn
        '
        Main_CmdMvDn.BackColor = System.Drawing.SystemColors.Control
        Main_CmdMvDn.Cursor = System.Windows.Forms.Cursors.Default
        Main_CmdMvDn.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Main_CmdMvDn.ForeColor = System.Drawing.SystemColors.ControlText
        Main_CmdMvDn.Location = New System.Drawing.Point(10, 71)
        Main_CmdMvDn.Name = "Main_CmdMvDn"
        Main_CmdMvDn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Main_CmdMvDn.Size = New System.Drawing.Size(15, 20)
        Main_CmdMvDn.TabIndex = 474
        Main_CmdMvDn.Text = "-"
        ToolTip1.SetToolTip(Main_CmdMvDn, "Run Blower Motor Medium Speed")
        Main_CmdMvDn.UseVisualStyleBackColor = False
        '
        'Main_CmdMvUp
        '
        Main_CmdMvUp.BackColor = System.Drawing.SystemColors.Control
        Main_CmdMvUp.Cursor = System.Windows.Forms.Cursors.Default
        Main_CmdMvUp.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Main_CmdMvUp.ForeColor = System.Drawing.SystemColors.ControlText
        Main_CmdMvUp.Location = New System.Drawing.Point(24, 71)
        Main_CmdMvUp.Name = "Main_CmdMvUp"
        Main_CmdMvUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Main_CmdMvUp.Size = New System.Drawing.Size(15, 20)
        Main_CmdMvUp.TabIndex = 473
        Main_CmdMvUp.Text = "+"
        Main_CmdMvUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ToolTip1.SetToolTip(Main_CmdMvUp, "Run Blower Motor Slow Speed")
        Main_CmdMvUp.UseVisualStyleBackColor = False
        '
        'Advan_Command6
        '
        Advan_Command6.BackColor = System.Drawing.SystemColors.Control
        Advan_Command6.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command6.Location = New System.Drawing.Point(8, 64)
        Advan_Command6.Name = "Advan_Command6"
        Advan_Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command6.Size = New System.Drawing.Size(65, 21)
        Advan_Command6.TabIndex = 37
        Advan_Command6.Text = "Fast"
        ToolTip1.SetToolTip(Advan_Command6, "Run Blower Motor High Speed")
        Advan_Command6.UseVisualStyleBackColor = False
        '
        'Advan_Command8
        '
        Advan_Command8.BackColor = System.Drawing.SystemColors.Control
        Advan_Command8.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Command8.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command8.Location = New System.Drawing.Point(8, 40)
        Advan_Command8.Name = "Advan_Command8"
        Advan_Command8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command8.Size = New System.Drawing.Size(65, 21)
        Advan_Command8.TabIndex = 36
        Advan_Command8.Text = "Medium"
        ToolTip1.SetToolTip(Advan_Command8, "Run Blower Motor Medium Speed")
        Advan_Command8.UseVisualStyleBackColor = False
        '
        'Advan_Command10
        '
        Advan_Command10.BackColor = System.Drawing.SystemColors.Control
        Advan_Command10.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Command10.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command10.Location = New System.Drawing.Point(8, 16)
        Advan_Command10.Name = "Advan_Command10"
        Advan_Command10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command10.Size = New System.Drawing.Size(65, 21)
        Advan_Command10.TabIndex = 35
        Advan_Command10.Text = "Slow"
        ToolTip1.SetToolTip(Advan_Command10, "Run Blower Motor Slow Speed")
        Advan_Command10.UseVisualStyleBackColor = False
        '
        'Main_Slider2
        '
        Main_Slider2.AutoSize = False
        Main_Slider2.BackColor = System.Drawing.Color.White
        Main_Slider2.LargeChange = 1
        Main_Slider2.Location = New System.Drawing.Point(565, 237)
        Main_Slider2.Maximum = 500
        Main_Slider2.Name = "Main_Slider2"
        Main_Slider2.Size = New System.Drawing.Size(150, 27)
        Main_Slider2.TabIndex = 515
        Main_Slider2.Tag = ""
        Main_Slider2.TickFrequency = 50
        ToolTip1.SetToolTip(Main_Slider2, "Set Rep Rate")
        '
        'Advan_CmdMvDn
        '
        Advan_CmdMvDn.BackColor = System.Drawing.SystemColors.Control
        Advan_CmdMvDn.Cursor = System.Windows.Forms.Cursors.Default
        Advan_CmdMvDn.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_CmdMvDn.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_CmdMvDn.Location = New System.Drawing.Point(9, 131)
        Advan_CmdMvDn.Name = "Advan_CmdMvDn"
        Advan_CmdMvDn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_CmdMvDn.Size = New System.Drawing.Size(15, 20)
        Advan_CmdMvDn.TabIndex = 519
        Advan_CmdMvDn.Text = "-"
        ToolTip1.SetToolTip(Advan_CmdMvDn, "Run Blower Motor Medium Speed")
        Advan_CmdMvDn.UseVisualStyleBackColor = False
        Advan_CmdMvDn.Visible = False
        '
        'Advan_CmdMvUp
        '
        Advan_CmdMvUp.BackColor = System.Drawing.SystemColors.Control
        Advan_CmdMvUp.Cursor = System.Windows.Forms.Cursors.Default
        Advan_CmdMvUp.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_CmdMvUp.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_CmdMvUp.Location = New System.Drawing.Point(72, 131)
        Advan_CmdMvUp.Name = "Advan_CmdMvUp"
        Advan_CmdMvUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_CmdMvUp.Size = New System.Drawing.Size(15, 20)
        Advan_CmdMvUp.TabIndex = 518
        Advan_CmdMvUp.Text = "+"
        Advan_CmdMvUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ToolTip1.SetToolTip(Advan_CmdMvUp, "Run Blower Motor Slow Speed")
        Advan_CmdMvUp.UseVisualStyleBackColor = False
        Advan_CmdMvUp.Visible = False
        '
        'ComboBox1
        '
        ComboBox1.BackColor = System.Drawing.Color.SeaShell
        ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ComboBox1.ForeColor = System.Drawing.Color.Black
        ComboBox1.FormattingEnabled = True
        ComboBox1.Location = New System.Drawing.Point(300, -1)
        ComboBox1.Name = "ComboBox1"
        ComboBox1.Size = New System.Drawing.Size(170, 23)
        ComboBox1.TabIndex = 372
        '
        'Main_Label39
        '
        Main_Label39.BackColor = System.Drawing.Color.White
        Main_Label39.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Main_Label39.ForeColor = System.Drawing.Color.Red
        Main_Label39.Location = New System.Drawing.Point(472, 1)
        Main_Label39.Name = "Main_Label39"
        Main_Label39.Size = New System.Drawing.Size(170, 20)
        Main_Label39.TabIndex = 373
        Main_Label39.Text = "Please Select A/D Card"
        Main_Label39.Visible = False
        '
        'TabPage5
        '
        TabPage5.AutoScroll = True
        TabPage5.BackColor = System.Drawing.Color.Silver
        TabPage5.Controls.Add(Advan_Shape13)
        TabPage5.Controls.Add(Advan_Shape12)
        TabPage5.Controls.Add(Advan_Frame12)
        TabPage5.Controls.Add(Advan_Text5)
        TabPage5.Controls.Add(Advan_Command9)
        TabPage5.Controls.Add(Advan_Frame10)
        TabPage5.Controls.Add(Advan_Frame2)
        TabPage5.Controls.Add(Advan_Command7)
        TabPage5.Controls.Add(Advan_Command48)
        TabPage5.Controls.Add(Advan_Command47)
        TabPage5.Controls.Add(Advan_Text9)
        TabPage5.Controls.Add(Advan_Text8)
        TabPage5.Controls.Add(Advan_Text7)
        TabPage5.Controls.Add(Advan_Text4)
        TabPage5.Controls.Add(Advan_Text3)
        TabPage5.Controls.Add(Advan_Text2)
        TabPage5.Controls.Add(Advan_Text1)
        TabPage5.Controls.Add(Advan_Command20)
        TabPage5.Controls.Add(Advan_Command12)
        TabPage5.Controls.Add(Advan_Frame1)
        TabPage5.Controls.Add(Advan_Command30)
        TabPage5.Controls.Add(Advan_Command29)
        TabPage5.Controls.Add(Advan_Command3)
        TabPage5.Controls.Add(Advan_Command2)
        TabPage5.Controls.Add(Advan_Shape20)
        TabPage5.Controls.Add(Advan_Label9)
        TabPage5.Controls.Add(Advan_Label8)
        TabPage5.Controls.Add(Advan_Shape11)
        TabPage5.Controls.Add(Advan_Label6)
        TabPage5.Controls.Add(Advan_Label5)
        TabPage5.Controls.Add(Advan_Label4)
        TabPage5.Controls.Add(Advan_Label3)
        TabPage5.Controls.Add(Advan_Label2)
        TabPage5.Controls.Add(Advan_Command4)
        TabPage5.Controls.Add(Advan_Command43)
        TabPage5.Controls.Add(Advan_ChkTestMode)
        TabPage5.Controls.Add(Advan_Frame11)
        TabPage5.Controls.Add(Advan_Frame9)
        TabPage5.Controls.Add(Advan_Frame8)
        TabPage5.Controls.Add(Advan_Frame7)
        TabPage5.Controls.Add(Advan_Frame5)
        TabPage5.Controls.Add(Advan_Frame4)
        TabPage5.Controls.Add(Advan_Frame6)
        TabPage5.Controls.Add(Advan_Label1)
        TabPage5.Controls.Add(Advan_Frame3)
        TabPage5.Location = New System.Drawing.Point(4, 24)
        TabPage5.Name = "TabPage5"
        TabPage5.Padding = New System.Windows.Forms.Padding(3)
        TabPage5.Size = New System.Drawing.Size(876, 640)
        TabPage5.TabIndex = 3
        TabPage5.Text = "Advanced"
        '
        'Advan_Shape13
        '
        Advan_Shape13.BackColor = System.Drawing.Color.Red
        Advan_Shape13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Advan_Shape13.ForeColor = System.Drawing.Color.Black
        Advan_Shape13.Location = New System.Drawing.Point(475, 294)
        Advan_Shape13.Name = "Advan_Shape13"
        Advan_Shape13.Size = New System.Drawing.Size(7, 7)
        Advan_Shape13.TabIndex = 517
        Advan_Shape13.Text = "Shape16"
        Advan_Shape13.Visible = False
        '
        'Advan_Shape12
        '
        Advan_Shape12.BackColor = System.Drawing.Color.Red
        Advan_Shape12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Advan_Shape12.ForeColor = System.Drawing.Color.Black
        Advan_Shape12.Location = New System.Drawing.Point(322, 294)
        Advan_Shape12.Name = "Advan_Shape12"
        Advan_Shape12.Size = New System.Drawing.Size(7, 7)
        Advan_Shape12.TabIndex = 516
        Advan_Shape12.Text = "Shape16"
        Advan_Shape12.Visible = False
        '
        'Advan_Frame12
        '
        Advan_Frame12.Controls.Add(Advan_TextCtrlV)
        Advan_Frame12.Controls.Add(Advan_CmdMvDn)
        Advan_Frame12.Controls.Add(Advan_CmdMvUp)
        Advan_Frame12.Controls.Add(Advan_LabelCtrlV)
        Advan_Frame12.Controls.Add(Advan_LabelMvFrq)
        Advan_Frame12.Controls.Add(Advan_Slider2)
        Advan_Frame12.Controls.Add(Advan_CmdMvStop)
        Advan_Frame12.Controls.Add(Advan_CmdMvStart)
        Advan_Frame12.Controls.Add(Advan_Text24V)
        Advan_Frame12.Controls.Add(Advan_TextRPM)
        Advan_Frame12.Controls.Add(Advan_LabelRPM)
        Advan_Frame12.Controls.Add(Advan_Label24V)
        Advan_Frame12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Advan_Frame12.Location = New System.Drawing.Point(27, 97)
        Advan_Frame12.Name = "Advan_Frame12"
        Advan_Frame12.Size = New System.Drawing.Size(97, 131)
        Advan_Frame12.TabIndex = 509
        Advan_Frame12.TabStop = False
        Advan_Frame12.Text = "Blower Test"
        '
        'Advan_TextCtrlV
        '
        Advan_TextCtrlV.AcceptsReturn = True
        Advan_TextCtrlV.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Advan_TextCtrlV.Cursor = System.Windows.Forms.Cursors.IBeam
        Advan_TextCtrlV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_TextCtrlV.ForeColor = System.Drawing.Color.LimeGreen
        Advan_TextCtrlV.Location = New System.Drawing.Point(11, 131)
        Advan_TextCtrlV.MaxLength = 0
        Advan_TextCtrlV.Name = "Advan_TextCtrlV"
        Advan_TextCtrlV.ReadOnly = True
        Advan_TextCtrlV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_TextCtrlV.Size = New System.Drawing.Size(74, 20)
        Advan_TextCtrlV.TabIndex = 516
        Advan_TextCtrlV.Text = "0"
        '
        'Advan_LabelCtrlV
        '
        Advan_LabelCtrlV.AutoSize = True
        Advan_LabelCtrlV.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Advan_LabelCtrlV.Cursor = System.Windows.Forms.Cursors.Default
        Advan_LabelCtrlV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_LabelCtrlV.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_LabelCtrlV.Location = New System.Drawing.Point(8, 152)
        Advan_LabelCtrlV.Name = "Advan_LabelCtrlV"
        Advan_LabelCtrlV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_LabelCtrlV.Size = New System.Drawing.Size(80, 14)
        Advan_LabelCtrlV.TabIndex = 517
        Advan_LabelCtrlV.Text = "Control Voltage"
        Advan_LabelCtrlV.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Advan_LabelMvFrq
        '
        Advan_LabelMvFrq.BackColor = System.Drawing.Color.Transparent
        Advan_LabelMvFrq.Cursor = System.Windows.Forms.Cursors.Default
        Advan_LabelMvFrq.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_LabelMvFrq.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_LabelMvFrq.Location = New System.Drawing.Point(6, 88)
        Advan_LabelMvFrq.Name = "Advan_LabelMvFrq"
        Advan_LabelMvFrq.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_LabelMvFrq.Size = New System.Drawing.Size(85, 14)
        Advan_LabelMvFrq.TabIndex = 515
        Advan_LabelMvFrq.Text = "Set Rep. Rate"
        Advan_LabelMvFrq.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Advan_Slider2
        '
        Advan_Slider2.AutoSize = False
        Advan_Slider2.BackColor = System.Drawing.Color.White
        Advan_Slider2.LargeChange = 1
        Advan_Slider2.Location = New System.Drawing.Point(6, 73)
        Advan_Slider2.Maximum = 500
        Advan_Slider2.Minimum = 1
        Advan_Slider2.Name = "Advan_Slider2"
        Advan_Slider2.Size = New System.Drawing.Size(85, 20)
        Advan_Slider2.TabIndex = 514
        Advan_Slider2.Tag = ""
        Advan_Slider2.TickFrequency = 50
        Advan_Slider2.Value = 1
        '
        'Advan_CmdMvStop
        '
        Advan_CmdMvStop.BackColor = System.Drawing.SystemColors.Control
        Advan_CmdMvStop.Cursor = System.Windows.Forms.Cursors.Default
        Advan_CmdMvStop.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_CmdMvStop.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_CmdMvStop.Location = New System.Drawing.Point(50, 104)
        Advan_CmdMvStop.Name = "Advan_CmdMvStop"
        Advan_CmdMvStop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_CmdMvStop.Size = New System.Drawing.Size(39, 21)
        Advan_CmdMvStop.TabIndex = 476
        Advan_CmdMvStop.Text = "Stop"
        Advan_CmdMvStop.UseVisualStyleBackColor = False
        '
        'Advan_CmdMvStart
        '
        Advan_CmdMvStart.BackColor = System.Drawing.SystemColors.Control
        Advan_CmdMvStart.Cursor = System.Windows.Forms.Cursors.Default
        Advan_CmdMvStart.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_CmdMvStart.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_CmdMvStart.Location = New System.Drawing.Point(8, 104)
        Advan_CmdMvStart.Name = "Advan_CmdMvStart"
        Advan_CmdMvStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_CmdMvStart.Size = New System.Drawing.Size(40, 21)
        Advan_CmdMvStart.TabIndex = 475
        Advan_CmdMvStart.Text = "Start"
        Advan_CmdMvStart.UseVisualStyleBackColor = False
        '
        'Advan_Text24V
        '
        Advan_Text24V.AcceptsReturn = True
        Advan_Text24V.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Advan_Text24V.Cursor = System.Windows.Forms.Cursors.IBeam
        Advan_Text24V.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Text24V.ForeColor = System.Drawing.Color.LimeGreen
        Advan_Text24V.Location = New System.Drawing.Point(35, 45)
        Advan_Text24V.MaxLength = 0
        Advan_Text24V.Name = "Advan_Text24V"
        Advan_Text24V.ReadOnly = True
        Advan_Text24V.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Text24V.Size = New System.Drawing.Size(50, 20)
        Advan_Text24V.TabIndex = 467
        Advan_Text24V.Text = "0"
        '
        'Advan_TextRPM
        '
        Advan_TextRPM.AcceptsReturn = True
        Advan_TextRPM.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Advan_TextRPM.Cursor = System.Windows.Forms.Cursors.IBeam
        Advan_TextRPM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_TextRPM.ForeColor = System.Drawing.Color.LimeGreen
        Advan_TextRPM.Location = New System.Drawing.Point(35, 20)
        Advan_TextRPM.MaxLength = 0
        Advan_TextRPM.Name = "Advan_TextRPM"
        Advan_TextRPM.ReadOnly = True
        Advan_TextRPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_TextRPM.Size = New System.Drawing.Size(50, 20)
        Advan_TextRPM.TabIndex = 468
        Advan_TextRPM.Text = "0"
        '
        'Advan_LabelRPM
        '
        Advan_LabelRPM.AutoSize = True
        Advan_LabelRPM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Advan_LabelRPM.Cursor = System.Windows.Forms.Cursors.Default
        Advan_LabelRPM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_LabelRPM.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_LabelRPM.Location = New System.Drawing.Point(6, 23)
        Advan_LabelRPM.Name = "Advan_LabelRPM"
        Advan_LabelRPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_LabelRPM.Size = New System.Drawing.Size(28, 14)
        Advan_LabelRPM.TabIndex = 470
        Advan_LabelRPM.Text = "RPM"
        '
        'Advan_Label24V
        '
        Advan_Label24V.AutoSize = True
        Advan_Label24V.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Advan_Label24V.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Label24V.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Label24V.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Label24V.Location = New System.Drawing.Point(6, 48)
        Advan_Label24V.Name = "Advan_Label24V"
        Advan_Label24V.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Label24V.Size = New System.Drawing.Size(27, 14)
        Advan_Label24V.TabIndex = 469
        Advan_Label24V.Text = "24V"
        '
        'Advan_Text5
        '
        Advan_Text5.AcceptsReturn = True
        Advan_Text5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Advan_Text5.Cursor = System.Windows.Forms.Cursors.IBeam
        Advan_Text5.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Text5.ForeColor = System.Drawing.Color.LimeGreen
        Advan_Text5.Location = New System.Drawing.Point(198, 22)
        Advan_Text5.MaxLength = 5
        Advan_Text5.Name = "Advan_Text5"
        Advan_Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Text5.Size = New System.Drawing.Size(66, 37)
        Advan_Text5.TabIndex = 515
        '
        'Advan_Command9
        '
        Advan_Command9.BackColor = System.Drawing.SystemColors.Control
        Advan_Command9.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command9.Font = New System.Drawing.Font("Arial", 6.75!)
        Advan_Command9.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command9.Location = New System.Drawing.Point(77, 238)
        Advan_Command9.Name = "Advan_Command9"
        Advan_Command9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command9.Size = New System.Drawing.Size(47, 25)
        Advan_Command9.TabIndex = 514
        Advan_Command9.Text = "Factor"
        Advan_Command9.UseVisualStyleBackColor = False
        Advan_Command9.Visible = False
        '
        'Advan_Frame10
        '
        Advan_Frame10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Advan_Frame10.Controls.Add(Advan_Command36)
        Advan_Frame10.Controls.Add(Advan_Command16)
        Advan_Frame10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Frame10.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Frame10.Location = New System.Drawing.Point(492, 303)
        Advan_Frame10.Name = "Advan_Frame10"
        Advan_Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Frame10.Size = New System.Drawing.Size(98, 75)
        Advan_Frame10.TabIndex = 117
        Advan_Frame10.TabStop = False
        Advan_Frame10.Text = "Flush Gas Lines"
        '
        'Advan_Command36
        '
        Advan_Command36.BackColor = System.Drawing.SystemColors.Control
        Advan_Command36.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command36.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Command36.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command36.Location = New System.Drawing.Point(8, 45)
        Advan_Command36.Name = "Advan_Command36"
        Advan_Command36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command36.Size = New System.Drawing.Size(73, 20)
        Advan_Command36.TabIndex = 74
        Advan_Command36.Text = "Premix"
        Advan_Command36.UseVisualStyleBackColor = False
        '
        'Advan_Command16
        '
        Advan_Command16.BackColor = System.Drawing.SystemColors.Control
        Advan_Command16.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command16.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Command16.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command16.Location = New System.Drawing.Point(8, 19)
        Advan_Command16.Name = "Advan_Command16"
        Advan_Command16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command16.Size = New System.Drawing.Size(73, 20)
        Advan_Command16.TabIndex = 73
        Advan_Command16.Text = "Helium"
        Advan_Command16.UseVisualStyleBackColor = False
        '
        'Advan_Frame2
        '
        Advan_Frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Advan_Frame2.Controls.Add(Advan_Command13)
        Advan_Frame2.Controls.Add(Advan_Command53)
        Advan_Frame2.Controls.Add(Advan_Command54)
        Advan_Frame2.Controls.Add(Advan_Command52)
        Advan_Frame2.Controls.Add(Advan_Command51)
        Advan_Frame2.Controls.Add(Advan_Command50)
        Advan_Frame2.Controls.Add(Advan_Shape15)
        Advan_Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Frame2.Location = New System.Drawing.Point(472, 17)
        Advan_Frame2.Name = "Advan_Frame2"
        Advan_Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Frame2.Size = New System.Drawing.Size(226, 67)
        Advan_Frame2.TabIndex = 109
        Advan_Frame2.TabStop = False
        Advan_Frame2.Text = "Valve and Pump Test"
        '
        'Advan_Command13
        '
        Advan_Command13.BackColor = System.Drawing.SystemColors.Control
        Advan_Command13.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command13.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Command13.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command13.Location = New System.Drawing.Point(145, 16)
        Advan_Command13.Name = "Advan_Command13"
        Advan_Command13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command13.Size = New System.Drawing.Size(65, 21)
        Advan_Command13.TabIndex = 61
        Advan_Command13.Text = "Vac Pump"
        Advan_Command13.UseVisualStyleBackColor = False
        '
        'Advan_Command53
        '
        Advan_Command53.BackColor = System.Drawing.SystemColors.Control
        Advan_Command53.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command53.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Command53.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command53.Location = New System.Drawing.Point(145, 40)
        Advan_Command53.Name = "Advan_Command53"
        Advan_Command53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command53.Size = New System.Drawing.Size(65, 21)
        Advan_Command53.TabIndex = 33
        Advan_Command53.Text = "Close"
        Advan_Command53.UseVisualStyleBackColor = False
        '
        'Advan_Command54
        '
        Advan_Command54.BackColor = System.Drawing.SystemColors.Control
        Advan_Command54.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command54.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Command54.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command54.Location = New System.Drawing.Point(77, 40)
        Advan_Command54.Name = "Advan_Command54"
        Advan_Command54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command54.Size = New System.Drawing.Size(57, 21)
        Advan_Command54.TabIndex = 32
        Advan_Command54.Text = "Premix"
        Advan_Command54.UseVisualStyleBackColor = False
        '
        'Advan_Command52
        '
        Advan_Command52.BackColor = System.Drawing.SystemColors.Control
        Advan_Command52.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command52.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Command52.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command52.Location = New System.Drawing.Point(9, 40)
        Advan_Command52.Name = "Advan_Command52"
        Advan_Command52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command52.Size = New System.Drawing.Size(57, 21)
        Advan_Command52.TabIndex = 31
        Advan_Command52.Text = "Helium"
        Advan_Command52.UseVisualStyleBackColor = False
        '
        'Advan_Command51
        '
        Advan_Command51.BackColor = System.Drawing.SystemColors.Control
        Advan_Command51.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command51.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Command51.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command51.Location = New System.Drawing.Point(77, 16)
        Advan_Command51.Name = "Advan_Command51"
        Advan_Command51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command51.Size = New System.Drawing.Size(57, 21)
        Advan_Command51.TabIndex = 30
        Advan_Command51.Text = "Main"
        Advan_Command51.UseVisualStyleBackColor = False
        '
        'Advan_Command50
        '
        Advan_Command50.BackColor = System.Drawing.SystemColors.Control
        Advan_Command50.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command50.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Command50.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command50.Location = New System.Drawing.Point(9, 16)
        Advan_Command50.Name = "Advan_Command50"
        Advan_Command50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command50.Size = New System.Drawing.Size(57, 21)
        Advan_Command50.TabIndex = 29
        Advan_Command50.Text = "Pump"
        Advan_Command50.UseVisualStyleBackColor = False
        '
        'Advan_Shape15
        '
        Advan_Shape15.BackColor = System.Drawing.Color.Red
        Advan_Shape15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Advan_Shape15.ForeColor = System.Drawing.Color.Black
        Advan_Shape15.Location = New System.Drawing.Point(66, 23)
        Advan_Shape15.Name = "Advan_Shape15"
        Advan_Shape15.Size = New System.Drawing.Size(7, 7)
        Advan_Shape15.TabIndex = 62
        Advan_Shape15.Text = "Shape15"
        Advan_Shape15.Visible = False
        '
        'Advan_Command7
        '
        Advan_Command7.BackColor = System.Drawing.SystemColors.Control
        Advan_Command7.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command7.Font = New System.Drawing.Font("Arial", 6.75!)
        Advan_Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command7.Location = New System.Drawing.Point(27, 238)
        Advan_Command7.Name = "Advan_Command7"
        Advan_Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command7.Size = New System.Drawing.Size(48, 25)
        Advan_Command7.TabIndex = 513
        Advan_Command7.Text = "Offset"
        Advan_Command7.UseVisualStyleBackColor = False
        Advan_Command7.Visible = False
        '
        'Advan_Command48
        '
        Advan_Command48.BackColor = System.Drawing.SystemColors.Control
        Advan_Command48.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command48.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command48.Location = New System.Drawing.Point(329, 309)
        Advan_Command48.Name = "Advan_Command48"
        Advan_Command48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command48.Size = New System.Drawing.Size(74, 25)
        Advan_Command48.TabIndex = 108
        Advan_Command48.Text = "Immed Off"
        Advan_Command48.UseVisualStyleBackColor = False
        '
        'Advan_Command47
        '
        Advan_Command47.BackColor = System.Drawing.SystemColors.Control
        Advan_Command47.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command47.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command47.Location = New System.Drawing.Point(329, 284)
        Advan_Command47.Name = "Advan_Command47"
        Advan_Command47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command47.Size = New System.Drawing.Size(74, 25)
        Advan_Command47.TabIndex = 107
        Advan_Command47.Text = "Immediate"
        Advan_Command47.UseVisualStyleBackColor = False
        '
        'Advan_Text9
        '
        Advan_Text9.AcceptsReturn = True
        Advan_Text9.BackColor = System.Drawing.Color.Black
        Advan_Text9.Cursor = System.Windows.Forms.Cursors.IBeam
        Advan_Text9.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Text9.ForeColor = System.Drawing.Color.LimeGreen
        Advan_Text9.Location = New System.Drawing.Point(329, 417)
        Advan_Text9.MaxLength = 10
        Advan_Text9.Name = "Advan_Text9"
        Advan_Text9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Text9.Size = New System.Drawing.Size(113, 20)
        Advan_Text9.TabIndex = 105
        Advan_Text9.Text = "0"
        '
        'Advan_Text8
        '
        Advan_Text8.AcceptsReturn = True
        Advan_Text8.BackColor = System.Drawing.Color.Black
        Advan_Text8.Cursor = System.Windows.Forms.Cursors.IBeam
        Advan_Text8.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Text8.ForeColor = System.Drawing.Color.LimeGreen
        Advan_Text8.Location = New System.Drawing.Point(185, 417)
        Advan_Text8.MaxLength = 12
        Advan_Text8.Name = "Advan_Text8"
        Advan_Text8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Text8.Size = New System.Drawing.Size(113, 20)
        Advan_Text8.TabIndex = 103
        Advan_Text8.Text = "0"
        '
        'Advan_Text7
        '
        Advan_Text7.AcceptsReturn = True
        Advan_Text7.BackColor = System.Drawing.Color.Black
        Advan_Text7.Cursor = System.Windows.Forms.Cursors.IBeam
        Advan_Text7.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Text7.ForeColor = System.Drawing.Color.LimeGreen
        Advan_Text7.Location = New System.Drawing.Point(497, 417)
        Advan_Text7.MaxLength = 0
        Advan_Text7.Name = "Advan_Text7"
        Advan_Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Text7.Size = New System.Drawing.Size(184, 20)
        Advan_Text7.TabIndex = 98
        Advan_Text7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Advan_Text4
        '
        Advan_Text4.AcceptsReturn = True
        Advan_Text4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Advan_Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Advan_Text4.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Text4.ForeColor = System.Drawing.Color.LimeGreen
        Advan_Text4.Location = New System.Drawing.Point(329, 228)
        Advan_Text4.MaxLength = 0
        Advan_Text4.Name = "Advan_Text4"
        Advan_Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Text4.Size = New System.Drawing.Size(145, 20)
        Advan_Text4.TabIndex = 91
        '
        'Advan_Text3
        '
        Advan_Text3.AcceptsReturn = True
        Advan_Text3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Advan_Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Advan_Text3.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Text3.ForeColor = System.Drawing.Color.LimeGreen
        Advan_Text3.Location = New System.Drawing.Point(329, 180)
        Advan_Text3.MaxLength = 0
        Advan_Text3.Name = "Advan_Text3"
        Advan_Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Text3.Size = New System.Drawing.Size(145, 20)
        Advan_Text3.TabIndex = 90
        '
        'Advan_Text2
        '
        Advan_Text2.AcceptsReturn = True
        Advan_Text2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Advan_Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Advan_Text2.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Text2.ForeColor = System.Drawing.Color.LimeGreen
        Advan_Text2.Location = New System.Drawing.Point(328, 22)
        Advan_Text2.MaxLength = 5
        Advan_Text2.Name = "Advan_Text2"
        Advan_Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Text2.Size = New System.Drawing.Size(89, 37)
        Advan_Text2.TabIndex = 88
        '
        'Advan_Text1
        '
        Advan_Text1.AcceptsReturn = True
        Advan_Text1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Advan_Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Advan_Text1.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Text1.ForeColor = System.Drawing.Color.LimeGreen
        Advan_Text1.Location = New System.Drawing.Point(43, 22)
        Advan_Text1.MaxLength = 5
        Advan_Text1.Name = "Advan_Text1"
        Advan_Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Text1.Size = New System.Drawing.Size(81, 37)
        Advan_Text1.TabIndex = 84
        '
        'Advan_Command20
        '
        Advan_Command20.BackColor = System.Drawing.SystemColors.Control
        Advan_Command20.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command20.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command20.Location = New System.Drawing.Point(185, 309)
        Advan_Command20.Name = "Advan_Command20"
        Advan_Command20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command20.Size = New System.Drawing.Size(120, 25)
        Advan_Command20.TabIndex = 102
        Advan_Command20.Text = "Optical Monitor Off"
        Advan_Command20.UseVisualStyleBackColor = False
        '
        'Advan_Command12
        '
        Advan_Command12.BackColor = System.Drawing.SystemColors.Control
        Advan_Command12.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command12.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command12.Location = New System.Drawing.Point(185, 284)
        Advan_Command12.Name = "Advan_Command12"
        Advan_Command12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command12.Size = New System.Drawing.Size(120, 25)
        Advan_Command12.TabIndex = 101
        Advan_Command12.Text = "Optical Monitor On"
        Advan_Command12.UseVisualStyleBackColor = False
        '
        'Advan_Frame1
        '
        Advan_Frame1.BackColor = System.Drawing.Color.LimeGreen
        Advan_Frame1.Controls.Add(Advan_Option1)
        Advan_Frame1.Controls.Add(Advan_Option2)
        Advan_Frame1.Controls.Add(Advan_Option3)
        Advan_Frame1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Advan_Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Frame1.Location = New System.Drawing.Point(43, 344)
        Advan_Frame1.Name = "Advan_Frame1"
        Advan_Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Frame1.Size = New System.Drawing.Size(113, 110)
        Advan_Frame1.TabIndex = 100
        Advan_Frame1.TabStop = False
        Advan_Frame1.Text = "Pressure Units"
        '
        'Advan_Option1
        '
        Advan_Option1.BackColor = System.Drawing.Color.LimeGreen
        Advan_Option1.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Option1.Location = New System.Drawing.Point(14, 25)
        Advan_Option1.Name = "Advan_Option1"
        Advan_Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Option1.Size = New System.Drawing.Size(75, 20)
        Advan_Option1.TabIndex = 19
        Advan_Option1.TabStop = True
        Advan_Option1.Text = "mBar"
        Advan_Option1.UseVisualStyleBackColor = False
        '
        'Advan_Option2
        '
        Advan_Option2.BackColor = System.Drawing.Color.LimeGreen
        Advan_Option2.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Option2.Location = New System.Drawing.Point(14, 51)
        Advan_Option2.Name = "Advan_Option2"
        Advan_Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Option2.Size = New System.Drawing.Size(75, 20)
        Advan_Option2.TabIndex = 18
        Advan_Option2.TabStop = True
        Advan_Option2.Text = "kPascal"
        Advan_Option2.UseVisualStyleBackColor = False
        '
        'Advan_Option3
        '
        Advan_Option3.BackColor = System.Drawing.Color.LimeGreen
        Advan_Option3.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Option3.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Option3.Location = New System.Drawing.Point(14, 77)
        Advan_Option3.Name = "Advan_Option3"
        Advan_Option3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Option3.Size = New System.Drawing.Size(75, 20)
        Advan_Option3.TabIndex = 17
        Advan_Option3.TabStop = True
        Advan_Option3.Text = "Torr"
        Advan_Option3.UseVisualStyleBackColor = False
        '
        'Advan_Command30
        '
        Advan_Command30.BackColor = System.Drawing.SystemColors.Control
        Advan_Command30.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command30.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command30.Location = New System.Drawing.Point(402, 309)
        Advan_Command30.Name = "Advan_Command30"
        Advan_Command30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command30.Size = New System.Drawing.Size(73, 25)
        Advan_Command30.TabIndex = 93
        Advan_Command30.Text = "Enable Off"
        Advan_Command30.UseVisualStyleBackColor = False
        '
        'Advan_Command29
        '
        Advan_Command29.BackColor = System.Drawing.SystemColors.Control
        Advan_Command29.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command29.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command29.Location = New System.Drawing.Point(402, 284)
        Advan_Command29.Name = "Advan_Command29"
        Advan_Command29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command29.Size = New System.Drawing.Size(73, 25)
        Advan_Command29.TabIndex = 92
        Advan_Command29.Text = "Enable On"
        Advan_Command29.UseVisualStyleBackColor = False
        '
        'Advan_Command3
        '
        Advan_Command3.BackColor = System.Drawing.SystemColors.Control
        Advan_Command3.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command3.Location = New System.Drawing.Point(185, 361)
        Advan_Command3.Name = "Advan_Command3"
        Advan_Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command3.Size = New System.Drawing.Size(120, 41)
        Advan_Command3.TabIndex = 87
        Advan_Command3.Text = "LASER SETUP"
        Advan_Command3.UseVisualStyleBackColor = False
        '
        'Advan_Command2
        '
        Advan_Command2.BackColor = System.Drawing.SystemColors.Control
        Advan_Command2.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Command2.Location = New System.Drawing.Point(329, 361)
        Advan_Command2.Name = "Advan_Command2"
        Advan_Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Command2.Size = New System.Drawing.Size(130, 41)
        Advan_Command2.TabIndex = 86
        Advan_Command2.Text = "RETURN TO MAIN"
        Advan_Command2.UseVisualStyleBackColor = False
        '
        'Advan_Shape20
        '
        Advan_Shape20.BackColor = System.Drawing.Color.Red
        Advan_Shape20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Advan_Shape20.ForeColor = System.Drawing.Color.Black
        Advan_Shape20.Location = New System.Drawing.Point(116, 318)
        Advan_Shape20.Name = "Advan_Shape20"
        Advan_Shape20.Size = New System.Drawing.Size(7, 7)
        Advan_Shape20.TabIndex = 122
        Advan_Shape20.Text = "Shape20"
        '
        'Advan_Label9
        '
        Advan_Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Advan_Label9.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Label9.Location = New System.Drawing.Point(329, 441)
        Advan_Label9.Name = "Advan_Label9"
        Advan_Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Label9.Size = New System.Drawing.Size(113, 17)
        Advan_Label9.TabIndex = 106
        Advan_Label9.Text = "Pulses Since Refill"
        '
        'Advan_Label8
        '
        Advan_Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Advan_Label8.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Label8.ForeColor = System.Drawing.Color.Black
        Advan_Label8.Location = New System.Drawing.Point(185, 441)
        Advan_Label8.Name = "Advan_Label8"
        Advan_Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Label8.Size = New System.Drawing.Size(120, 17)
        Advan_Label8.TabIndex = 104
        Advan_Label8.Text = "Total System Pulses"
        '
        'Advan_Shape11
        '
        Advan_Shape11.BackColor = System.Drawing.Color.Red
        Advan_Shape11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Advan_Shape11.ForeColor = System.Drawing.Color.Black
        Advan_Shape11.Location = New System.Drawing.Point(178, 294)
        Advan_Shape11.Name = "Advan_Shape11"
        Advan_Shape11.Size = New System.Drawing.Size(7, 7)
        Advan_Shape11.TabIndex = 123
        Advan_Shape11.Text = "Shape16"
        Advan_Shape11.Visible = False
        '
        'Advan_Label6
        '
        Advan_Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Advan_Label6.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Label6.Location = New System.Drawing.Point(540, 441)
        Advan_Label6.Name = "Advan_Label6"
        Advan_Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Label6.Size = New System.Drawing.Size(98, 17)
        Advan_Label6.TabIndex = 99
        Advan_Label6.Text = "VALVE STATUS"
        Advan_Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Advan_Label5
        '
        Advan_Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Advan_Label5.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Label5.Font = New System.Drawing.Font("Verdana", 7.5!)
        Advan_Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Label5.Location = New System.Drawing.Point(202, 66)
        Advan_Label5.Name = "Advan_Label5"
        Advan_Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Label5.Size = New System.Drawing.Size(73, 17)
        Advan_Label5.TabIndex = 97
        Advan_Label5.Text = "Set Temp"
        '
        'Advan_Label4
        '
        Advan_Label4.AutoSize = True
        Advan_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Advan_Label4.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Label4.Location = New System.Drawing.Point(329, 250)
        Advan_Label4.Name = "Advan_Label4"
        Advan_Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Label4.Size = New System.Drawing.Size(90, 15)
        Advan_Label4.TabIndex = 96
        Advan_Label4.Text = "Interlock Status"
        '
        'Advan_Label3
        '
        Advan_Label3.AutoSize = True
        Advan_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Advan_Label3.Cursor = System.Windows.Forms.Cursors.Default
        Advan_Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Advan_Label3.Location = New System.Drawing.Point(329, 202)
        Advan_Label3.Name = "Advan_Label3"
        Advan_Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Advan_Label3.Size = New System.Drawing.Size(100, 15)
        Advan_Label3.TabIndex = 95
        Advan_Label3.Text = "HV Supply Status"
        '
        'Advan_Label2
        '
        Advan_Label2.AutoSize = True
        Advan_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Advan_Label2.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

End Class

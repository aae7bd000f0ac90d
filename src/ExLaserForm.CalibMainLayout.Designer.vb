Partial Class ExLaserForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'Calib_Label8
        '
        Me.Calib_Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Calib_Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Calib_Label8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calib_Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Calib_Label8.Location = New System.Drawing.Point(78, 222)
        Me.Calib_Label8.Name = "Calib_Label8"
        Me.Calib_Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Calib_Label8.Size = New System.Drawing.Size(25, 25)
        Me.Calib_Label8.TabIndex = 55
        Me.Calib_Label8.Text = "kV"
        Me.Calib_Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Calib_Label7
        '
        Me.Calib_Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Calib_Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Calib_Label7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calib_Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Calib_Label7.Location = New System.Drawing.Point(78, 190)
        Me.Calib_Label7.Name = "Calib_Label7"
        Me.Calib_Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Calib_Label7.Size = New System.Drawing.Size(25, 25)
        Me.Calib_Label7.TabIndex = 54
        Me.Calib_Label7.Text = "kV"
        Me.Calib_Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Calib_Label6
        '
        Me.Calib_Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Calib_Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Calib_Label6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calib_Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Calib_Label6.Location = New System.Drawing.Point(78, 158)
        Me.Calib_Label6.Name = "Calib_Label6"
        Me.Calib_Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Calib_Label6.Size = New System.Drawing.Size(25, 25)
        Me.Calib_Label6.TabIndex = 53
        Me.Calib_Label6.Text = "kV"
        Me.Calib_Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Calib_Label5
        '
        Me.Calib_Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Calib_Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Calib_Label5.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calib_Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Calib_Label5.Location = New System.Drawing.Point(78, 126)
        Me.Calib_Label5.Name = "Calib_Label5"
        Me.Calib_Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Calib_Label5.Size = New System.Drawing.Size(25, 25)
        Me.Calib_Label5.TabIndex = 52
        Me.Calib_Label5.Text = "kV"
        Me.Calib_Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Calib_Label4
        '
        Me.Calib_Label4.AutoSize = True
        Me.Calib_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Calib_Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Calib_Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calib_Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Calib_Label4.Location = New System.Drawing.Point(173, 67)
        Me.Calib_Label4.Name = "Calib_Label4"
        Me.Calib_Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Calib_Label4.Size = New System.Drawing.Size(87, 16)
        Me.Calib_Label4.TabIndex = 47
        Me.Calib_Label4.Text = "Energy Offset"
        '
        'Calib_Label3
        '
        Me.Calib_Label3.AutoSize = True
        Me.Calib_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Calib_Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Calib_Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calib_Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Calib_Label3.Location = New System.Drawing.Point(43, 67)
        Me.Calib_Label3.Name = "Calib_Label3"
        Me.Calib_Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Calib_Label3.Size = New System.Drawing.Size(110, 16)
        Me.Calib_Label3.TabIndex = 46
        Me.Calib_Label3.Text = "Calibration Factor"
        '
        'Calib_Label2
        '
        Me.Calib_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Calib_Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Calib_Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Calib_Label2.Location = New System.Drawing.Point(306, 99)
        Me.Calib_Label2.Name = "Calib_Label2"
        Me.Calib_Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Calib_Label2.Size = New System.Drawing.Size(143, 17)
        Me.Calib_Label2.TabIndex = 41
        Me.Calib_Label2.Text = "EXTERNAL DETECTOR"
        '
        'Calib_Label1
        '
        Me.Calib_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Calib_Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Calib_Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Calib_Label1.Location = New System.Drawing.Point(165, 99)
        Me.Calib_Label1.Name = "Calib_Label1"
        Me.Calib_Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Calib_Label1.Size = New System.Drawing.Size(121, 17)
        Me.Calib_Label1.TabIndex = 40
        Me.Calib_Label1.Text = "INTERNAL ENERGY "
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.Silver
        Me.TabPage1.Controls.Add(Me.Main_Cmd6SetRep)
        Me.TabPage1.Controls.Add(Me.Main_Label35)
        Me.TabPage1.Controls.Add(Me.Main_Frame1)
        Me.TabPage1.Controls.Add(Me.Main_CmdSleep)
        Me.TabPage1.Controls.Add(Me.Main_Text35)
        Me.TabPage1.Controls.Add(Me.Main_Frame12)
        Me.TabPage1.Controls.Add(Me.Main_Frame9)
        Me.TabPage1.Controls.Add(Me.Main_Text4)
        Me.TabPage1.Controls.Add(Me.Main_Label36)
        Me.TabPage1.Controls.Add(Me.Main_Shape11)
        Me.TabPage1.Controls.Add(Me.Main_ProgressBar8)
        Me.TabPage1.Controls.Add(Me.Main_Label44)
        Me.TabPage1.Controls.Add(Me.Main_Label45)
        Me.TabPage1.Controls.Add(Me.Main_Frame10)
        Me.TabPage1.Controls.Add(Me.Main_LabelHVmin)
        Me.TabPage1.Controls.Add(Me.Main_LabelHVmax)
        Me.TabPage1.Controls.Add(Me.Main_LabelHV)
        Me.TabPage1.Controls.Add(Me.Main_ProgressBarHV)
        Me.TabPage1.Controls.Add(Me.Main_Frame6)
        Me.TabPage1.Controls.Add(Me.Main_ProgressBar4)
        Me.TabPage1.Controls.Add(Me.Main_ProgressBar5)
        Me.TabPage1.Controls.Add(Me.Main_ProgressBar7)
        Me.TabPage1.Controls.Add(Me.Main_ProgressBar2)
        Me.TabPage1.Controls.Add(Me.Main_ProgressBar3)
        Me.TabPage1.Controls.Add(Me.Main_Label1)
        Me.TabPage1.Controls.Add(Me.Main_Label3)
        Me.TabPage1.Controls.Add(Me.Main_Label5)
        Me.TabPage1.Controls.Add(Me.Main_Text3)
        Me.TabPage1.Controls.Add(Me.Main_Text1)
        Me.TabPage1.Controls.Add(Me.Main_Text5)
        Me.TabPage1.Controls.Add(Me.Main_Text20)
        Me.TabPage1.Controls.Add(Me.Main_Text19)
        Me.TabPage1.Controls.Add(Me.Main_Text25)
        Me.TabPage1.Controls.Add(Me.Main_Text15)
        Me.TabPage1.Controls.Add(Me.Main_Text14)
        Me.TabPage1.Controls.Add(Me.Main_Text26)
        Me.TabPage1.Controls.Add(Me.Main_Text13)
        Me.TabPage1.Controls.Add(Me.Main_Text12)
        Me.TabPage1.Controls.Add(Me.Main_Text9)
        Me.TabPage1.Controls.Add(Me.Main_Text11)
        Me.TabPage1.Controls.Add(Me.Main_Text16)
        Me.TabPage1.Controls.Add(Me.Main_Text10)
        Me.TabPage1.Controls.Add(Me.Main_Text21)
        Me.TabPage1.Controls.Add(Me.Main_Text6)
        Me.TabPage1.Controls.Add(Me.Main_Text34)
        Me.TabPage1.Controls.Add(Me.Main_Text7)
        Me.TabPage1.Controls.Add(Me.Main_Text2)
        Me.TabPage1.Controls.Add(Me.Main_Label6)
        Me.TabPage1.Controls.Add(Me.Main_Frame5)
        Me.TabPage1.Controls.Add(Me.Main_Label8)
        Me.TabPage1.Controls.Add(Me.Main_Label9)
        Me.TabPage1.Controls.Add(Me.Main_Frame4)
        Me.TabPage1.Controls.Add(Me.Main_Label12)
        Me.TabPage1.Controls.Add(Me.Main_Label13)
        Me.TabPage1.Controls.Add(Me.Main_Label10)
        Me.TabPage1.Controls.Add(Me.Main_Label16)
        Me.TabPage1.Controls.Add(Me.Main_Label18)
        Me.TabPage1.Controls.Add(Me.Main_Label20)
        Me.TabPage1.Controls.Add(Me.Main_Label23)
        Me.TabPage1.Controls.Add(Me.Main_Shape1)
        Me.TabPage1.Controls.Add(Me.Main_Label24)
        Me.TabPage1.Controls.Add(Me.Main_Label27)
        Me.TabPage1.Controls.Add(Me.Main_Shape2)
        Me.TabPage1.Controls.Add(Me.Main_Shape3)
        Me.TabPage1.Controls.Add(Me.Main_Label28)
        Me.TabPage1.Controls.Add(Me.Main_Cmd14StartExt)
        Me.TabPage1.Controls.Add(Me.Main_Label29)
        Me.TabPage1.Controls.Add(Me.Main_Cmd12Test)
        Me.TabPage1.Controls.Add(Me.Main_Shape5)
        Me.TabPage1.Controls.Add(Me.Main_Cmd11Pass)
        Me.TabPage1.Controls.Add(Me.Main_Cmd9Cycle)
        Me.TabPage1.Controls.Add(Me.Main_Cmd8Advan)
        Me.TabPage1.Controls.Add(Me.Main_Shape4)
        Me.TabPage1.Controls.Add(Me.Main_Cmd5Refill)
        Me.TabPage1.Controls.Add(Me.Main_Cmd4Exit)
        Me.TabPage1.Controls.Add(Me.Main_Cmd7MaxPulse)
        Me.TabPage1.Controls.Add(Me.Main_Cmd3Calib)
        Me.TabPage1.Controls.Add(Me.Main_Cmd2Start)
        Me.TabPage1.Controls.Add(Me.Main_Frame2)
        Me.TabPage1.Controls.Add(Me.Main_Slider1)
        Me.TabPage1.Controls.Add(Me.Main_Cmd1Stop)
        Me.TabPage1.Controls.Add(Me.Main_Cmd13Continu)
        Me.TabPage1.Controls.Add(Me.Main_Shape8)
        Me.TabPage1.Controls.Add(Me.Main_Frame3)
        Me.TabPage1.Controls.Add(Me.Main_Shape9)
        Me.TabPage1.Controls.Add(Me.Main_Label4)
        Me.TabPage1.Controls.Add(Me.Main_Label21)
        Me.TabPage1.Controls.Add(Me.Main_Shape10)
        Me.TabPage1.Controls.Add(Me.Main_Label22)
        Me.TabPage1.Controls.Add(Me.Main_Label34)
        Me.TabPage1.Controls.Add(Me.Main_Label25)
        Me.TabPage1.Controls.Add(Me.Main_Label2)
        Me.TabPage1.Controls.Add(Me.Main_Label14)
        Me.TabPage1.Controls.Add(Me.Main_Label15)
        Me.TabPage1.Controls.Add(Me.Main_Label17)
        Me.TabPage1.Controls.Add(Me.Main_Label19)
        Me.TabPage1.Controls.Add(Me.Main_Label11)
        Me.TabPage1.Controls.Add(Me.Main_Frame7)
        Me.TabPage1.Controls.Add(Me.Main_Frame8)
        Me.TabPage1.Controls.Add(Me.Main_DioPanel)
        Me.TabPage1.Controls.Add(Me.Main_Text8)
        Me.TabPage1.Controls.Add(Me.Main_ProgressBar1)
        Me.TabPage1.Controls.Add(Me.Main_Label43)
        Me.TabPage1.Controls.Add(Me.Main_Slider2)
        Me.TabPage1.Controls.Add(Me.Main_Label36a)
        Me.TabPage1.Controls.Add(Me.Main_Label46)
        Me.TabPage1.Controls.Add(Me.Main_Cmd15SetExTrig)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(876, 640)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        '
        'Main_Cmd6SetRep
        '
        Me.Main_Cmd6SetRep.BackColor = System.Drawing.SystemColors.Control
        Me.Main_Cmd6SetRep.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Cmd6SetRep.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Cmd6SetRep.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Cmd6SetRep.Location = New System.Drawing.Point(565, 210)
        Me.Main_Cmd6SetRep.Name = "Main_Cmd6SetRep"
        Me.Main_Cmd6SetRep.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Cmd6SetRep.Size = New System.Drawing.Size(95, 25)
        Me.Main_Cmd6SetRep.TabIndex = 377
        Me.Main_Cmd6SetRep.Text = "SET REP RATE"
        Me.Main_Cmd6SetRep.UseVisualStyleBackColor = False
        '
        'Main_Label35
        '
        Me.Main_Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Main_Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Main_Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label35.Location = New System.Drawing.Point(655, 271)
        Me.Main_Label35.Name = "Main_Label35"
        Me.Main_Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label35.Size = New System.Drawing.Size(80, 17)
        Me.Main_Label35.TabIndex = 441
        Me.Main_Label35.Text = "0000000000"
        Me.Main_Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Main_Label35.Visible = False
        '
        'Main_Frame1
        '
        Me.Main_Frame1.BackColor = System.Drawing.Color.LimeGreen
        Me.Main_Frame1.Controls.Add(Me.Main_Option2)
        Me.Main_Frame1.Controls.Add(Me.Main_Option1)
        Me.Main_Frame1.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Bold)
        Me.Main_Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Frame1.Location = New System.Drawing.Point(449, 318)
        Me.Main_Frame1.Name = "Main_Frame1"
        Me.Main_Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Frame1.Size = New System.Drawing.Size(104, 89)
        Me.Main_Frame1.TabIndex = 429
        Me.Main_Frame1.TabStop = False
        Me.Main_Frame1.Text = "Mode Select"
        '
        'Main_Option2
        '
        Me.Main_Option2.BackColor = System.Drawing.Color.LimeGreen
        Me.Main_Option2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Option2.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Option2.Location = New System.Drawing.Point(14, 52)
        Me.Main_Option2.Name = "Main_Option2"
        Me.Main_Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Option2.Size = New System.Drawing.Size(81, 25)
        Me.Main_Option2.TabIndex = 18
        Me.Main_Option2.Text = "Const. V"
        Me.Main_Option2.UseVisualStyleBackColor = False
        '
        'Main_Option1
        '
        Me.Main_Option1.BackColor = System.Drawing.Color.LimeGreen
        Me.Main_Option1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Option1.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Option1.Location = New System.Drawing.Point(14, 20)
        Me.Main_Option1.Name = "Main_Option1"
        Me.Main_Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Option1.Size = New System.Drawing.Size(81, 26)
        Me.Main_Option1.TabIndex = 17
        Me.Main_Option1.Text = "Const. E"
        Me.Main_Option1.UseVisualStyleBackColor = False
        '
        'Main_CmdSleep
        '
        Me.Main_CmdSleep.BackColor = System.Drawing.SystemColors.Control
        Me.Main_CmdSleep.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_CmdSleep.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_CmdSleep.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_CmdSleep.Location = New System.Drawing.Point(472, 15)
        Me.Main_CmdSleep.Name = "Main_CmdSleep"
        Me.Main_CmdSleep.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_CmdSleep.Size = New System.Drawing.Size(69, 23)
        Me.Main_CmdSleep.TabIndex = 539
        Me.Main_CmdSleep.Text = "Wake up"
        Me.Main_CmdSleep.UseVisualStyleBackColor = False
        Me.Main_CmdSleep.Visible = False
        '
        'Main_Text35
        '
        Me.Main_Text35.AcceptsReturn = True
        Me.Main_Text35.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Text35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Main_Text35.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text35.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Main_Text35.Location = New System.Drawing.Point(633, 271)
        Me.Main_Text35.MaxLength = 0
        Me.Main_Text35.Name = "Main_Text35"
        Me.Main_Text35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text35.Size = New System.Drawing.Size(20, 18)
        Me.Main_Text35.TabIndex = 517
        Me.Main_Text35.Text = "Hz"
        '
        'Main_Frame12
        '
        Me.Main_Frame12.Controls.Add(Me.Main_CmdMvSet)
        Me.Main_Frame12.Controls.Add(Me.Main_CmdMvSave)
        Me.Main_Frame12.Controls.Add(Me.Main_CmdMvDn)
        Me.Main_Frame12.Controls.Add(Me.Main_CmdMvUp)
        Me.Main_Frame12.Controls.Add(Me.Main_TextCtrlV)
        Me.Main_Frame12.Controls.Add(Me.Main_LabelCtrlV)
        Me.Main_Frame12.Controls.Add(Me.Main_Text24V)
        Me.Main_Frame12.Controls.Add(Me.Main_TextRPM)
        Me.Main_Frame12.Controls.Add(Me.Main_LabelRPM)
        Me.Main_Frame12.Controls.Add(Me.Main_Label24V)
        Me.Main_Frame12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Main_Frame12.Location = New System.Drawing.Point(740, 160)
        Me.Main_Frame12.Name = "Main_Frame12"
        Me.Main_Frame12.Size = New System.Drawing.Size(105, 140)
        Me.Main_Frame12.TabIndex = 508
        Me.Main_Frame12.TabStop = False
        Me.Main_Frame12.Text = "Blower Test"
        Me.Main_Frame12.Visible = False
        '
        'Main_CmdMvSet
        '
        Me.Main_CmdMvSet.BackColor = System.Drawing.SystemColors.Control
        Me.Main_CmdMvSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_CmdMvSet.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_CmdMvSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_CmdMvSet.Location = New System.Drawing.Point(52, 111)
        Me.Main_CmdMvSet.Name = "Main_CmdMvSet"
        Me.Main_CmdMvSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_CmdMvSet.Size = New System.Drawing.Size(44, 21)
        Me.Main_CmdMvSet.TabIndex = 476
        Me.Main_CmdMvSet.Text = "Set"
        Me.Main_CmdMvSet.UseVisualStyleBackColor = False
        '
        'Main_CmdMvSave
        '
        Me.Main_CmdMvSave.BackColor = System.Drawing.SystemColors.Control
        Me.Main_CmdMvSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_CmdMvSave.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_CmdMvSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_CmdMvSave.Location = New System.Drawing.Point(9, 111)
        Me.Main_CmdMvSave.Name = "Main_CmdMvSave"
        Me.Main_CmdMvSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_CmdMvSave.Size = New System.Drawing.Size(43, 21)
        Me.Main_CmdMvSave.TabIndex = 475
        Me.Main_CmdMvSave.Text = "Save"
        Me.Main_CmdMvSave.UseVisualStyleBackColor = False
        '
        'Main_TextCtrlV
        '
        Me.Main_TextCtrlV.AcceptsReturn = True
        Me.Main_TextCtrlV.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_TextCtrlV.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_TextCtrlV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_TextCtrlV.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_TextCtrlV.Location = New System.Drawing.Point(39, 71)
        Me.Main_TextCtrlV.MaxLength = 0
        Me.Main_TextCtrlV.Name = "Main_TextCtrlV"
        Me.Main_TextCtrlV.ReadOnly = True
        Me.Main_TextCtrlV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_TextCtrlV.Size = New System.Drawing.Size(56, 20)
        Me.Main_TextCtrlV.TabIndex = 471
        Me.Main_TextCtrlV.Text = "0"
        '
        'Main_LabelCtrlV
        '
        Me.Main_LabelCtrlV.AutoSize = True
        Me.Main_LabelCtrlV.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_LabelCtrlV.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_LabelCtrlV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_LabelCtrlV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_LabelCtrlV.Location = New System.Drawing.Point(13, 94)
        Me.Main_LabelCtrlV.Name = "Main_LabelCtrlV"
        Me.Main_LabelCtrlV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_LabelCtrlV.Size = New System.Drawing.Size(80, 14)
        Me.Main_LabelCtrlV.TabIndex = 472
        Me.Main_LabelCtrlV.Text = "Control Voltage"
        Me.Main_LabelCtrlV.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Main_Text24V
        '
        Me.Main_Text24V.AcceptsReturn = True
        Me.Main_Text24V.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text24V.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text24V.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text24V.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text24V.Location = New System.Drawing.Point(39, 45)
        Me.Main_Text24V.MaxLength = 0
        Me.Main_Text24V.Name = "Main_Text24V"
        Me.Main_Text24V.ReadOnly = True
        Me.Main_Text24V.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text24V.Size = New System.Drawing.Size(56, 20)
        Me.Main_Text24V.TabIndex = 467
        Me.Main_Text24V.Text = "0"
        '
        'Main_TextRPM
        '
        Me.Main_TextRPM.AcceptsReturn = True
        Me.Main_TextRPM.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_TextRPM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_TextRPM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_TextRPM.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_TextRPM.Location = New System.Drawing.Point(39, 20)
        Me.Main_TextRPM.MaxLength = 0
        Me.Main_TextRPM.Name = "Main_TextRPM"
        Me.Main_TextRPM.ReadOnly = True
        Me.Main_TextRPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_TextRPM.Size = New System.Drawing.Size(56, 20)
        Me.Main_TextRPM.TabIndex = 468
        Me.Main_TextRPM.Text = "0"
        '
        'Main_LabelRPM
        '
        Me.Main_LabelRPM.AutoSize = True
        Me.Main_LabelRPM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_LabelRPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_LabelRPM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_LabelRPM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_LabelRPM.Location = New System.Drawing.Point(6, 23)
        Me.Main_LabelRPM.Name = "Main_LabelRPM"
        Me.Main_LabelRPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_LabelRPM.Size = New System.Drawing.Size(28, 14)
        Me.Main_LabelRPM.TabIndex = 470
        Me.Main_LabelRPM.Text = "RPM"
        '
        'Main_Label24V
        '
        Me.Main_Label24V.AutoSize = True
        Me.Main_Label24V.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label24V.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label24V.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label24V.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label24V.Location = New System.Drawing.Point(6, 48)
        Me.Main_Label24V.Name = "Main_Label24V"
        Me.Main_Label24V.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label24V.Size = New System.Drawing.Size(27, 14)
        Me.Main_Label24V.TabIndex = 469
        Me.Main_Label24V.Text = "24V"
        '
        'Main_Frame9
        '
        Me.Main_Frame9.Controls.Add(Me.Main_TextEvTest)
        Me.Main_Frame9.Controls.Add(Me.Main_Cmd24EvTest)
        Me.Main_Frame9.Controls.Add(Me.Main_LabelTimeNum)
        Me.Main_Frame9.Controls.Add(Me.Main_LabelEmin)
        Me.Main_Frame9.Controls.Add(Me.Main_LabelEmax)
        Me.Main_Frame9.Controls.Add(Me.Main_EvCancel)
        Me.Main_Frame9.Controls.Add(Me.Main_EvReset)
        Me.Main_Frame9.Controls.Add(Me.Main_ChkEvMonitor)
        Me.Main_Frame9.Controls.Add(Me.Main_LabelY2HV)
        Me.Main_Frame9.Controls.Add(Me.Main_LabelY1E)
        Me.Main_Frame9.Controls.Add(Me.Main_LabelY2)
        Me.Main_Frame9.Controls.Add(Me.Main_LabelY1)
        Me.Main_Frame9.Controls.Add(Me.Main_TextY1min)
        Me.Main_Frame9.Controls.Add(Me.Main_TextY1max)
        Me.Main_Frame9.Controls.Add(Me.Main_TextY2min)
        Me.Main_Frame9.Controls.Add(Me.Main_TextY2max)
        Me.Main_Frame9.Controls.Add(Me.PictureEV)
        Me.Main_Frame9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Frame9.Location = New System.Drawing.Point(297, 413)
        Me.Main_Frame9.Name = "Main_Frame9"
        Me.Main_Frame9.Size = New System.Drawing.Size(468, 225)
        Me.Main_Frame9.TabIndex = 497
        Me.Main_Frame9.TabStop = False
        Me.Main_Frame9.Visible = False
        '
        'Main_TextEvTest
        '
        Me.Main_TextEvTest.AcceptsReturn = True
        Me.Main_TextEvTest.BackColor = System.Drawing.Color.Silver
        Me.Main_TextEvTest.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Main_TextEvTest.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_TextEvTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_TextEvTest.ForeColor = System.Drawing.Color.Black
        Me.Main_TextEvTest.Location = New System.Drawing.Point(417, 165)
        Me.Main_TextEvTest.MaxLength = 1
        Me.Main_TextEvTest.Name = "Main_TextEvTest"
        Me.Main_TextEvTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_TextEvTest.Size = New System.Drawing.Size(12, 15)
        Me.Main_TextEvTest.TabIndex = 495
        Me.Main_TextEvTest.Text = "0"
        Me.Main_TextEvTest.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Main_TextEvTest.Visible = False
        '
        'Main_Cmd24EvTest
        '
        Me.Main_Cmd24EvTest.BackColor = System.Drawing.SystemColors.Control
        Me.Main_Cmd24EvTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Cmd24EvTest.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Cmd24EvTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Cmd24EvTest.Location = New System.Drawing.Point(412, 160)
        Me.Main_Cmd24EvTest.Name = "Main_Cmd24EvTest"
        Me.Main_Cmd24EvTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Cmd24EvTest.Size = New System.Drawing.Size(48, 25)
        Me.Main_Cmd24EvTest.TabIndex = 494
        Me.Main_Cmd24EvTest.Text = "Test"
        Me.Main_Cmd24EvTest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Main_Cmd24EvTest.UseVisualStyleBackColor = False
        '
        'Main_LabelTimeNum
        '
        Me.Main_LabelTimeNum.BackColor = System.Drawing.Color.Silver
        Me.Main_LabelTimeNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_LabelTimeNum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_LabelTimeNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_LabelTimeNum.Location = New System.Drawing.Point(155, 27)
        Me.Main_LabelTimeNum.Name = "Main_LabelTimeNum"
        Me.Main_LabelTimeNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_LabelTimeNum.Size = New System.Drawing.Size(153, 15)
        Me.Main_LabelTimeNum.TabIndex = 493
        Me.Main_LabelTimeNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Main_LabelEmin
        '
        Me.Main_LabelEmin.BackColor = System.Drawing.Color.Lime
        Me.Main_LabelEmin.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_LabelEmin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_LabelEmin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_LabelEmin.Location = New System.Drawing.Point(10, 160)
        Me.Main_LabelEmin.Name = "Main_LabelEmin"
        Me.Main_LabelEmin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_LabelEmin.Size = New System.Drawing.Size(50, 15)
        Me.Main_LabelEmin.TabIndex = 492
        Me.Main_LabelEmin.Text = "0.000"
        Me.Main_LabelEmin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Main_LabelEmax
        '
        Me.Main_LabelEmax.BackColor = System.Drawing.Color.Lime
        Me.Main_LabelEmax.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_LabelEmax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_LabelEmax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_LabelEmax.Location = New System.Drawing.Point(10, 143)
        Me.Main_LabelEmax.Name = "Main_LabelEmax"
        Me.Main_LabelEmax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_LabelEmax.Size = New System.Drawing.Size(50, 15)
        Me.Main_LabelEmax.TabIndex = 491
        Me.Main_LabelEmax.Text = "0.000"
        Me.Main_LabelEmax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Main_EvCancel
        '
        Me.Main_EvCancel.BackColor = System.Drawing.SystemColors.Control
        Me.Main_EvCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_EvCancel.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_EvCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_EvCancel.Location = New System.Drawing.Point(363, 16)
        Me.Main_EvCancel.Name = "Main_EvCancel"
        Me.Main_EvCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_EvCancel.Size = New System.Drawing.Size(51, 25)
        Me.Main_EvCancel.TabIndex = 490
        Me.Main_EvCancel.Text = "Cancel"
        Me.Main_EvCancel.UseVisualStyleBackColor = False
        '
        'Main_EvReset
        '
        Me.Main_EvReset.BackColor = System.Drawing.SystemColors.Control
        Me.Main_EvReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_EvReset.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_EvReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_EvReset.Location = New System.Drawing.Point(314, 16)
        Me.Main_EvReset.Name = "Main_EvReset"
        Me.Main_EvReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_EvReset.Size = New System.Drawing.Size(47, 25)
        Me.Main_EvReset.TabIndex = 489
        Me.Main_EvReset.Text = "Reset"
        Me.Main_EvReset.UseVisualStyleBackColor = False
        '
        'Main_ChkEvMonitor
        '
        Me.Main_ChkEvMonitor.AutoSize = True
        Me.Main_ChkEvMonitor.Location = New System.Drawing.Point(12, 17)
        Me.Main_ChkEvMonitor.Name = "Main_ChkEvMonitor"
        Me.Main_ChkEvMonitor.Size = New System.Drawing.Size(142, 19)
        Me.Main_ChkEvMonitor.TabIndex = 488
        Me.Main_ChkEvMonitor.Text = "Energy && HV Monitor"
        Me.Main_ChkEvMonitor.UseVisualStyleBackColor = True
        '
        'Main_LabelY2HV
        '
        Me.Main_LabelY2HV.BackColor = System.Drawing.Color.Yellow
        Me.Main_LabelY2HV.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_LabelY2HV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_LabelY2HV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_LabelY2HV.Location = New System.Drawing.Point(410, 95)
        Me.Main_LabelY2HV.Name = "Main_LabelY2HV"
        Me.Main_LabelY2HV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_LabelY2HV.Size = New System.Drawing.Size(50, 15)
        Me.Main_LabelY2HV.TabIndex = 487
        Me.Main_LabelY2HV.Text = "0.000"
        Me.Main_LabelY2HV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Main_LabelY1E
        '
        Me.Main_LabelY1E.BackColor = System.Drawing.Color.Lime
        Me.Main_LabelY1E.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_LabelY1E.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_LabelY1E.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_LabelY1E.Location = New System.Drawing.Point(10, 95)
        Me.Main_LabelY1E.Name = "Main_LabelY1E"
        Me.Main_LabelY1E.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_LabelY1E.Size = New System.Drawing.Size(50, 15)
        Me.Main_LabelY1E.TabIndex = 486
        Me.Main_LabelY1E.Text = "0.000"
        Me.Main_LabelY1E.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Main_LabelY2
        '
        Me.Main_LabelY2.BackColor = System.Drawing.Color.Yellow
        Me.Main_LabelY2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_LabelY2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_LabelY2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_LabelY2.Location = New System.Drawing.Point(410, 110)
        Me.Main_LabelY2.Name = "Main_LabelY2"
        Me.Main_LabelY2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_LabelY2.Size = New System.Drawing.Size(50, 30)
        Me.Main_LabelY2.TabIndex = 485
        Me.Main_LabelY2.Text = "High V (kV)"
        Me.Main_LabelY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Main_LabelY1
        '
        Me.Main_LabelY1.BackColor = System.Drawing.Color.Lime
        Me.Main_LabelY1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_LabelY1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_LabelY1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_LabelY1.Location = New System.Drawing.Point(10, 110)
        Me.Main_LabelY1.Name = "Main_LabelY1"
        Me.Main_LabelY1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_LabelY1.Size = New System.Drawing.Size(50, 30)
        Me.Main_LabelY1.TabIndex = 484
        Me.Main_LabelY1.Text = "Energy (mJ)"
        Me.Main_LabelY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Main_TextY1min
        '
        Me.Main_TextY1min.AcceptsReturn = True
        Me.Main_TextY1min.BackColor = System.Drawing.Color.Silver
        Me.Main_TextY1min.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Main_TextY1min.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_TextY1min.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_TextY1min.ForeColor = System.Drawing.Color.Black
        Me.Main_TextY1min.Location = New System.Drawing.Point(15, 200)
        Me.Main_TextY1min.MaxLength = 4
        Me.Main_TextY1min.Name = "Main_TextY1min"
        Me.Main_TextY1min.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_TextY1min.Size = New System.Drawing.Size(38, 15)
        Me.Main_TextY1min.TabIndex = 483
        Me.Main_TextY1min.Text = "0"
        Me.Main_TextY1min.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Main_TextY1max
        '
        Me.Main_TextY1max.AcceptsReturn = True
        Me.Main_TextY1max.BackColor = System.Drawing.Color.Silver
        Me.Main_TextY1max.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Main_TextY1max.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_TextY1max.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_TextY1max.ForeColor = System.Drawing.Color.Black
        Me.Main_TextY1max.Location = New System.Drawing.Point(15, 45)
        Me.Main_TextY1max.MaxLength = 4
        Me.Main_TextY1max.Name = "Main_TextY1max"
        Me.Main_TextY1max.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_TextY1max.Size = New System.Drawing.Size(38, 15)
        Me.Main_TextY1max.TabIndex = 482
        Me.Main_TextY1max.Text = "10"
        Me.Main_TextY1max.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Main_TextY2min
        '
        Me.Main_TextY2min.AcceptsReturn = True
        Me.Main_TextY2min.BackColor = System.Drawing.Color.Silver
        Me.Main_TextY2min.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Main_TextY2min.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_TextY2min.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_TextY2min.ForeColor = System.Drawing.Color.Black
        Me.Main_TextY2min.Location = New System.Drawing.Point(415, 200)
        Me.Main_TextY2min.MaxLength = 4
        Me.Main_TextY2min.Name = "Main_TextY2min"
        Me.Main_TextY2min.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_TextY2min.Size = New System.Drawing.Size(38, 15)
        Me.Main_TextY2min.TabIndex = 481
        Me.Main_TextY2min.Text = "11"
        '
        'Main_TextY2max
        '
        Me.Main_TextY2max.AcceptsReturn = True
        Me.Main_TextY2max.BackColor = System.Drawing.Color.Silver
        Me.Main_TextY2max.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Main_TextY2max.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_TextY2max.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_TextY2max.ForeColor = System.Drawing.Color.Black
        Me.Main_TextY2max.Location = New System.Drawing.Point(415, 45)
        Me.Main_TextY2max.MaxLength = 4
        Me.Main_TextY2max.Name = "Main_TextY2max"
        Me.Main_TextY2max.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_TextY2max.Size = New System.Drawing.Size(38, 15)
        Me.Main_TextY2max.TabIndex = 480
        Me.Main_TextY2max.Text = "15"
        '
        'PictureEV
        '
        Me.PictureEV.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureEV.Location = New System.Drawing.Point(60, 45)
        Me.PictureEV.Name = "PictureEV"
        Me.PictureEV.Size = New System.Drawing.Size(350, 170)
        Me.PictureEV.TabIndex = 0
        Me.PictureEV.TabStop = False
        '
        'Main_Text4
        '
        Me.Main_Text4.AcceptsReturn = True
        Me.Main_Text4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text4.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text4.Location = New System.Drawing.Point(565, 267)
        Me.Main_Text4.MaxLength = 5
        Me.Main_Text4.Name = "Main_Text4"
        Me.Main_Text4.ReadOnly = True
        Me.Main_Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text4.Size = New System.Drawing.Size(65, 27)
        Me.Main_Text4.TabIndex = 427
        Me.Main_Text4.Text = "0000"
        Me.Main_Text4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Main_Label36
        '
        Me.Main_Label36.AutoSize = True
        Me.Main_Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label36.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label36.Location = New System.Drawing.Point(581, 72)
        Me.Main_Label36.Name = "Main_Label36"
        Me.Main_Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label36.Size = New System.Drawing.Size(65, 12)
        Me.Main_Label36.TabIndex = 506
        Me.Main_Label36.Text = "Blower OFF"
        '
        'Main_Shape11
        '
        Me.Main_Shape11.BackColor = System.Drawing.Color.Red
        Me.Main_Shape11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Main_Shape11.ForeColor = System.Drawing.Color.Black
        Me.Main_Shape11.Location = New System.Drawing.Point(566, 74)
        Me.Main_Shape11.Name = "Main_Shape11"
        Me.Main_Shape11.Size = New System.Drawing.Size(9, 9)
        Me.Main_Shape11.TabIndex = 507
        '
        'Main_ProgressBar8
        '
        Me.Main_ProgressBar8.BackColor = System.Drawing.Color.White
        Me.Main_ProgressBar8.Location = New System.Drawing.Point(517, 88)
        Me.Main_ProgressBar8.Maximum = 2400
        Me.Main_ProgressBar8.Name = "Main_ProgressBar8"
        Me.Main_ProgressBar8.Size = New System.Drawing.Size(15, 100)
        Me.Main_ProgressBar8.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Main_ProgressBar8.TabIndex = 504
        '
        'Main_Label44
        '
        Me.Main_Label44.AutoSize = True
        Me.Main_Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label44.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label44.Location = New System.Drawing.Point(502, 71)
        Me.Main_Label44.Name = "Main_Label44"
        Me.Main_Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label44.Size = New System.Drawing.Size(33, 12)
        Me.Main_Label44.TabIndex = 503
        Me.Main_Label44.Text = "2400"
        Me.Main_Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Main_Label45
        '
        Me.Main_Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label45.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label45.Location = New System.Drawing.Point(507, 176)
        Me.Main_Label45.Name = "Main_Label45"
        Me.Main_Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label45.Size = New System.Drawing.Size(17, 17)
        Me.Main_Label45.TabIndex = 502
        Me.Main_Label45.Text = "0"
        '
        'Main_Frame10
        '
        Me.Main_Frame10.Controls.Add(Me.Main_Text32)
        Me.Main_Frame10.Controls.Add(Me.Main_Text44)
        Me.Main_Frame10.Controls.Add(Me.Main_Text43)
        Me.Main_Frame10.Controls.Add(Me.Main_Label37)
        Me.Main_Frame10.Controls.Add(Me.Main_Label53)
        Me.Main_Frame10.Controls.Add(Me.Main_Label54)
        Me.Main_Frame10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Frame10.Location = New System.Drawing.Point(740, 305)
        Me.Main_Frame10.Name = "Main_Frame10"
        Me.Main_Frame10.Size = New System.Drawing.Size(105, 103)
        Me.Main_Frame10.TabIndex = 496
        Me.Main_Frame10.TabStop = False
        Me.Main_Frame10.Text = "Voltages"
        Me.Main_Frame10.Visible = False
        '
        'Main_Text32
        '
        Me.Main_Text32.AcceptsReturn = True
        Me.Main_Text32.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text32.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text32.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text32.Location = New System.Drawing.Point(112, 21)
        Me.Main_Text32.MaxLength = 0
        Me.Main_Text32.Name = "Main_Text32"
        Me.Main_Text32.ReadOnly = True
        Me.Main_Text32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text32.Size = New System.Drawing.Size(89, 20)
        Me.Main_Text32.TabIndex = 467
        Me.Main_Text32.Text = "0"
        '
        'Main_Text44
        '
        Me.Main_Text44.AcceptsReturn = True
        Me.Main_Text44.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text44.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text44.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text44.Location = New System.Drawing.Point(8, 60)
        Me.Main_Text44.MaxLength = 0
        Me.Main_Text44.Name = "Main_Text44"
        Me.Main_Text44.ReadOnly = True
        Me.Main_Text44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text44.Size = New System.Drawing.Size(89, 20)
        Me.Main_Text44.TabIndex = 463
        Me.Main_Text44.Text = "0"
        '
        'Main_Text43
        '
        Me.Main_Text43.AcceptsReturn = True
        Me.Main_Text43.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text43.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text43.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text43.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text43.Location = New System.Drawing.Point(8, 19)
        Me.Main_Text43.MaxLength = 0
        Me.Main_Text43.Name = "Main_Text43"
        Me.Main_Text43.ReadOnly = True
        Me.Main_Text43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text43.Size = New System.Drawing.Size(89, 20)
        Me.Main_Text43.TabIndex = 464
        Me.Main_Text43.Text = "0"
        '
        'Main_Label37
        '
        Me.Main_Label37.AutoSize = True
        Me.Main_Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label37.Location = New System.Drawing.Point(112, 45)
        Me.Main_Label37.Name = "Main_Label37"
        Me.Main_Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label37.Size = New System.Drawing.Size(67, 14)
        Me.Main_Label37.TabIndex = 468
        Me.Main_Label37.Text = "High Voltage"
        '
        'Main_Label53
        '
        Me.Main_Label53.AutoSize = True
        Me.Main_Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label53.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label53.Location = New System.Drawing.Point(8, 41)
        Me.Main_Label53.Name = "Main_Label53"
        Me.Main_Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label53.Size = New System.Drawing.Size(75, 14)
        Me.Main_Label53.TabIndex = 466
        Me.Main_Label53.Text = "12 DC Voltage"
        '
        'Main_Label54
        '
        Me.Main_Label54.AutoSize = True
        Me.Main_Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label54.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label54.Location = New System.Drawing.Point(8, 82)
        Me.Main_Label54.Name = "Main_Label54"
        Me.Main_Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label54.Size = New System.Drawing.Size(93, 14)
        Me.Main_Label54.TabIndex = 465
        Me.Main_Label54.Text = "Thyratron Voltage"
        '
        'Main_LabelHVmin
        '
        Me.Main_LabelHVmin.AcceptsReturn = True
        Me.Main_LabelHVmin.BackColor = System.Drawing.Color.Silver
        Me.Main_LabelHVmin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Main_LabelHVmin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_LabelHVmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_LabelHVmin.ForeColor = System.Drawing.Color.Black
        Me.Main_LabelHVmin.Location = New System.Drawing.Point(793, 621)
        Me.Main_LabelHVmin.MaxLength = 4
        Me.Main_LabelHVmin.Name = "Main_LabelHVmin"
        Me.Main_LabelHVmin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_LabelHVmin.Size = New System.Drawing.Size(25, 15)
        Me.Main_LabelHVmin.TabIndex = 501
        Me.Main_LabelHVmin.Text = "11"
        Me.Main_LabelHVmin.Visible = False
    End Sub

End Class

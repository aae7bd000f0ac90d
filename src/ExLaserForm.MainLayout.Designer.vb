Partial Class ExLaserForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.Main_LabelHVmax.AcceptsReturn = True
        Me.Main_LabelHVmax.BackColor = System.Drawing.Color.Silver
        Me.Main_LabelHVmax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Main_LabelHVmax.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_LabelHVmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_LabelHVmax.ForeColor = System.Drawing.Color.Black
        Me.Main_LabelHVmax.Location = New System.Drawing.Point(793, 420)
        Me.Main_LabelHVmax.MaxLength = 4
        Me.Main_LabelHVmax.Name = "Main_LabelHVmax"
        Me.Main_LabelHVmax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_LabelHVmax.Size = New System.Drawing.Size(25, 15)
        Me.Main_LabelHVmax.TabIndex = 500
        Me.Main_LabelHVmax.Text = "15"
        Me.Main_LabelHVmax.Visible = False
        '
        'Main_LabelHV
        '
        Me.Main_LabelHV.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_LabelHV.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_LabelHV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_LabelHV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_LabelHV.Location = New System.Drawing.Point(795, 523)
        Me.Main_LabelHV.Name = "Main_LabelHV"
        Me.Main_LabelHV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_LabelHV.Size = New System.Drawing.Size(45, 30)
        Me.Main_LabelHV.TabIndex = 499
        Me.Main_LabelHV.Text = "High V (kV)"
        Me.Main_LabelHV.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Main_LabelHV.Visible = False
        '
        'Main_ProgressBarHV
        '
        Me.Main_ProgressBarHV.BackColor = System.Drawing.Color.White
        Me.Main_ProgressBarHV.Location = New System.Drawing.Point(772, 418)
        Me.Main_ProgressBarHV.Maximum = 5000
        Me.Main_ProgressBarHV.Minimum = 1000
        Me.Main_ProgressBarHV.Name = "Main_ProgressBarHV"
        Me.Main_ProgressBarHV.Size = New System.Drawing.Size(20, 220)
        Me.Main_ProgressBarHV.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Main_ProgressBarHV.TabIndex = 498
        Me.Main_ProgressBarHV.Value = 1000
        Me.Main_ProgressBarHV.Visible = False
        '
        'Main_Frame6
        '
        Me.Main_Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Frame6.Controls.Add(Me.Main_Cmd23SealOff)
        Me.Main_Frame6.Controls.Add(Me.Main_Cmd22FlowGas)
        Me.Main_Frame6.Controls.Add(Me.Main_Shape7)
        Me.Main_Frame6.Controls.Add(Me.Main_Shape6)
        Me.Main_Frame6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Frame6.Location = New System.Drawing.Point(29, 414)
        Me.Main_Frame6.Name = "Main_Frame6"
        Me.Main_Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Frame6.Size = New System.Drawing.Size(102, 88)
        Me.Main_Frame6.TabIndex = 486
        Me.Main_Frame6.TabStop = False
        Me.Main_Frame6.Text = "Gas Options"
        Me.Main_Frame6.Visible = False
        '
        'Main_Cmd23SealOff
        '
        Me.Main_Cmd23SealOff.BackColor = System.Drawing.SystemColors.Control
        Me.Main_Cmd23SealOff.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Cmd23SealOff.Font = New System.Drawing.Font("Arial", 7.75!, System.Drawing.FontStyle.Bold)
        Me.Main_Cmd23SealOff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Cmd23SealOff.Location = New System.Drawing.Point(6, 53)
        Me.Main_Cmd23SealOff.Name = "Main_Cmd23SealOff"
        Me.Main_Cmd23SealOff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Cmd23SealOff.Size = New System.Drawing.Size(82, 27)
        Me.Main_Cmd23SealOff.TabIndex = 134
        Me.Main_Cmd23SealOff.Text = "Sealed Off"
        Me.Main_Cmd23SealOff.UseVisualStyleBackColor = False
        '
        'Main_Cmd22FlowGas
        '
        Me.Main_Cmd22FlowGas.BackColor = System.Drawing.SystemColors.Control
        Me.Main_Cmd22FlowGas.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Cmd22FlowGas.Font = New System.Drawing.Font("Arial", 7.75!, System.Drawing.FontStyle.Bold)
        Me.Main_Cmd22FlowGas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Cmd22FlowGas.Location = New System.Drawing.Point(6, 19)
        Me.Main_Cmd22FlowGas.Name = "Main_Cmd22FlowGas"
        Me.Main_Cmd22FlowGas.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Cmd22FlowGas.Size = New System.Drawing.Size(82, 27)
        Me.Main_Cmd22FlowGas.TabIndex = 135
        Me.Main_Cmd22FlowGas.Text = "Flowing Gas"
        Me.Main_Cmd22FlowGas.UseVisualStyleBackColor = False
        '
        'Main_Shape7
        '
        Me.Main_Shape7.BackColor = System.Drawing.Color.Red
        Me.Main_Shape7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Main_Shape7.ForeColor = System.Drawing.Color.Black
        Me.Main_Shape7.Location = New System.Drawing.Point(88, 62)
        Me.Main_Shape7.Name = "Main_Shape7"
        Me.Main_Shape7.Size = New System.Drawing.Size(9, 9)
        Me.Main_Shape7.TabIndex = 136
        '
        'Main_Shape6
        '
        Me.Main_Shape6.BackColor = System.Drawing.Color.Red
        Me.Main_Shape6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Main_Shape6.ForeColor = System.Drawing.Color.Black
        Me.Main_Shape6.Location = New System.Drawing.Point(88, 28)
        Me.Main_Shape6.Name = "Main_Shape6"
        Me.Main_Shape6.Size = New System.Drawing.Size(9, 9)
        Me.Main_Shape6.TabIndex = 137
        '
        'Main_ProgressBar4
        '
        Me.Main_ProgressBar4.BackColor = System.Drawing.Color.White
        Me.Main_ProgressBar4.Location = New System.Drawing.Point(427, 88)
        Me.Main_ProgressBar4.Maximum = 5000
        Me.Main_ProgressBar4.Minimum = 1000
        Me.Main_ProgressBar4.Name = "Main_ProgressBar4"
        Me.Main_ProgressBar4.Size = New System.Drawing.Size(15, 100)
        Me.Main_ProgressBar4.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Main_ProgressBar4.TabIndex = 423
        Me.Main_ProgressBar4.Value = 1000
        '
        'Main_ProgressBar5
        '
        Me.Main_ProgressBar5.BackColor = System.Drawing.Color.White
        Me.Main_ProgressBar5.Location = New System.Drawing.Point(337, 88)
        Me.Main_ProgressBar5.Maximum = 7500
        Me.Main_ProgressBar5.Name = "Main_ProgressBar5"
        Me.Main_ProgressBar5.Size = New System.Drawing.Size(15, 100)
        Me.Main_ProgressBar5.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Main_ProgressBar5.TabIndex = 422
        '
        'Main_ProgressBar7
        '
        Me.Main_ProgressBar7.BackColor = System.Drawing.Color.White
        Me.Main_ProgressBar7.Location = New System.Drawing.Point(292, 88)
        Me.Main_ProgressBar7.Maximum = 1000
        Me.Main_ProgressBar7.Name = "Main_ProgressBar7"
        Me.Main_ProgressBar7.Size = New System.Drawing.Size(15, 100)
        Me.Main_ProgressBar7.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Main_ProgressBar7.TabIndex = 419
        '
        'Main_ProgressBar2
        '
        Me.Main_ProgressBar2.BackColor = System.Drawing.Color.White
        Me.Main_ProgressBar2.Location = New System.Drawing.Point(472, 88)
        Me.Main_ProgressBar2.Maximum = 600
        Me.Main_ProgressBar2.Name = "Main_ProgressBar2"
        Me.Main_ProgressBar2.Size = New System.Drawing.Size(15, 100)
        Me.Main_ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Main_ProgressBar2.TabIndex = 420
        '
        'Main_ProgressBar3
        '
        Me.Main_ProgressBar3.BackColor = System.Drawing.Color.White
        Me.Main_ProgressBar3.Location = New System.Drawing.Point(382, 88)
        Me.Main_ProgressBar3.Maximum = 1000
        Me.Main_ProgressBar3.Name = "Main_ProgressBar3"
        Me.Main_ProgressBar3.Size = New System.Drawing.Size(15, 100)
        Me.Main_ProgressBar3.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Main_ProgressBar3.TabIndex = 421
        '
        'Main_Label1
        '
        Me.Main_Label1.AutoSize = True
        Me.Main_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label1.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label1.ForeColor = System.Drawing.Color.Black
        Me.Main_Label1.Location = New System.Drawing.Point(41, 134)
        Me.Main_Label1.Name = "Main_Label1"
        Me.Main_Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label1.Size = New System.Drawing.Size(67, 12)
        Me.Main_Label1.TabIndex = 375
        Me.Main_Label1.Text = "ENERGY mJ"
        '
        'Main_Label3
        '
        Me.Main_Label3.AutoSize = True
        Me.Main_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label3.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label3.Location = New System.Drawing.Point(33, 193)
        Me.Main_Label3.Name = "Main_Label3"
        Me.Main_Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label3.Size = New System.Drawing.Size(114, 12)
        Me.Main_Label3.TabIndex = 376
        Me.Main_Label3.Text = "GAS PRESSURE Torr"
        '
        'Main_Label5
        '
        Me.Main_Label5.AutoSize = True
        Me.Main_Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label5.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label5.Location = New System.Drawing.Point(153, 193)
        Me.Main_Label5.Name = "Main_Label5"
        Me.Main_Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label5.Size = New System.Drawing.Size(114, 12)
        Me.Main_Label5.TabIndex = 380
        Me.Main_Label5.Text = "NUMBER OF PULSES"
        '
        'Main_Text3
        '
        Me.Main_Text3.AcceptsReturn = True
        Me.Main_Text3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text3.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text3.Location = New System.Drawing.Point(49, 161)
        Me.Main_Text3.MaxLength = 6
        Me.Main_Text3.Name = "Main_Text3"
        Me.Main_Text3.ReadOnly = True
        Me.Main_Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text3.Size = New System.Drawing.Size(66, 27)
        Me.Main_Text3.TabIndex = 374
        Me.Main_Text3.Text = "000"
        Me.Main_Text3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Main_Text1
        '
        Me.Main_Text1.AcceptsReturn = True
        Me.Main_Text1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text1.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text1.Location = New System.Drawing.Point(49, 102)
        Me.Main_Text1.MaxLength = 4
        Me.Main_Text1.Name = "Main_Text1"
        Me.Main_Text1.ReadOnly = True
        Me.Main_Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text1.Size = New System.Drawing.Size(55, 27)
        Me.Main_Text1.TabIndex = 373
        Me.Main_Text1.Text = "00"
        '
        'Main_Text5
        '
        Me.Main_Text5.AcceptsReturn = True
        Me.Main_Text5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text5.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text5.Location = New System.Drawing.Point(153, 161)
        Me.Main_Text5.MaxLength = 7
        Me.Main_Text5.Name = "Main_Text5"
        Me.Main_Text5.ReadOnly = True
        Me.Main_Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text5.Size = New System.Drawing.Size(90, 27)
        Me.Main_Text5.TabIndex = 379
        Me.Main_Text5.Text = "000"
        Me.Main_Text5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Main_Text20
        '
        Me.Main_Text20.AcceptsReturn = True
        Me.Main_Text20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text20.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text20.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text20.Location = New System.Drawing.Point(191, 104)
        Me.Main_Text20.MaxLength = 4
        Me.Main_Text20.Name = "Main_Text20"
        Me.Main_Text20.ReadOnly = True
        Me.Main_Text20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text20.Size = New System.Drawing.Size(52, 27)
        Me.Main_Text20.TabIndex = 385
        Me.Main_Text20.Text = "00"
        '
        'Main_Text19
        '
        Me.Main_Text19.AcceptsReturn = True
        Me.Main_Text19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text19.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text19.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text19.Location = New System.Drawing.Point(121, 102)
        Me.Main_Text19.MaxLength = 4
        Me.Main_Text19.Name = "Main_Text19"
        Me.Main_Text19.ReadOnly = True
        Me.Main_Text19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text19.Size = New System.Drawing.Size(41, 22)
        Me.Main_Text19.TabIndex = 384
        Me.Main_Text19.Text = "00"
        '
        'Main_Text25
        '
        Me.Main_Text25.AcceptsReturn = True
        Me.Main_Text25.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text25.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text25.ForeColor = System.Drawing.Color.Red
        Me.Main_Text25.Location = New System.Drawing.Point(701, 26)
        Me.Main_Text25.MaxLength = 0
        Me.Main_Text25.Name = "Main_Text25"
        Me.Main_Text25.ReadOnly = True
        Me.Main_Text25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text25.Size = New System.Drawing.Size(144, 20)
        Me.Main_Text25.TabIndex = 388
        Me.Main_Text25.Text = "POWER OFF"
        '
        'Main_Text15
        '
        Me.Main_Text15.AcceptsReturn = True
        Me.Main_Text15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text15.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text15.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text15.Location = New System.Drawing.Point(49, 68)
        Me.Main_Text15.MaxLength = 4
        Me.Main_Text15.Name = "Main_Text15"
        Me.Main_Text15.ReadOnly = True
        Me.Main_Text15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text15.Size = New System.Drawing.Size(55, 27)
        Me.Main_Text15.TabIndex = 408
        Me.Main_Text15.Text = "00"
        Me.Main_Text15.Visible = False
        '
        'Main_Text14
        '
        Me.Main_Text14.AcceptsReturn = True
        Me.Main_Text14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text14.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text14.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text14.Location = New System.Drawing.Point(701, 4)
        Me.Main_Text14.MaxLength = 3
        Me.Main_Text14.Name = "Main_Text14"
        Me.Main_Text14.ReadOnly = True
        Me.Main_Text14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text14.Size = New System.Drawing.Size(33, 20)
        Me.Main_Text14.TabIndex = 407
        Me.Main_Text14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Main_Text14.Visible = False
        '
        'Main_Text26
        '
        Me.Main_Text26.AcceptsReturn = True
        Me.Main_Text26.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text26.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text26.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text26.Location = New System.Drawing.Point(701, 48)
        Me.Main_Text26.MaxLength = 0
        Me.Main_Text26.Name = "Main_Text26"
        Me.Main_Text26.ReadOnly = True
        Me.Main_Text26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text26.Size = New System.Drawing.Size(144, 20)
        Me.Main_Text26.TabIndex = 389
        Me.Main_Text26.Visible = False
        '
        'Main_Text13
        '
        Me.Main_Text13.AcceptsReturn = True
        Me.Main_Text13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Text13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Main_Text13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text13.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Main_Text13.Location = New System.Drawing.Point(633, 383)
        Me.Main_Text13.MaxLength = 0
        Me.Main_Text13.Name = "Main_Text13"
        Me.Main_Text13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text13.Size = New System.Drawing.Size(20, 18)
        Me.Main_Text13.TabIndex = 436
        Me.Main_Text13.Text = "kV"
        '
        'Main_Text12
        '
        Me.Main_Text12.AcceptsReturn = True
        Me.Main_Text12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Text12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Main_Text12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text12.Font = New System.Drawing.Font("Verdana", 7.75!)
        Me.Main_Text12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Main_Text12.Location = New System.Drawing.Point(570, 331)
        Me.Main_Text12.MaxLength = 0
        Me.Main_Text12.Name = "Main_Text12"
        Me.Main_Text12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text12.Size = New System.Drawing.Size(112, 13)
        Me.Main_Text12.TabIndex = 435
        Me.Main_Text12.Text = "SET"
        '
        'Main_Text9
        '
        Me.Main_Text9.AcceptsReturn = True
        Me.Main_Text9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text9.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text9.Location = New System.Drawing.Point(565, 118)
        Me.Main_Text9.MaxLength = 0
        Me.Main_Text9.Name = "Main_Text9"
        Me.Main_Text9.ReadOnly = True
        Me.Main_Text9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text9.Size = New System.Drawing.Size(95, 22)
        Me.Main_Text9.TabIndex = 401
        '
        'Main_Text11
        '
        Me.Main_Text11.AcceptsReturn = True
        Me.Main_Text11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text11.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text11.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text11.Location = New System.Drawing.Point(565, 379)
        Me.Main_Text11.MaxLength = 6
        Me.Main_Text11.Name = "Main_Text11"
        Me.Main_Text11.ReadOnly = True
        Me.Main_Text11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text11.Size = New System.Drawing.Size(65, 27)
        Me.Main_Text11.TabIndex = 434
        Me.Main_Text11.Text = "000.00"
        Me.Main_Text11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Main_Text16
        '
        Me.Main_Text16.AcceptsReturn = True
        Me.Main_Text16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text16.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text16.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text16.Location = New System.Drawing.Point(191, 68)
        Me.Main_Text16.MaxLength = 4
        Me.Main_Text16.Name = "Main_Text16"
        Me.Main_Text16.ReadOnly = True
        Me.Main_Text16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text16.Size = New System.Drawing.Size(52, 27)
        Me.Main_Text16.TabIndex = 409
        Me.Main_Text16.Text = "00"
        Me.Main_Text16.Visible = False
        '
        'Main_Text10
        '
        Me.Main_Text10.AcceptsReturn = True
        Me.Main_Text10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text10.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text10.Location = New System.Drawing.Point(153, 217)
        Me.Main_Text10.MaxLength = 4
        Me.Main_Text10.Name = "Main_Text10"
        Me.Main_Text10.ReadOnly = True
        Me.Main_Text10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text10.Size = New System.Drawing.Size(55, 27)
        Me.Main_Text10.TabIndex = 433
        Me.Main_Text10.Text = "00"
        Me.Main_Text10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Main_Text10.Visible = False
        '
        'Main_Text21
        '
        Me.Main_Text21.AcceptsReturn = True
        Me.Main_Text21.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text21.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text21.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text21.Location = New System.Drawing.Point(121, 68)
        Me.Main_Text21.MaxLength = 4
        Me.Main_Text21.Name = "Main_Text21"
        Me.Main_Text21.ReadOnly = True
        Me.Main_Text21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text21.Size = New System.Drawing.Size(41, 22)
        Me.Main_Text21.TabIndex = 410
        Me.Main_Text21.Text = "00"
        Me.Main_Text21.Visible = False
        '
        'Main_Text6
        '
        Me.Main_Text6.AcceptsReturn = True
        Me.Main_Text6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text6.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text6.Location = New System.Drawing.Point(153, 273)
        Me.Main_Text6.MaxLength = 4
        Me.Main_Text6.Name = "Main_Text6"
        Me.Main_Text6.ReadOnly = True
        Me.Main_Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text6.Size = New System.Drawing.Size(55, 27)
        Me.Main_Text6.TabIndex = 431
        Me.Main_Text6.Text = "00"
        Me.Main_Text6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Main_Text34
        '
        Me.Main_Text34.AcceptsReturn = True
        Me.Main_Text34.BackColor = System.Drawing.Color.Black
        Me.Main_Text34.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text34.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text34.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text34.Location = New System.Drawing.Point(565, 242)
        Me.Main_Text34.MaxLength = 0
        Me.Main_Text34.Name = "Main_Text34"
        Me.Main_Text34.ReadOnly = True
        Me.Main_Text34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text34.Size = New System.Drawing.Size(95, 19)
        Me.Main_Text34.TabIndex = 383
        Me.Main_Text34.Text = "Ext Trig Active"
        Me.Main_Text34.Visible = False
        '
        'Main_Text7
        '
        Me.Main_Text7.AcceptsReturn = True
        Me.Main_Text7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text7.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text7.Location = New System.Drawing.Point(49, 273)
        Me.Main_Text7.MaxLength = 5
        Me.Main_Text7.Name = "Main_Text7"
        Me.Main_Text7.ReadOnly = True
        Me.Main_Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text7.Size = New System.Drawing.Size(55, 27)
        Me.Main_Text7.TabIndex = 424
        Me.Main_Text7.Text = "00"
        Me.Main_Text7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Main_Text2
        '
        Me.Main_Text2.AcceptsReturn = True
        Me.Main_Text2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Main_Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text2.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_Text2.Location = New System.Drawing.Point(49, 217)
        Me.Main_Text2.MaxLength = 4
        Me.Main_Text2.Name = "Main_Text2"
        Me.Main_Text2.ReadOnly = True
        Me.Main_Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text2.Size = New System.Drawing.Size(55, 27)
        Me.Main_Text2.TabIndex = 425
        Me.Main_Text2.Text = "0000"
        Me.Main_Text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Main_Label6
        '
        Me.Main_Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label6.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label6.Location = New System.Drawing.Point(49, 44)
        Me.Main_Label6.Name = "Main_Label6"
        Me.Main_Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label6.Size = New System.Drawing.Size(130, 17)
        Me.Main_Label6.TabIndex = 382
        Me.Main_Label6.Text = "LASER STATUS"
        '
        'Main_Frame5
        '
        Me.Main_Frame5.BackColor = System.Drawing.Color.LimeGreen
        Me.Main_Frame5.Controls.Add(Me.Main_Text36)
        Me.Main_Frame5.Controls.Add(Me.Main_Text33)
        Me.Main_Frame5.Controls.Add(Me.Main_Text31)
        Me.Main_Frame5.Controls.Add(Me.Main_Text30)
        Me.Main_Frame5.Controls.Add(Me.Main_Cmd21SetPGR)
        Me.Main_Frame5.Controls.Add(Me.Main_Option8)
        Me.Main_Frame5.Controls.Add(Me.Main_Option3)
        Me.Main_Frame5.Controls.Add(Me.Main_Label41)
        Me.Main_Frame5.Controls.Add(Me.Main_Label38)
        Me.Main_Frame5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Frame5.Location = New System.Drawing.Point(667, 418)
        Me.Main_Frame5.Name = "Main_Frame5"
        Me.Main_Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Frame5.Size = New System.Drawing.Size(89, 205)
        Me.Main_Frame5.TabIndex = 478
        Me.Main_Frame5.TabStop = False
        Me.Main_Frame5.Text = "Auto PGR"
        Me.Main_Frame5.Visible = False
        '
        'Main_Text36
        '
        Me.Main_Text36.AcceptsReturn = True
        Me.Main_Text36.BackColor = System.Drawing.Color.White
        Me.Main_Text36.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text36.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Main_Text36.Location = New System.Drawing.Point(12, 174)
        Me.Main_Text36.MaxLength = 0
        Me.Main_Text36.Name = "Main_Text36"
        Me.Main_Text36.ReadOnly = True
        Me.Main_Text36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text36.Size = New System.Drawing.Size(41, 20)
        Me.Main_Text36.TabIndex = 131
        Me.Main_Text36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Main_Text33
        '
        Me.Main_Text33.AcceptsReturn = True
        Me.Main_Text33.BackColor = System.Drawing.Color.White
        Me.Main_Text33.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text33.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Main_Text33.Location = New System.Drawing.Point(12, 150)
        Me.Main_Text33.MaxLength = 0
        Me.Main_Text33.Name = "Main_Text33"
        Me.Main_Text33.ReadOnly = True
        Me.Main_Text33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text33.Size = New System.Drawing.Size(41, 20)
        Me.Main_Text33.TabIndex = 129
        Me.Main_Text33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Main_Text31
        '
        Me.Main_Text31.AcceptsReturn = True
        Me.Main_Text31.BackColor = System.Drawing.Color.LightGreen
        Me.Main_Text31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text31.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Main_Text31.Location = New System.Drawing.Point(12, 124)
        Me.Main_Text31.MaxLength = 0
        Me.Main_Text31.Name = "Main_Text31"
        Me.Main_Text31.ReadOnly = True
        Me.Main_Text31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text31.Size = New System.Drawing.Size(65, 20)
        Me.Main_Text31.TabIndex = 58
        '
        'Main_Text30
        '
        Me.Main_Text30.AcceptsReturn = True
        Me.Main_Text30.BackColor = System.Drawing.Color.White
        Me.Main_Text30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text30.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Main_Text30.Location = New System.Drawing.Point(12, 100)
        Me.Main_Text30.MaxLength = 0
        Me.Main_Text30.Name = "Main_Text30"
        Me.Main_Text30.ReadOnly = True
        Me.Main_Text30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text30.Size = New System.Drawing.Size(65, 20)
        Me.Main_Text30.TabIndex = 109
        '
        'Main_Cmd21SetPGR
        '
        Me.Main_Cmd21SetPGR.BackColor = System.Drawing.SystemColors.Control
        Me.Main_Cmd21SetPGR.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Cmd21SetPGR.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Cmd21SetPGR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Cmd21SetPGR.Location = New System.Drawing.Point(8, 55)
        Me.Main_Cmd21SetPGR.Name = "Main_Cmd21SetPGR"
        Me.Main_Cmd21SetPGR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Cmd21SetPGR.Size = New System.Drawing.Size(73, 40)
        Me.Main_Cmd21SetPGR.TabIndex = 108
        Me.Main_Cmd21SetPGR.Text = "Set PGR Parameters"
        Me.Main_Cmd21SetPGR.UseVisualStyleBackColor = False
        '
        'Main_Option8
        '
        Me.Main_Option8.BackColor = System.Drawing.Color.LimeGreen
        Me.Main_Option8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Option8.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Option8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Option8.Location = New System.Drawing.Point(16, 34)
        Me.Main_Option8.Name = "Main_Option8"
        Me.Main_Option8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Option8.Size = New System.Drawing.Size(52, 17)
        Me.Main_Option8.TabIndex = 107
        Me.Main_Option8.TabStop = True
        Me.Main_Option8.Text = "Off"
        Me.Main_Option8.UseVisualStyleBackColor = False
        '
        'Main_Option3
        '
        Me.Main_Option3.BackColor = System.Drawing.Color.LimeGreen
        Me.Main_Option3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Option3.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Option3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Option3.Location = New System.Drawing.Point(16, 15)
        Me.Main_Option3.Name = "Main_Option3"
        Me.Main_Option3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Option3.Size = New System.Drawing.Size(41, 17)
        Me.Main_Option3.TabIndex = 106
        Me.Main_Option3.TabStop = True
        Me.Main_Option3.Text = "On"
        Me.Main_Option3.UseVisualStyleBackColor = False
        '
        'Main_Label41
        '
        Me.Main_Label41.BackColor = System.Drawing.Color.LimeGreen
        Me.Main_Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label41.Location = New System.Drawing.Point(56, 176)
        Me.Main_Label41.Name = "Main_Label41"
        Me.Main_Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label41.Size = New System.Drawing.Size(25, 17)
        Me.Main_Label41.TabIndex = 132
        Me.Main_Label41.Text = "Torr"
        '
        'Main_Label38
        '
        Me.Main_Label38.BackColor = System.Drawing.Color.LimeGreen
        Me.Main_Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label38.Location = New System.Drawing.Point(56, 152)
        Me.Main_Label38.Name = "Main_Label38"
        Me.Main_Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label38.Size = New System.Drawing.Size(25, 17)
        Me.Main_Label38.TabIndex = 130
        Me.Main_Label38.Text = "Torr"
        '
        'Main_Label8
        '
        Me.Main_Label8.AutoSize = True
        Me.Main_Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label8.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label8.Location = New System.Drawing.Point(185, 134)
        Me.Main_Label8.Name = "Main_Label8"
        Me.Main_Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label8.Size = New System.Drawing.Size(91, 12)
        Me.Main_Label8.TabIndex = 386
        Me.Main_Label8.Text = "AVG. POWER W"
        '
        'Main_Label9
        '
        Me.Main_Label9.AutoSize = True
        Me.Main_Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label9.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label9.Location = New System.Drawing.Point(116, 134)
        Me.Main_Label9.Name = "Main_Label9"
        Me.Main_Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label9.Size = New System.Drawing.Size(63, 12)
        Me.Main_Label9.TabIndex = 387
        Me.Main_Label9.Text = "Std Dev.%"
        Me.Main_Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Main_Frame4
        '
        Me.Main_Frame4.BackColor = System.Drawing.Color.LimeGreen
        Me.Main_Frame4.Controls.Add(Me.Main_Text28)
        Me.Main_Frame4.Controls.Add(Me.Main_Text29)
        Me.Main_Frame4.Controls.Add(Me.Main_Cmd19SetInject)
        Me.Main_Frame4.Controls.Add(Me.Main_Option7)
        Me.Main_Frame4.Controls.Add(Me.Main_Option6)
        Me.Main_Frame4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Frame4.Location = New System.Drawing.Point(565, 418)
        Me.Main_Frame4.Name = "Main_Frame4"
        Me.Main_Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Frame4.Size = New System.Drawing.Size(89, 155)
        Me.Main_Frame4.TabIndex = 469
        Me.Main_Frame4.TabStop = False
        Me.Main_Frame4.Text = "F2 Injection"
        Me.Main_Frame4.Visible = False
        '
        'Main_Text28
        '
        Me.Main_Text28.AcceptsReturn = True
        Me.Main_Text28.BackColor = System.Drawing.Color.LightGreen
        Me.Main_Text28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text28.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Main_Text28.Location = New System.Drawing.Point(12, 124)
        Me.Main_Text28.MaxLength = 0
        Me.Main_Text28.Name = "Main_Text28"
        Me.Main_Text28.ReadOnly = True
        Me.Main_Text28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text28.Size = New System.Drawing.Size(65, 20)
        Me.Main_Text28.TabIndex = 115
        '
        'Main_Text29
        '
        Me.Main_Text29.AcceptsReturn = True
        Me.Main_Text29.BackColor = System.Drawing.Color.White
        Me.Main_Text29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Main_Text29.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Main_Text29.Location = New System.Drawing.Point(12, 100)
        Me.Main_Text29.MaxLength = 0
        Me.Main_Text29.Name = "Main_Text29"
        Me.Main_Text29.ReadOnly = True
        Me.Main_Text29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text29.Size = New System.Drawing.Size(65, 20)
        Me.Main_Text29.TabIndex = 104
        '
        'Main_Cmd19SetInject
        '
        Me.Main_Cmd19SetInject.BackColor = System.Drawing.SystemColors.Control
        Me.Main_Cmd19SetInject.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Cmd19SetInject.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Cmd19SetInject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Cmd19SetInject.Location = New System.Drawing.Point(8, 55)
        Me.Main_Cmd19SetInject.Name = "Main_Cmd19SetInject"
        Me.Main_Cmd19SetInject.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Cmd19SetInject.Size = New System.Drawing.Size(73, 40)
        Me.Main_Cmd19SetInject.TabIndex = 90
        Me.Main_Cmd19SetInject.Text = "Set Inject Parameters"
        Me.Main_Cmd19SetInject.UseVisualStyleBackColor = False
        '
        'Main_Option7
        '
        Me.Main_Option7.BackColor = System.Drawing.Color.LimeGreen
        Me.Main_Option7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Option7.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Option7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Option7.Location = New System.Drawing.Point(16, 34)
        Me.Main_Option7.Name = "Main_Option7"
        Me.Main_Option7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Option7.Size = New System.Drawing.Size(41, 17)
        Me.Main_Option7.TabIndex = 89
        Me.Main_Option7.TabStop = True
        Me.Main_Option7.Text = "Off"
        Me.Main_Option7.UseVisualStyleBackColor = False
        '
        'Main_Option6
        '
        Me.Main_Option6.BackColor = System.Drawing.Color.LimeGreen
        Me.Main_Option6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Option6.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Option6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Option6.Location = New System.Drawing.Point(16, 15)
        Me.Main_Option6.Name = "Main_Option6"
        Me.Main_Option6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Option6.Size = New System.Drawing.Size(41, 17)
        Me.Main_Option6.TabIndex = 88
        Me.Main_Option6.TabStop = True
        Me.Main_Option6.Text = "On"
        Me.Main_Option6.UseVisualStyleBackColor = False
        '
        'Main_Label12
        '
        Me.Main_Label12.AutoSize = True
        Me.Main_Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label12.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label12.Location = New System.Drawing.Point(581, 28)
        Me.Main_Label12.Name = "Main_Label12"
        Me.Main_Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label12.Size = New System.Drawing.Size(78, 12)
        Me.Main_Label12.TabIndex = 390
        Me.Main_Label12.Text = "Power Supply"
        '
        'Main_Label13
        '
        Me.Main_Label13.AutoSize = True
        Me.Main_Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label13.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label13.Location = New System.Drawing.Point(581, 50)
        Me.Main_Label13.Name = "Main_Label13"
        Me.Main_Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label13.Size = New System.Drawing.Size(96, 12)
        Me.Main_Label13.TabIndex = 391
        Me.Main_Label13.Text = "Interlock/Enable"
        '
        'Main_Label10
        '
        Me.Main_Label10.AutoSize = True
        Me.Main_Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label10.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label10.Location = New System.Drawing.Point(322, 71)
        Me.Main_Label10.Name = "Main_Label10"
        Me.Main_Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label10.Size = New System.Drawing.Size(35, 12)
        Me.Main_Label10.TabIndex = 392
        Me.Main_Label10.Text = "75mJ"
        Me.Main_Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Main_Label16
        '
        Me.Main_Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label16.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label16.Location = New System.Drawing.Point(412, 71)
        Me.Main_Label16.Name = "Main_Label16"
        Me.Main_Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label16.Size = New System.Drawing.Size(33, 17)
        Me.Main_Label16.TabIndex = 395
        Me.Main_Label16.Text = "50C"
        Me.Main_Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Main_Label18
        '
        Me.Main_Label18.AutoSize = True
        Me.Main_Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label18.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label18.Location = New System.Drawing.Point(457, 71)
        Me.Main_Label18.Name = "Main_Label18"
        Me.Main_Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label18.Size = New System.Drawing.Size(40, 12)
        Me.Main_Label18.TabIndex = 397
        Me.Main_Label18.Text = "600Hz"
        Me.Main_Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Main_Label20
        '
        Me.Main_Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label20.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label20.Location = New System.Drawing.Point(362, 71)
        Me.Main_Label20.Name = "Main_Label20"
        Me.Main_Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label20.Size = New System.Drawing.Size(38, 25)
        Me.Main_Label20.TabIndex = 399
        Me.Main_Label20.Text = "100% HV"
        '
        'Main_Label23
        '
        Me.Main_Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label23.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label23.Location = New System.Drawing.Point(277, 71)
        Me.Main_Label23.Name = "Main_Label23"
        Me.Main_Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label23.Size = New System.Drawing.Size(35, 18)
        Me.Main_Label23.TabIndex = 403
        Me.Main_Label23.Text = "10%"
        Me.Main_Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Main_Shape1
        '
        Me.Main_Shape1.BackColor = System.Drawing.Color.Red
        Me.Main_Shape1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Main_Shape1.ForeColor = System.Drawing.Color.Black
        Me.Main_Shape1.Location = New System.Drawing.Point(566, 8)
        Me.Main_Shape1.Name = "Main_Shape1"
        Me.Main_Shape1.Size = New System.Drawing.Size(9, 9)
        Me.Main_Shape1.TabIndex = 418
        '
        'Main_Label24
        '
        Me.Main_Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label24.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label24.Location = New System.Drawing.Point(253, 87)
        Me.Main_Label24.Name = "Main_Label24"
        Me.Main_Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label24.Size = New System.Drawing.Size(41, 17)
        Me.Main_Label24.TabIndex = 404
        Me.Main_Label24.Text = "Sigma"
        '
        'Main_Label27
        '
        Me.Main_Label27.AutoSize = True
        Me.Main_Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label27.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label27.Location = New System.Drawing.Point(581, 6)
        Me.Main_Label27.Name = "Main_Label27"
        Me.Main_Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label27.Size = New System.Drawing.Size(64, 12)
        Me.Main_Label27.TabIndex = 406
        Me.Main_Label27.Text = "LASER OFF"
        '
        'Main_Shape2
        '
        Me.Main_Shape2.BackColor = System.Drawing.Color.Red
        Me.Main_Shape2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Main_Shape2.ForeColor = System.Drawing.Color.Black
        Me.Main_Shape2.Location = New System.Drawing.Point(566, 30)
        Me.Main_Shape2.Name = "Main_Shape2"
        Me.Main_Shape2.Size = New System.Drawing.Size(9, 9)
        Me.Main_Shape2.TabIndex = 417
        '
        'Main_Shape3
        '
        Me.Main_Shape3.BackColor = System.Drawing.Color.Red
        Me.Main_Shape3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Main_Shape3.ForeColor = System.Drawing.Color.Black
        Me.Main_Shape3.Location = New System.Drawing.Point(566, 52)
        Me.Main_Shape3.Name = "Main_Shape3"
        Me.Main_Shape3.Size = New System.Drawing.Size(9, 9)
        Me.Main_Shape3.TabIndex = 416
        '
        'Main_Label28
        '
        Me.Main_Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label28.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label28.Location = New System.Drawing.Point(12, 71)
        Me.Main_Label28.Name = "Main_Label28"
        Me.Main_Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label28.Size = New System.Drawing.Size(33, 17)
        Me.Main_Label28.TabIndex = 411
        Me.Main_Label28.Text = "Ext."
        Me.Main_Label28.Visible = False
        '
        'Main_Cmd14StartExt
        '
        Me.Main_Cmd14StartExt.BackColor = System.Drawing.SystemColors.Control
        Me.Main_Cmd14StartExt.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Cmd14StartExt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Cmd14StartExt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Cmd14StartExt.Location = New System.Drawing.Point(27, 328)
    End Sub

End Class

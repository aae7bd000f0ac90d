Partial Class ExLaserForm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.Advan_Label2.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Label2.Location = New System.Drawing.Point(313, 66)
        Me.Advan_Label2.Name = "Advan_Label2"
        Me.Advan_Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Label2.Size = New System.Drawing.Size(114, 12)
        Me.Advan_Label2.TabIndex = 89
        Me.Advan_Label2.Text = "GAS PRESSURE Torr"
        '
        'Advan_Command4
        '
        Me.Advan_Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command4.Location = New System.Drawing.Point(37, 309)
        Me.Advan_Command4.Name = "Advan_Command4"
        Me.Advan_Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command4.Size = New System.Drawing.Size(79, 25)
        Me.Advan_Command4.TabIndex = 121
        Me.Advan_Command4.Text = "Heater Off"
        Me.Advan_Command4.UseVisualStyleBackColor = False
        '
        'Advan_Command43
        '
        Me.Advan_Command43.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command43.Location = New System.Drawing.Point(37, 284)
        Me.Advan_Command43.Name = "Advan_Command43"
        Me.Advan_Command43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command43.Size = New System.Drawing.Size(79, 25)
        Me.Advan_Command43.TabIndex = 120
        Me.Advan_Command43.Text = "Heater On"
        Me.Advan_Command43.UseVisualStyleBackColor = False
        '
        'Advan_ChkTestMode
        '
        Me.Advan_ChkTestMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Advan_ChkTestMode.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_ChkTestMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_ChkTestMode.Location = New System.Drawing.Point(497, 390)
        Me.Advan_ChkTestMode.Name = "Advan_ChkTestMode"
        Me.Advan_ChkTestMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_ChkTestMode.Size = New System.Drawing.Size(105, 20)
        Me.Advan_ChkTestMode.TabIndex = 119
        Me.Advan_ChkTestMode.Text = "Testing Mode"
        Me.Advan_ChkTestMode.UseVisualStyleBackColor = False
        Me.Advan_ChkTestMode.Visible = False
        '
        'Advan_Frame11
        '
        Me.Advan_Frame11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Advan_Frame11.Controls.Add(Me.Advan_Command1)
        Me.Advan_Frame11.Controls.Add(Me.Advan_Command22)
        Me.Advan_Frame11.Controls.Add(Me.Advan_Shape17)
        Me.Advan_Frame11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Frame11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Frame11.Location = New System.Drawing.Point(600, 281)
        Me.Advan_Frame11.Name = "Advan_Frame11"
        Me.Advan_Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Frame11.Size = New System.Drawing.Size(98, 97)
        Me.Advan_Frame11.TabIndex = 118
        Me.Advan_Frame11.TabStop = False
        Me.Advan_Frame11.Text = "Special"
        '
        'Advan_Command1
        '
        Me.Advan_Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command1.Location = New System.Drawing.Point(8, 56)
        Me.Advan_Command1.Name = "Advan_Command1"
        Me.Advan_Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command1.Size = New System.Drawing.Size(73, 32)
        Me.Advan_Command1.TabIndex = 78
        Me.Advan_Command1.Text = "Close All Valves"
        Me.Advan_Command1.UseVisualStyleBackColor = False
        '
        'Advan_Command22
        '
        Me.Advan_Command22.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command22.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command22.Location = New System.Drawing.Point(8, 18)
        Me.Advan_Command22.Name = "Advan_Command22"
        Me.Advan_Command22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command22.Size = New System.Drawing.Size(73, 32)
        Me.Advan_Command22.TabIndex = 76
        Me.Advan_Command22.Text = "Pressurize Filter"
        Me.Advan_Command22.UseVisualStyleBackColor = False
        '
        'Advan_Shape17
        '
        Me.Advan_Shape17.BackColor = System.Drawing.Color.Red
        Me.Advan_Shape17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Advan_Shape17.ForeColor = System.Drawing.Color.Black
        Me.Advan_Shape17.Location = New System.Drawing.Point(81, 31)
        Me.Advan_Shape17.Name = "Advan_Shape17"
        Me.Advan_Shape17.Size = New System.Drawing.Size(7, 7)
        Me.Advan_Shape17.TabIndex = 79
        Me.Advan_Shape17.Text = "Shape17"
        Me.Advan_Shape17.Visible = False
        '
        'Advan_Frame9
        '
        Me.Advan_Frame9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Advan_Frame9.Controls.Add(Me.Advan_Command28)
        Me.Advan_Frame9.Controls.Add(Me.Advan_Command27)
        Me.Advan_Frame9.Controls.Add(Me.Advan_Command15)
        Me.Advan_Frame9.Controls.Add(Me.Advan_Command18)
        Me.Advan_Frame9.Controls.Add(Me.Advan_Command11)
        Me.Advan_Frame9.Controls.Add(Me.Advan_Shape5)
        Me.Advan_Frame9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Frame9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Frame9.Location = New System.Drawing.Point(600, 97)
        Me.Advan_Frame9.Name = "Advan_Frame9"
        Me.Advan_Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Frame9.Size = New System.Drawing.Size(98, 180)
        Me.Advan_Frame9.TabIndex = 116
        Me.Advan_Frame9.TabStop = False
        Me.Advan_Frame9.Text = "Service"
        '
        'Advan_Command28
        '
        Me.Advan_Command28.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command28.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command28.Location = New System.Drawing.Point(8, 152)
        Me.Advan_Command28.Name = "Advan_Command28"
        Me.Advan_Command28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command28.Size = New System.Drawing.Size(73, 20)
        Me.Advan_Command28.TabIndex = 71
        Me.Advan_Command28.Text = "Off"
        Me.Advan_Command28.UseVisualStyleBackColor = False
        '
        'Advan_Command27
        '
        Me.Advan_Command27.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command27.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command27.Location = New System.Drawing.Point(8, 118)
        Me.Advan_Command27.Name = "Advan_Command27"
        Me.Advan_Command27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command27.Size = New System.Drawing.Size(73, 32)
        Me.Advan_Command27.TabIndex = 70
        Me.Advan_Command27.Text = "Pump All Lines"
        Me.Advan_Command27.UseVisualStyleBackColor = False
        '
        'Advan_Command15
        '
        Me.Advan_Command15.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command15.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command15.Location = New System.Drawing.Point(8, 84)
        Me.Advan_Command15.Name = "Advan_Command15"
        Me.Advan_Command15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command15.Size = New System.Drawing.Size(73, 32)
        Me.Advan_Command15.TabIndex = 69
        Me.Advan_Command15.Text = "Helium Fill Gas Lines"
        Me.Advan_Command15.UseVisualStyleBackColor = False
        '
        'Advan_Shape5
        '
        Me.Advan_Shape5.BackColor = System.Drawing.Color.Red
        Me.Advan_Shape5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Advan_Shape5.ForeColor = System.Drawing.Color.Black
        Me.Advan_Shape5.Location = New System.Drawing.Point(81, 29)
        Me.Advan_Shape5.Name = "Advan_Shape5"
        Me.Advan_Shape5.Size = New System.Drawing.Size(7, 7)
        Me.Advan_Shape5.TabIndex = 74
        Me.Advan_Shape5.Text = "Shape5"
        Me.Advan_Shape5.Visible = False
        '
        'Advan_Frame8
        '
        Me.Advan_Frame8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Advan_Frame8.Controls.Add(Me.Advan_Command14)
        Me.Advan_Frame8.Controls.Add(Me.Advan_Command17)
        Me.Advan_Frame8.Controls.Add(Me.Advan_Command19)
        Me.Advan_Frame8.Controls.Add(Me.Advan_Shape8)
        Me.Advan_Frame8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Advan_Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Frame8.Location = New System.Drawing.Point(492, 196)
        Me.Advan_Frame8.Name = "Advan_Frame8"
        Me.Advan_Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Frame8.Size = New System.Drawing.Size(98, 97)
        Me.Advan_Frame8.TabIndex = 115
        Me.Advan_Frame8.TabStop = False
        Me.Advan_Frame8.Text = "Pump Gas Lines"
        '
        'Advan_Command14
        '
        Me.Advan_Command14.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command14.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command14.Location = New System.Drawing.Point(8, 68)
        Me.Advan_Command14.Name = "Advan_Command14"
        Me.Advan_Command14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command14.Size = New System.Drawing.Size(73, 21)
        Me.Advan_Command14.TabIndex = 65
        Me.Advan_Command14.Text = "Off"
        Me.Advan_Command14.UseVisualStyleBackColor = False
        '
        'Advan_Shape8
        '
        Me.Advan_Shape8.BackColor = System.Drawing.Color.Red
        Me.Advan_Shape8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Advan_Shape8.ForeColor = System.Drawing.Color.Black
        Me.Advan_Shape8.Location = New System.Drawing.Point(81, 27)
        Me.Advan_Shape8.Name = "Advan_Shape8"
        Me.Advan_Shape8.Size = New System.Drawing.Size(7, 7)
        Me.Advan_Shape8.TabIndex = 67
        Me.Advan_Shape8.Text = "Shape8"
        Me.Advan_Shape8.Visible = False
        '
        'Advan_Frame7
        '
        Me.Advan_Frame7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Advan_Frame7.Controls.Add(Me.Advan_Command38)
        Me.Advan_Frame7.Controls.Add(Me.Advan_Command37)
        Me.Advan_Frame7.Controls.Add(Me.Advan_Shape14)
        Me.Advan_Frame7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Frame7.Location = New System.Drawing.Point(329, 97)
        Me.Advan_Frame7.Name = "Advan_Frame7"
        Me.Advan_Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Frame7.Size = New System.Drawing.Size(89, 67)
        Me.Advan_Frame7.TabIndex = 114
        Me.Advan_Frame7.TabStop = False
        Me.Advan_Frame7.Text = "Cooling Fans"
        '
        'Advan_Command38
        '
        Me.Advan_Command38.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command38.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command38.Location = New System.Drawing.Point(8, 40)
        Me.Advan_Command38.Name = "Advan_Command38"
        Me.Advan_Command38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command38.Size = New System.Drawing.Size(65, 21)
        Me.Advan_Command38.TabIndex = 60
        Me.Advan_Command38.Text = "Off"
        Me.Advan_Command38.UseVisualStyleBackColor = False
        '
        'Advan_Command37
        '
        Me.Advan_Command37.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command37.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command37.Location = New System.Drawing.Point(8, 16)
        Me.Advan_Command37.Name = "Advan_Command37"
        Me.Advan_Command37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command37.Size = New System.Drawing.Size(65, 21)
        Me.Advan_Command37.TabIndex = 59
        Me.Advan_Command37.Text = "Fans On"
        Me.Advan_Command37.UseVisualStyleBackColor = False
        '
        'Advan_Shape14
        '
        Me.Advan_Shape14.BackColor = System.Drawing.Color.Red
        Me.Advan_Shape14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Advan_Shape14.ForeColor = System.Drawing.Color.Black
        Me.Advan_Shape14.Location = New System.Drawing.Point(73, 23)
        Me.Advan_Shape14.Name = "Advan_Shape14"
        Me.Advan_Shape14.Size = New System.Drawing.Size(7, 7)
        Me.Advan_Shape14.TabIndex = 61
        Me.Advan_Shape14.Text = "Shape14"
        Me.Advan_Shape14.Visible = False
        '
        'Advan_Frame5
        '
        Me.Advan_Frame5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Advan_Frame5.Controls.Add(Me.Advan_Command33)
        Me.Advan_Frame5.Controls.Add(Me.Advan_Text6)
        Me.Advan_Frame5.Controls.Add(Me.Advan_Command40)
        Me.Advan_Frame5.Controls.Add(Me.Advan_Command42)
        Me.Advan_Frame5.Controls.Add(Me.Advan_Command41)
        Me.Advan_Frame5.Controls.Add(Me.Advan_Command24)
        Me.Advan_Frame5.Controls.Add(Me.Advan_Shape3)
        Me.Advan_Frame5.Controls.Add(Me.Advan_Label7)
        Me.Advan_Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Frame5.Location = New System.Drawing.Point(233, 97)
        Me.Advan_Frame5.Name = "Advan_Frame5"
        Me.Advan_Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Frame5.Size = New System.Drawing.Size(89, 172)
        Me.Advan_Frame5.TabIndex = 112
        Me.Advan_Frame5.TabStop = False
        Me.Advan_Frame5.Text = "Volt Tests"
        '
        'Advan_Command33
        '
        Me.Advan_Command33.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command33.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command33.Location = New System.Drawing.Point(8, 83)
        Me.Advan_Command33.Name = "Advan_Command33"
        Me.Advan_Command33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command33.Size = New System.Drawing.Size(65, 21)
        Me.Advan_Command33.TabIndex = 52
        Me.Advan_Command33.Text = "HV"
        Me.Advan_Command33.UseVisualStyleBackColor = False
        '
        'Advan_Text6
        '
        Me.Advan_Text6.AcceptsReturn = True
        Me.Advan_Text6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Advan_Text6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Advan_Text6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Text6.ForeColor = System.Drawing.Color.LimeGreen
        Me.Advan_Text6.Location = New System.Drawing.Point(8, 106)
        Me.Advan_Text6.MaxLength = 4
        Me.Advan_Text6.Name = "Advan_Text6"
        Me.Advan_Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Text6.Size = New System.Drawing.Size(65, 22)
        Me.Advan_Text6.TabIndex = 51
        '
        'Advan_Command40
        '
        Me.Advan_Command40.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command40.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command40.Location = New System.Drawing.Point(8, 143)
        Me.Advan_Command40.Name = "Advan_Command40"
        Me.Advan_Command40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command40.Size = New System.Drawing.Size(65, 21)
        Me.Advan_Command40.TabIndex = 50
        Me.Advan_Command40.Text = "Off"
        Me.Advan_Command40.UseVisualStyleBackColor = False
        '
        'Advan_Shape3
        '
        Me.Advan_Shape3.BackColor = System.Drawing.Color.Red
        Me.Advan_Shape3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Advan_Shape3.ForeColor = System.Drawing.Color.Black
        Me.Advan_Shape3.Location = New System.Drawing.Point(73, 90)
        Me.Advan_Shape3.Name = "Advan_Shape3"
        Me.Advan_Shape3.Size = New System.Drawing.Size(7, 7)
        Me.Advan_Shape3.TabIndex = 53
        Me.Advan_Shape3.Text = "Shape3"
        Me.Advan_Shape3.Visible = False
        '
        'Advan_Label7
        '
        Me.Advan_Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Advan_Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Label7.Location = New System.Drawing.Point(8, 129)
        Me.Advan_Label7.Name = "Advan_Label7"
        Me.Advan_Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Label7.Size = New System.Drawing.Size(75, 17)
        Me.Advan_Label7.TabIndex = 53
        '
        'Advan_Frame4
        '
        Me.Advan_Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Advan_Frame4.Controls.Add(Me.Advan_Text10)
        Me.Advan_Frame4.Controls.Add(Me.Advan_Command49)
        Me.Advan_Frame4.Controls.Add(Me.Advan_Command46)
        Me.Advan_Frame4.Controls.Add(Me.Advan_Command31)
        Me.Advan_Frame4.Controls.Add(Me.Advan_Command32)
        Me.Advan_Frame4.Controls.Add(Me.Advan_Shape1)
        Me.Advan_Frame4.Controls.Add(Me.Advan_Label10)
        Me.Advan_Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Frame4.Location = New System.Drawing.Point(131, 97)
        Me.Advan_Frame4.Name = "Advan_Frame4"
        Me.Advan_Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Frame4.Size = New System.Drawing.Size(96, 172)
        Me.Advan_Frame4.TabIndex = 111
        Me.Advan_Frame4.TabStop = False
        Me.Advan_Frame4.Text = "Trigger Test"
        '
        'Advan_Text10
        '
        Me.Advan_Text10.AcceptsReturn = True
        Me.Advan_Text10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Advan_Text10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Advan_Text10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Text10.ForeColor = System.Drawing.Color.LimeGreen
        Me.Advan_Text10.Location = New System.Drawing.Point(8, 112)
        Me.Advan_Text10.MaxLength = 4
        Me.Advan_Text10.Name = "Advan_Text10"
        Me.Advan_Text10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Text10.Size = New System.Drawing.Size(63, 22)
        Me.Advan_Text10.TabIndex = 44
        '
        'Advan_Command49
        '
        Me.Advan_Command49.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command49.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command49.Location = New System.Drawing.Point(8, 73)
        Me.Advan_Command49.Name = "Advan_Command49"
        Me.Advan_Command49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command49.Size = New System.Drawing.Size(65, 33)
        Me.Advan_Command49.TabIndex = 43
        Me.Advan_Command49.Text = "Measure Rep Rate"
        Me.Advan_Command49.UseVisualStyleBackColor = False
        '
        'Advan_Command32
        '
        Me.Advan_Command32.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command32.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command32.Location = New System.Drawing.Point(8, 143)
        Me.Advan_Command32.Name = "Advan_Command32"
        Me.Advan_Command32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command32.Size = New System.Drawing.Size(65, 21)
        Me.Advan_Command32.TabIndex = 40
        Me.Advan_Command32.Text = "Off"
        Me.Advan_Command32.UseVisualStyleBackColor = False
        '
        'Advan_Shape1
        '
        Me.Advan_Shape1.BackColor = System.Drawing.Color.Red
        Me.Advan_Shape1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Advan_Shape1.ForeColor = System.Drawing.Color.Black
        Me.Advan_Shape1.Location = New System.Drawing.Point(73, 27)
        Me.Advan_Shape1.Name = "Advan_Shape1"
        Me.Advan_Shape1.Size = New System.Drawing.Size(7, 7)
        Me.Advan_Shape1.TabIndex = 45
        Me.Advan_Shape1.Text = "Shape1"
        Me.Advan_Shape1.Visible = False
        '
        'Advan_Label10
        '
        Me.Advan_Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Advan_Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Label10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Label10.Location = New System.Drawing.Point(72, 118)
        Me.Advan_Label10.Name = "Advan_Label10"
        Me.Advan_Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Label10.Size = New System.Drawing.Size(18, 12)
        Me.Advan_Label10.TabIndex = 45
        Me.Advan_Label10.Text = "Hz"
        '
        'Advan_Frame6
        '
        Me.Advan_Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Advan_Frame6.Controls.Add(Me.Advan_Command39)
        Me.Advan_Frame6.Controls.Add(Me.Advan_Command25)
        Me.Advan_Frame6.Controls.Add(Me.Advan_Command35)
        Me.Advan_Frame6.Controls.Add(Me.Advan_Shape4)
        Me.Advan_Frame6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Frame6.Location = New System.Drawing.Point(492, 97)
        Me.Advan_Frame6.Name = "Advan_Frame6"
        Me.Advan_Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Frame6.Size = New System.Drawing.Size(98, 93)
        Me.Advan_Frame6.TabIndex = 113
        Me.Advan_Frame6.TabStop = False
        Me.Advan_Frame6.Text = "Manual Refill"
        '
        'Advan_Command39
        '
        Me.Advan_Command39.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command39.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command39.Location = New System.Drawing.Point(8, 64)
        Me.Advan_Command39.Name = "Advan_Command39"
        Me.Advan_Command39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command39.Size = New System.Drawing.Size(73, 21)
        Me.Advan_Command39.TabIndex = 57
        Me.Advan_Command39.Text = "Off"
        Me.Advan_Command39.UseVisualStyleBackColor = False
        '
        'Advan_Shape4
        '
        Me.Advan_Shape4.BackColor = System.Drawing.Color.Red
        Me.Advan_Shape4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Advan_Shape4.ForeColor = System.Drawing.Color.Black
        Me.Advan_Shape4.Location = New System.Drawing.Point(81, 47)
        Me.Advan_Shape4.Name = "Advan_Shape4"
        Me.Advan_Shape4.Size = New System.Drawing.Size(7, 7)
        Me.Advan_Shape4.TabIndex = 59
        Me.Advan_Shape4.Text = "Shape4"
        Me.Advan_Shape4.Visible = False
        '
        'Advan_Label1
        '
        Me.Advan_Label1.AutoSize = True
        Me.Advan_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Advan_Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Label1.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Label1.Location = New System.Drawing.Point(18, 66)
        Me.Advan_Label1.Name = "Advan_Label1"
        Me.Advan_Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Label1.Size = New System.Drawing.Size(134, 12)
        Me.Advan_Label1.TabIndex = 85
        Me.Advan_Label1.Text = "LASER TEMPERATURE C"
        '
        'Advan_Frame3
        '
        Me.Advan_Frame3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Advan_Frame3.Controls.Add(Me.Advan_Command5)
        Me.Advan_Frame3.Controls.Add(Me.Advan_Command6)
        Me.Advan_Frame3.Controls.Add(Me.Advan_Command8)
        Me.Advan_Frame3.Controls.Add(Me.Advan_Command10)
        Me.Advan_Frame3.Controls.Add(Me.Advan_Shape2)
        Me.Advan_Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Frame3.Location = New System.Drawing.Point(35, 97)
        Me.Advan_Frame3.Name = "Advan_Frame3"
        Me.Advan_Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Frame3.Size = New System.Drawing.Size(89, 114)
        Me.Advan_Frame3.TabIndex = 510
        Me.Advan_Frame3.TabStop = False
        Me.Advan_Frame3.Text = "Blower Test"
        '
        'Advan_Command5
        '
        Me.Advan_Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command5.Location = New System.Drawing.Point(8, 88)
        Me.Advan_Command5.Name = "Advan_Command5"
        Me.Advan_Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command5.Size = New System.Drawing.Size(65, 21)
        Me.Advan_Command5.TabIndex = 38
        Me.Advan_Command5.Text = "Off"
        Me.Advan_Command5.UseVisualStyleBackColor = False
        '
        'Advan_Shape2
        '
        Me.Advan_Shape2.BackColor = System.Drawing.Color.Red
        Me.Advan_Shape2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Advan_Shape2.ForeColor = System.Drawing.Color.Black
        Me.Advan_Shape2.Location = New System.Drawing.Point(73, 23)
        Me.Advan_Shape2.Name = "Advan_Shape2"
        Me.Advan_Shape2.Size = New System.Drawing.Size(7, 7)
        Me.Advan_Shape2.TabIndex = 40
        Me.Advan_Shape2.Text = "Shape2"
        Me.Advan_Shape2.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.Setup_Frame2)
        Me.TabPage4.Controls.Add(Me.Setup_Frame1)
        Me.TabPage4.Controls.Add(Me.Setup_Frame8)
        Me.TabPage4.Controls.Add(Me.Setup_Frame7)
        Me.TabPage4.Controls.Add(Me.Setup_Frame5)
        Me.TabPage4.Controls.Add(Me.Setup_Back)
        Me.TabPage4.Controls.Add(Me.Setup_Frame6)
        Me.TabPage4.Controls.Add(Me.Setup_Frame4)
        Me.TabPage4.Controls.Add(Me.Setup_Frame3)
        Me.TabPage4.Controls.Add(Me.Setup_List2)
        Me.TabPage4.Controls.Add(Me.Setup_List1)
        Me.TabPage4.Controls.Add(Me.Setup_Command1)
        Me.TabPage4.Controls.Add(Me.Setup_Label2)
        Me.TabPage4.Controls.Add(Me.Setup_Label1)
        Me.TabPage4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(876, 640)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Setup"
        '
        'Setup_Frame2
        '
        Me.Setup_Frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Frame2.Controls.Add(Me.Setup_Text4)
        Me.Setup_Frame2.Controls.Add(Me.Setup_Command3)
        Me.Setup_Frame2.Controls.Add(Me.Setup_Text2)
        Me.Setup_Frame2.Controls.Add(Me.Setup_Label6)
        Me.Setup_Frame2.Controls.Add(Me.Setup_Label5)
        Me.Setup_Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Frame2.Location = New System.Drawing.Point(510, 245)
        Me.Setup_Frame2.Name = "Setup_Frame2"
        Me.Setup_Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Frame2.Size = New System.Drawing.Size(153, 200)
        Me.Setup_Frame2.TabIndex = 53
        Me.Setup_Frame2.TabStop = False
        Me.Setup_Frame2.Text = "Energy Calibrate"
        '
        'Setup_Text4
        '
        Me.Setup_Text4.AcceptsReturn = True
        Me.Setup_Text4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Setup_Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Setup_Text4.ForeColor = System.Drawing.Color.LimeGreen
        Me.Setup_Text4.Location = New System.Drawing.Point(24, 88)
        Me.Setup_Text4.MaxLength = 0
        Me.Setup_Text4.Name = "Setup_Text4"
        Me.Setup_Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Text4.Size = New System.Drawing.Size(57, 20)
        Me.Setup_Text4.TabIndex = 16
        '
        'Setup_Command3
        '
        Me.Setup_Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Setup_Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Command3.Location = New System.Drawing.Point(24, 147)
        Me.Setup_Command3.Name = "Setup_Command3"
        Me.Setup_Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Command3.Size = New System.Drawing.Size(97, 33)
        Me.Setup_Command3.TabIndex = 12
        Me.Setup_Command3.Text = "Read Energy"
        Me.Setup_Command3.UseVisualStyleBackColor = False
        '
        'Setup_Text2
        '
        Me.Setup_Text2.AcceptsReturn = True
        Me.Setup_Text2.BackColor = System.Drawing.Color.Black
        Me.Setup_Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Setup_Text2.ForeColor = System.Drawing.Color.LimeGreen
        Me.Setup_Text2.Location = New System.Drawing.Point(24, 32)
        Me.Setup_Text2.MaxLength = 0
        Me.Setup_Text2.Name = "Setup_Text2"
        Me.Setup_Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Text2.Size = New System.Drawing.Size(97, 20)
        Me.Setup_Text2.TabIndex = 10
        '
        'Setup_Label6
        '
        Me.Setup_Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Label6.Location = New System.Drawing.Point(24, 112)
        Me.Setup_Label6.Name = "Setup_Label6"
        Me.Setup_Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Label6.Size = New System.Drawing.Size(65, 17)
        Me.Setup_Label6.TabIndex = 18
        Me.Setup_Label6.Text = "Cal. Factor"
        '
        'Setup_Label5
        '
        Me.Setup_Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Label5.Location = New System.Drawing.Point(24, 56)
        Me.Setup_Label5.Name = "Setup_Label5"
        Me.Setup_Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Label5.Size = New System.Drawing.Size(65, 17)
        Me.Setup_Label5.TabIndex = 17
        Me.Setup_Label5.Text = "Energy mJ"
        '
        'Setup_Frame1
        '
        Me.Setup_Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Frame1.Controls.Add(Me.Setup_Text3)
        Me.Setup_Frame1.Controls.Add(Me.Setup_Command2)
        Me.Setup_Frame1.Controls.Add(Me.Setup_Text1)
        Me.Setup_Frame1.Controls.Add(Me.Setup_Label4)
        Me.Setup_Frame1.Controls.Add(Me.Setup_Label3)
        Me.Setup_Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Frame1.Location = New System.Drawing.Point(510, 30)
        Me.Setup_Frame1.Name = "Setup_Frame1"
        Me.Setup_Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Frame1.Size = New System.Drawing.Size(153, 200)
        Me.Setup_Frame1.TabIndex = 52
        Me.Setup_Frame1.TabStop = False
        Me.Setup_Frame1.Text = "Pressure Calibrate"
        '
        'Setup_Text3
        '
        Me.Setup_Text3.AcceptsReturn = True
        Me.Setup_Text3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Setup_Text3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Setup_Text3.ForeColor = System.Drawing.Color.LimeGreen
        Me.Setup_Text3.Location = New System.Drawing.Point(24, 88)
        Me.Setup_Text3.MaxLength = 0
        Me.Setup_Text3.Name = "Setup_Text3"
        Me.Setup_Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Text3.Size = New System.Drawing.Size(57, 20)
        Me.Setup_Text3.TabIndex = 13
        '
        'Setup_Command2
        '
        Me.Setup_Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Setup_Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Command2.Location = New System.Drawing.Point(24, 147)
        Me.Setup_Command2.Name = "Setup_Command2"
        Me.Setup_Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Command2.Size = New System.Drawing.Size(97, 33)
        Me.Setup_Command2.TabIndex = 8
        Me.Setup_Command2.Text = "Read Pressure"
        Me.Setup_Command2.UseVisualStyleBackColor = False
        '
        'Setup_Text1
        '
        Me.Setup_Text1.AcceptsReturn = True
        Me.Setup_Text1.BackColor = System.Drawing.Color.Black
        Me.Setup_Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Setup_Text1.ForeColor = System.Drawing.Color.LimeGreen
        Me.Setup_Text1.Location = New System.Drawing.Point(24, 32)
        Me.Setup_Text1.MaxLength = 6
        Me.Setup_Text1.Name = "Setup_Text1"
        Me.Setup_Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Text1.Size = New System.Drawing.Size(97, 20)
        Me.Setup_Text1.TabIndex = 6
        '
        'Setup_Label4
        '
        Me.Setup_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Label4.Location = New System.Drawing.Point(24, 112)
        Me.Setup_Label4.Name = "Setup_Label4"
        Me.Setup_Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Label4.Size = New System.Drawing.Size(65, 17)
        Me.Setup_Label4.TabIndex = 15
        Me.Setup_Label4.Text = "Cal. Factor"
        '
        'Setup_Label3
        '
        Me.Setup_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Label3.Location = New System.Drawing.Point(24, 56)
        Me.Setup_Label3.Name = "Setup_Label3"
        Me.Setup_Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Label3.Size = New System.Drawing.Size(73, 17)
        Me.Setup_Label3.TabIndex = 14
        Me.Setup_Label3.Text = "Pressure Torr"
        '
        'Setup_Frame8
        '
        Me.Setup_Frame8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Frame8.Controls.Add(Me.Setup_Command7)
        Me.Setup_Frame8.Controls.Add(Me.Setup_Command6)
        Me.Setup_Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Frame8.Location = New System.Drawing.Point(194, 300)
        Me.Setup_Frame8.Name = "Setup_Frame8"
        Me.Setup_Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Frame8.Size = New System.Drawing.Size(121, 145)
        Me.Setup_Frame8.TabIndex = 51
        Me.Setup_Frame8.TabStop = False
        Me.Setup_Frame8.Text = "Pulse Counters"
        '
        'Setup_Command7
        '
        Me.Setup_Command7.BackColor = System.Drawing.SystemColors.Control
        Me.Setup_Command7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Command7.Location = New System.Drawing.Point(16, 88)
        Me.Setup_Command7.Name = "Setup_Command7"
        Me.Setup_Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Command7.Size = New System.Drawing.Size(89, 40)
        Me.Setup_Command7.TabIndex = 7
        Me.Setup_Command7.Text = "Zero Pulses All Counters"
        Me.Setup_Command7.UseVisualStyleBackColor = False
        '
        'Setup_Command6
        '
        Me.Setup_Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Setup_Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Command6.Location = New System.Drawing.Point(16, 32)
        Me.Setup_Command6.Name = "Setup_Command6"
        Me.Setup_Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Command6.Size = New System.Drawing.Size(89, 40)
        Me.Setup_Command6.TabIndex = 11
        Me.Setup_Command6.Text = "Zero Pulses Since Last Fill"
        Me.Setup_Command6.UseVisualStyleBackColor = False
        '
        'Setup_Frame7
        '
        Me.Setup_Frame7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Frame7.Controls.Add(Me.Setup_Command5)
        Me.Setup_Frame7.Controls.Add(Me.Setup_Option8)
        Me.Setup_Frame7.Controls.Add(Me.Setup_Option7)
        Me.Setup_Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Frame7.Location = New System.Drawing.Point(34, 156)
        Me.Setup_Frame7.Name = "Setup_Frame7"
        Me.Setup_Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Frame7.Size = New System.Drawing.Size(145, 129)
        Me.Setup_Frame7.TabIndex = 50
        Me.Setup_Frame7.TabStop = False
        Me.Setup_Frame7.Text = "Ext. Energy Meter"
        '
        'Setup_Command5
        '
        Me.Setup_Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Setup_Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Command5.Location = New System.Drawing.Point(24, 80)
        Me.Setup_Command5.Name = "Setup_Command5"
        Me.Setup_Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Command5.Size = New System.Drawing.Size(89, 33)
        Me.Setup_Command5.TabIndex = 36
        Me.Setup_Command5.Text = "Calibrate meter"
        Me.Setup_Command5.UseVisualStyleBackColor = False
        '
        'Setup_Option8
        '
        Me.Setup_Option8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Option8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Option8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Option8.Location = New System.Drawing.Point(16, 48)
        Me.Setup_Option8.Name = "Setup_Option8"
        Me.Setup_Option8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Option8.Size = New System.Drawing.Size(113, 25)
        Me.Setup_Option8.TabIndex = 35
        Me.Setup_Option8.TabStop = True
        Me.Setup_Option8.Text = "Present"
        Me.Setup_Option8.UseVisualStyleBackColor = False
        '
        'Setup_Option7
        '
        Me.Setup_Option7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Option7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Option7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Option7.Location = New System.Drawing.Point(16, 24)
        Me.Setup_Option7.Name = "Setup_Option7"
        Me.Setup_Option7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Option7.Size = New System.Drawing.Size(113, 17)
        Me.Setup_Option7.TabIndex = 34
        Me.Setup_Option7.TabStop = True
        Me.Setup_Option7.Text = "Not Installed"
        Me.Setup_Option7.UseVisualStyleBackColor = False
        '
        'Setup_Frame5
        '
        Me.Setup_Frame5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Frame5.Controls.Add(Me.Setup_Option4)
        Me.Setup_Frame5.Controls.Add(Me.Setup_Option3)
        Me.Setup_Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Frame5.Location = New System.Drawing.Point(330, 307)
        Me.Setup_Frame5.Name = "Setup_Frame5"
        Me.Setup_Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Frame5.Size = New System.Drawing.Size(153, 58)
        Me.Setup_Frame5.TabIndex = 48
        Me.Setup_Frame5.TabStop = False
        Me.Setup_Frame5.Text = "Reset on Interlock Interupt"
        '
        'Setup_Option4
        '
        Me.Setup_Option4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Option4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Option4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Option4.Location = New System.Drawing.Point(16, 25)
        Me.Setup_Option4.Name = "Setup_Option4"
        Me.Setup_Option4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Option4.Size = New System.Drawing.Size(54, 17)
        Me.Setup_Option4.TabIndex = 29
        Me.Setup_Option4.TabStop = True
        Me.Setup_Option4.Text = "Yes"
        Me.Setup_Option4.UseVisualStyleBackColor = False
        '
        'Setup_Option3
        '
        Me.Setup_Option3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Option3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Option3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Option3.Location = New System.Drawing.Point(74, 25)
        Me.Setup_Option3.Name = "Setup_Option3"
        Me.Setup_Option3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Option3.Size = New System.Drawing.Size(54, 17)
        Me.Setup_Option3.TabIndex = 28
        Me.Setup_Option3.TabStop = True
        Me.Setup_Option3.Text = "No"
        Me.Setup_Option3.UseVisualStyleBackColor = False
        '
        'Setup_Back
        '
        Me.Setup_Back.BackColor = System.Drawing.SystemColors.Control
        Me.Setup_Back.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Back.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Back.Location = New System.Drawing.Point(202, 228)
        Me.Setup_Back.Name = "Setup_Back"
        Me.Setup_Back.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Back.Size = New System.Drawing.Size(105, 40)
        Me.Setup_Back.TabIndex = 47
        Me.Setup_Back.Text = "Return Without Setup Change"
        Me.Setup_Back.UseVisualStyleBackColor = False
        '
        'Setup_Frame6
        '
        Me.Setup_Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Frame6.Controls.Add(Me.Setup_Option6)
        Me.Setup_Frame6.Controls.Add(Me.Setup_Option5)
        Me.Setup_Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Frame6.Location = New System.Drawing.Point(330, 388)
        Me.Setup_Frame6.Name = "Setup_Frame6"
        Me.Setup_Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Frame6.Size = New System.Drawing.Size(153, 57)
        Me.Setup_Frame6.TabIndex = 49
        Me.Setup_Frame6.TabStop = False
        Me.Setup_Frame6.Text = "Industrial Interface"
        '
        'Setup_Option6
        '
        Me.Setup_Option6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Option6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Option6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Option6.Location = New System.Drawing.Point(74, 25)
        Me.Setup_Option6.Name = "Setup_Option6"
        Me.Setup_Option6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Option6.Size = New System.Drawing.Size(65, 17)
        Me.Setup_Option6.TabIndex = 32
        Me.Setup_Option6.TabStop = True
        Me.Setup_Option6.Text = "No"
        Me.Setup_Option6.UseVisualStyleBackColor = False
        '
        'Setup_Option5
        '
        Me.Setup_Option5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Option5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Option5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Option5.Location = New System.Drawing.Point(16, 25)
        Me.Setup_Option5.Name = "Setup_Option5"
        Me.Setup_Option5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Option5.Size = New System.Drawing.Size(65, 17)
        Me.Setup_Option5.TabIndex = 31
        Me.Setup_Option5.TabStop = True
        Me.Setup_Option5.Text = "Yes"
        Me.Setup_Option5.UseVisualStyleBackColor = False
        '
        'Setup_Frame4
        '
        Me.Setup_Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Frame4.Controls.Add(Me.Setup_Check1)
        Me.Setup_Frame4.Controls.Add(Me.Setup_Option2)
        Me.Setup_Frame4.Controls.Add(Me.Setup_Option1)
        Me.Setup_Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Frame4.Location = New System.Drawing.Point(330, 156)
        Me.Setup_Frame4.Name = "Setup_Frame4"
        Me.Setup_Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Frame4.Size = New System.Drawing.Size(153, 129)
        Me.Setup_Frame4.TabIndex = 46
        Me.Setup_Frame4.TabStop = False
        Me.Setup_Frame4.Text = "Energy Monitor"
        '
        'Setup_Check1
        '
        Me.Setup_Check1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Check1.Location = New System.Drawing.Point(16, 89)
        Me.Setup_Check1.Name = "Setup_Check1"
        Me.Setup_Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Check1.Size = New System.Drawing.Size(112, 33)
        Me.Setup_Check1.TabIndex = 21
        Me.Setup_Check1.Text = "Show Dosemeter"
        Me.Setup_Check1.UseVisualStyleBackColor = False
        '
        'Setup_Option2
        '
        Me.Setup_Option2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Option2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Option2.Location = New System.Drawing.Point(16, 54)
        Me.Setup_Option2.Name = "Setup_Option2"
        Me.Setup_Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Option2.Size = New System.Drawing.Size(105, 33)
        Me.Setup_Option2.TabIndex = 25
        Me.Setup_Option2.TabStop = True
        Me.Setup_Option2.Text = "Energy Monitor Not Installed"
        Me.Setup_Option2.UseVisualStyleBackColor = False
        '
        'Setup_Option1
        '
        Me.Setup_Option1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Option1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Setup_Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Setup_Option1.Location = New System.Drawing.Point(16, 19)
        Me.Setup_Option1.Name = "Setup_Option1"
        Me.Setup_Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Setup_Option1.Size = New System.Drawing.Size(105, 34)
        Me.Setup_Option1.TabIndex = 24
        Me.Setup_Option1.TabStop = True
        Me.Setup_Option1.Text = "Energy Monitor Present"
        Me.Setup_Option1.UseVisualStyleBackColor = False
        '
        'Setup_Frame3
        '
        Me.Setup_Frame3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Setup_Frame3.Controls.Add(Me.Setup_Text5)
        Me.Setup_Frame3.Controls.Add(Me.Setup_Label7)
    End Sub
#End Region
End Class

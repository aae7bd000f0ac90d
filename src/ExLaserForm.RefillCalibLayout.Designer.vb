Option Strict Off
Option Explicit On

Partial Class ExLaserForm
	Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Setup_Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Setup_Frame3.Location = New System.Drawing.Point(34, 300)
        Setup_Frame3.Name = "Setup_Frame3"
        Setup_Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Setup_Frame3.Size = New System.Drawing.Size(145, 145)
        Setup_Frame3.TabIndex = 45
        Setup_Frame3.TabStop = False
        Setup_Frame3.Text = "Water Temp Cut Out"
        Setup_Text5.AcceptsReturn = True
        Setup_Text5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Setup_Text5.Cursor = System.Windows.Forms.Cursors.IBeam
        Setup_Text5.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Setup_Text5.ForeColor = System.Drawing.Color.LimeGreen
        Setup_Text5.Location = New System.Drawing.Point(24, 33)
        Setup_Text5.MaxLength = 0
        Setup_Text5.Name = "Setup_Text5"
        Setup_Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Setup_Text5.Size = New System.Drawing.Size(89, 26)
        Setup_Text5.TabIndex = 20
        Setup_Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Setup_Label7.Cursor = System.Windows.Forms.Cursors.Default
        Setup_Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Setup_Label7.Location = New System.Drawing.Point(16, 80)
        Setup_Label7.Name = "Setup_Label7"
        Setup_Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Setup_Label7.Size = New System.Drawing.Size(113, 49)
        Setup_Label7.TabIndex = 22
        Setup_Label7.Text = "The laser will thermal cut out above the set temperature."
        Setup_List2.BackColor = System.Drawing.Color.White
        Setup_List2.Cursor = System.Windows.Forms.Cursors.Default
        Setup_List2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Setup_List2.ForeColor = System.Drawing.Color.Black
        Setup_List2.ItemHeight = 14
        Setup_List2.Location = New System.Drawing.Point(264, 36)
        Setup_List2.Name = "Setup_List2"
        Setup_List2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Setup_List2.Size = New System.Drawing.Size(169, 74)
        Setup_List2.TabIndex = 40
        Setup_List1.BackColor = System.Drawing.Color.White
        Setup_List1.Cursor = System.Windows.Forms.Cursors.Default
        Setup_List1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Setup_List1.ForeColor = System.Drawing.Color.Black
        Setup_List1.ItemHeight = 14
        Setup_List1.Location = New System.Drawing.Point(64, 36)
        Setup_List1.Name = "Setup_List1"
        Setup_List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Setup_List1.Size = New System.Drawing.Size(129, 74)
        Setup_List1.TabIndex = 39
        Setup_Command1.BackColor = System.Drawing.SystemColors.Control
        Setup_Command1.Cursor = System.Windows.Forms.Cursors.Default
        Setup_Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Setup_Command1.Location = New System.Drawing.Point(202, 172)
        Setup_Command1.Name = "Setup_Command1"
        Setup_Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Setup_Command1.Size = New System.Drawing.Size(105, 40)
        Setup_Command1.TabIndex = 38
        Setup_Command1.Text = "Save and Return"
        Setup_Command1.UseVisualStyleBackColor = False
        Setup_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Setup_Label2.Cursor = System.Windows.Forms.Cursors.Default
        Setup_Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Setup_Label2.Location = New System.Drawing.Point(290, 124)
        Setup_Label2.Name = "Setup_Label2"
        Setup_Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Setup_Label2.Size = New System.Drawing.Size(129, 17)
        Setup_Label2.TabIndex = 42
        Setup_Label2.Text = "SELECT LASER TYPE"
        Setup_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Setup_Label1.Cursor = System.Windows.Forms.Cursors.Default
        Setup_Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Setup_Label1.Location = New System.Drawing.Point(80, 124)
        Setup_Label1.Name = "Setup_Label1"
        Setup_Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Setup_Label1.Size = New System.Drawing.Size(113, 17)
        Setup_Label1.TabIndex = 41
        Setup_Label1.Text = "SELECT GAS TYPE"
        TabPage3.BackColor = System.Drawing.Color.Silver
        Me.TabPage3.Controls.Add(Me.Refil_Text3)
        Me.TabPage3.Controls.Add(Me.Refil_Command4)
        Me.TabPage3.Controls.Add(Me.Refil_Command3)
        Me.TabPage3.Controls.Add(Me.Refil_Command2)
        Me.TabPage3.Controls.Add(Me.Refil_Text2)
        Me.TabPage3.Controls.Add(Me.Refil_Text1)
        Me.TabPage3.Controls.Add(Me.Refil_Text9)
        Me.TabPage3.Controls.Add(Me.Refil_Text8)
        Me.TabPage3.Controls.Add(Me.Refil_Text6)
        Me.TabPage3.Controls.Add(Me.Refil_Text7)
        Me.TabPage3.Controls.Add(Me.Refil_Text5)
        Me.TabPage3.Controls.Add(Me.Refil_Text4)
        Me.TabPage3.Controls.Add(Me.Refil_Command1)
        Me.TabPage3.Controls.Add(Me.Refil_Label5)
        Me.TabPage3.Controls.Add(Me.Refil_Label4)
        Me.TabPage3.Controls.Add(Me.Refil_Shape4)
        Me.TabPage3.Controls.Add(Me.Refil_Shape3)
        Me.TabPage3.Controls.Add(Me.Refil_Shape2)
        Me.TabPage3.Controls.Add(Me.Refil_Shape1)
        Me.TabPage3.Controls.Add(Me.Refil_Label3)
        Me.TabPage3.Controls.Add(Me.Refil_Label2)
        Me.TabPage3.Controls.Add(Me.Refil_Command8)
        Me.TabPage3.Controls.Add(Me.Refil_Frame2)
        Me.TabPage3.Controls.Add(Me.Refil_Command7)
        Me.TabPage3.Controls.Add(Me.Refil_Command6)
        Me.TabPage3.Controls.Add(Me.Refil_Command5)
        Me.TabPage3.Controls.Add(Me.Refil_Frame1)
        Me.TabPage3.Controls.Add(Me.Refil_Label1)
        Me.TabPage3.Controls.Add(Me.Refil_ProgressBar1)
        TabPage3.Location = New System.Drawing.Point(4, 24)
        TabPage3.Name = "TabPage3"
        TabPage3.Padding = New System.Windows.Forms.Padding(3)
        TabPage3.Size = New System.Drawing.Size(876, 640)
        TabPage3.TabIndex = 1
        TabPage3.Text = "Refill"
        Refil_Text3.AutoSize = True
        Refil_Text3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Refil_Text3.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Text3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Refil_Text3.ForeColor = System.Drawing.Color.Black
        Refil_Text3.Location = New System.Drawing.Point(190, 99)
        Refil_Text3.Name = "Refil_Text3"
        Refil_Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Text3.Size = New System.Drawing.Size(41, 14)
        Refil_Text3.TabIndex = 64
        Refil_Text3.Text = "FULL"
        Refil_Text3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Refil_Command4.BackColor = System.Drawing.SystemColors.Control
        Refil_Command4.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Command4.Location = New System.Drawing.Point(33, 366)
        Refil_Command4.Name = "Refil_Command4"
        Refil_Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Command4.Size = New System.Drawing.Size(113, 33)
        Refil_Command4.TabIndex = 40
        Refil_Command4.Text = "AUTOFILL"
        Refil_Command4.UseVisualStyleBackColor = False
        Refil_Command3.BackColor = System.Drawing.SystemColors.Control
        Refil_Command3.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Command3.Location = New System.Drawing.Point(33, 327)
        Refil_Command3.Name = "Refil_Command3"
        Refil_Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Command3.Size = New System.Drawing.Size(113, 33)
        Refil_Command3.TabIndex = 39
        Refil_Command3.Text = "REFILL"
        Refil_Command3.UseVisualStyleBackColor = False
        Refil_Command2.BackColor = System.Drawing.SystemColors.Control
        Refil_Command2.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Command2.Location = New System.Drawing.Point(33, 294)
        Refil_Command2.Name = "Refil_Command2"
        Refil_Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Command2.Size = New System.Drawing.Size(113, 33)
        Refil_Command2.TabIndex = 38
        Refil_Command2.Text = "PUMP OUT"
        Refil_Command2.UseVisualStyleBackColor = False
        Refil_Text2.AcceptsReturn = True
        Refil_Text2.BackColor = System.Drawing.Color.Cyan
        Refil_Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Refil_Text2.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Refil_Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Refil_Text2.Location = New System.Drawing.Point(33, 38)
        Refil_Text2.MaxLength = 0
        Refil_Text2.Name = "Refil_Text2"
        Refil_Text2.ReadOnly = True
        Refil_Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Text2.Size = New System.Drawing.Size(337, 25)
        Refil_Text2.TabIndex = 41
        Refil_Text2.Text = "LASER IDLE"
        Refil_Text1.AcceptsReturn = True
        Refil_Text1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Refil_Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Refil_Text1.Font = New System.Drawing.Font("Verdana", 16.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Refil_Text1.ForeColor = System.Drawing.Color.LimeGreen
        Refil_Text1.Location = New System.Drawing.Point(33, 122)
        Refil_Text1.MaxLength = 6
        Refil_Text1.Name = "Refil_Text1"
        Refil_Text1.ReadOnly = True
        Refil_Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Text1.Size = New System.Drawing.Size(84, 34)
        Refil_Text1.TabIndex = 36
        Refil_Text1.Text = "00"
        Refil_Text9.AcceptsReturn = True
        Refil_Text9.BackColor = System.Drawing.SystemColors.Window
        Refil_Text9.Cursor = System.Windows.Forms.Cursors.IBeam
        Refil_Text9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Refil_Text9.ForeColor = System.Drawing.SystemColors.WindowText
        Refil_Text9.Location = New System.Drawing.Point(224, 362)
        Refil_Text9.MaxLength = 0
        Refil_Text9.Name = "Refil_Text9"
        Refil_Text9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Text9.Size = New System.Drawing.Size(19, 21)
        Refil_Text9.TabIndex = 58
        Refil_Text9.Text = "1"
        Refil_Text9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Refil_Text9.Visible = False
        Refil_Text8.AcceptsReturn = True
        Refil_Text8.BackColor = System.Drawing.SystemColors.Window
        Refil_Text8.Cursor = System.Windows.Forms.Cursors.IBeam
        Refil_Text8.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Refil_Text8.ForeColor = System.Drawing.SystemColors.WindowText
        Refil_Text8.Location = New System.Drawing.Point(262, 222)
        Refil_Text8.MaxLength = 0
        Refil_Text8.Name = "Refil_Text8"
        Refil_Text8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Text8.Size = New System.Drawing.Size(57, 19)
        Refil_Text8.TabIndex = 56
        Refil_Text8.Text = "Text8"
        Refil_Text6.AcceptsReturn = True
        Refil_Text6.BackColor = System.Drawing.SystemColors.Window
        Refil_Text6.Cursor = System.Windows.Forms.Cursors.IBeam
        Refil_Text6.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Refil_Text6.ForeColor = System.Drawing.SystemColors.WindowText
        Refil_Text6.Location = New System.Drawing.Point(262, 182)
        Refil_Text6.MaxLength = 0
        Refil_Text6.Name = "Refil_Text6"
        Refil_Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Text6.Size = New System.Drawing.Size(57, 19)
        Refil_Text6.TabIndex = 55
        Refil_Text6.Text = "Text6"
        Refil_Text7.AcceptsReturn = True
        Refil_Text7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Refil_Text7.Cursor = System.Windows.Forms.Cursors.IBeam
        Refil_Text7.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Refil_Text7.ForeColor = System.Drawing.Color.LimeGreen
        Refil_Text7.Location = New System.Drawing.Point(316, 294)
        Refil_Text7.MaxLength = 3
        Refil_Text7.Name = "Refil_Text7"
        Refil_Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Text7.Size = New System.Drawing.Size(39, 20)
        Refil_Text7.TabIndex = 52
        Refil_Text5.AcceptsReturn = True
        Refil_Text5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Refil_Text5.Cursor = System.Windows.Forms.Cursors.IBeam
        Refil_Text5.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Refil_Text5.ForeColor = System.Drawing.Color.LimeGreen
        Refil_Text5.Location = New System.Drawing.Point(454, 70)
        Refil_Text5.MaxLength = 0
        Refil_Text5.Name = "Refil_Text5"
        Refil_Text5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Text5.Size = New System.Drawing.Size(153, 20)
        Refil_Text5.TabIndex = 51
        Refil_Text4.AcceptsReturn = True
        Refil_Text4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Refil_Text4.Cursor = System.Windows.Forms.Cursors.IBeam
        Refil_Text4.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Refil_Text4.ForeColor = System.Drawing.Color.LimeGreen
        Refil_Text4.Location = New System.Drawing.Point(398, 38)
        Refil_Text4.MaxLength = 0
        Refil_Text4.Name = "Refil_Text4"
        Refil_Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Text4.Size = New System.Drawing.Size(209, 20)
        Refil_Text4.TabIndex = 50
        Refil_Command1.BackColor = System.Drawing.SystemColors.Control
        Refil_Command1.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Command1.Location = New System.Drawing.Point(486, 350)
        Refil_Command1.Name = "Refil_Command1"
        Refil_Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Command1.Size = New System.Drawing.Size(121, 49)
        Refil_Command1.TabIndex = 35
        Refil_Command1.Text = "RETURN TO MAIN"
        Refil_Command1.UseVisualStyleBackColor = False
        Refil_Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Refil_Label5.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Label5.ForeColor = System.Drawing.Color.Red
        Refil_Label5.Location = New System.Drawing.Point(638, 94)
        Refil_Label5.Name = "Refil_Label5"
        Refil_Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Label5.Size = New System.Drawing.Size(105, 41)
        Refil_Label5.TabIndex = 42
        Refil_Label5.Text = "Fill Controls Locked"
        Refil_Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Refil_Label4.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Label4.Location = New System.Drawing.Point(286, 273)
        Refil_Label4.Name = "Refil_Label4"
        Refil_Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Label4.Size = New System.Drawing.Size(105, 17)
        Refil_Label4.TabIndex = 53
        Refil_Label4.Text = "Time Remaining"
        Refil_Shape4.BackColor = System.Drawing.Color.Red
        Refil_Shape4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Refil_Shape4.ForeColor = System.Drawing.Color.Black
        Refil_Shape4.Location = New System.Drawing.Point(147, 338)
        Refil_Shape4.Name = "Refil_Shape4"
        Refil_Shape4.Size = New System.Drawing.Size(9, 9)
        Refil_Shape4.TabIndex = 59
        Refil_Shape4.Text = "Shape4"
        Refil_Shape4.Visible = False
        Refil_Shape3.BackColor = System.Drawing.Color.Red
        Refil_Shape3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Refil_Shape3.ForeColor = System.Drawing.Color.Black
        Refil_Shape3.Location = New System.Drawing.Point(147, 306)
        Refil_Shape3.Name = "Refil_Shape3"
        Refil_Shape3.Size = New System.Drawing.Size(9, 9)
        Refil_Shape3.TabIndex = 60
        Refil_Shape3.Text = "Shape3"
        Refil_Shape3.Visible = False
        Refil_Shape2.BackColor = System.Drawing.Color.Red
        Refil_Shape2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Refil_Shape2.ForeColor = System.Drawing.Color.Black
        Refil_Shape2.Location = New System.Drawing.Point(147, 378)
        Refil_Shape2.Name = "Refil_Shape2"
        Refil_Shape2.Size = New System.Drawing.Size(9, 9)
        Refil_Shape2.TabIndex = 61
        Refil_Shape2.Text = "Shape2"
        Refil_Shape2.Visible = False
        Refil_Shape1.BackColor = System.Drawing.Color.Red
        Refil_Shape1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Refil_Shape1.ForeColor = System.Drawing.Color.Black
        Refil_Shape1.Location = New System.Drawing.Point(454, 372)
        Refil_Shape1.Name = "Refil_Shape1"
        Refil_Shape1.Size = New System.Drawing.Size(9, 9)
        Refil_Shape1.TabIndex = 62
        Refil_Shape1.Text = "Shape1"
        Refil_Shape1.Visible = False
        Refil_Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Refil_Label3.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Refil_Label3.ForeColor = System.Drawing.Color.Black
        Refil_Label3.Location = New System.Drawing.Point(210, 263)
        Refil_Label3.Name = "Refil_Label3"
        Refil_Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Label3.Size = New System.Drawing.Size(25, 17)
        Refil_Label3.TabIndex = 49
        Refil_Label3.Text = "0"
        Refil_Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Refil_Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Refil_Label2.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Refil_Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Label2.Location = New System.Drawing.Point(30, 70)
        Refil_Label2.Name = "Refil_Label2"
        Refil_Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Label2.Size = New System.Drawing.Size(177, 17)
        Refil_Label2.TabIndex = 44
        Refil_Label2.Text = "GAS HANDLING STATUS"
        Refil_Command8.BackColor = System.Drawing.SystemColors.Control
        Refil_Command8.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Command8.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Command8.Location = New System.Drawing.Point(638, 38)
        Refil_Command8.Name = "Refil_Command8"
        Refil_Command8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Command8.Size = New System.Drawing.Size(105, 41)
        Refil_Command8.TabIndex = 57
        Refil_Command8.Text = "Unlock Fill Controls"
        Refil_Command8.UseVisualStyleBackColor = False
        Refil_Frame2.BackColor = System.Drawing.Color.LimeGreen
        Me.Refil_Frame2.Controls.Add(Me.Refil_Option6)
        Me.Refil_Frame2.Controls.Add(Me.Refil_Option5)
        Me.Refil_Frame2.Controls.Add(Me.Refil_Option4)
        Refil_Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Frame2.Location = New System.Drawing.Point(486, 238)
        Refil_Frame2.Name = "Refil_Frame2"
        Refil_Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Frame2.Size = New System.Drawing.Size(121, 97)
        Refil_Frame2.TabIndex = 54
        Refil_Frame2.TabStop = False
        Refil_Frame2.Text = "F2 Operation"
        Refil_Option6.BackColor = System.Drawing.Color.LimeGreen
        Refil_Option6.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Option6.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Option6.Location = New System.Drawing.Point(8, 46)
        Refil_Option6.Name = "Refil_Option6"
        Refil_Option6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Option6.Size = New System.Drawing.Size(97, 20)
        Refil_Option6.TabIndex = 29
        Refil_Option6.TabStop = True
        Refil_Option6.Text = "Max. Power"
        Refil_Option6.UseVisualStyleBackColor = False
        Refil_Command6.BackColor = System.Drawing.SystemColors.Control
        Refil_Command6.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Command6.Location = New System.Drawing.Point(486, 174)
        Refil_Command6.Name = "Refil_Command6"
        Refil_Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Command6.Size = New System.Drawing.Size(121, 41)
        Refil_Command6.TabIndex = 47
        Refil_Command6.Text = "FINISH OPTICS SERVICE"
        Refil_Command6.UseVisualStyleBackColor = False
        Refil_Command5.BackColor = System.Drawing.SystemColors.Control
        Refil_Command5.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Command5.Location = New System.Drawing.Point(486, 115)
        Refil_Command5.Name = "Refil_Command5"
        Refil_Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Command5.Size = New System.Drawing.Size(121, 41)
        Refil_Command5.TabIndex = 46
        Refil_Command5.Text = "START OPTICS SERVICE"
        Refil_Command5.UseVisualStyleBackColor = False
        Refil_Frame1.BackColor = System.Drawing.Color.LimeGreen
        Me.Refil_Frame1.Controls.Add(Me.Refil_Option3)
        Me.Refil_Frame1.Controls.Add(Me.Refil_Option2)
        Me.Refil_Frame1.Controls.Add(Me.Refil_Option1)
        Refil_Frame1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Refil_Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Frame1.Location = New System.Drawing.Point(334, 110)
        Refil_Frame1.Name = "Refil_Frame1"
        Refil_Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Frame1.Size = New System.Drawing.Size(121, 153)
        Refil_Frame1.TabIndex = 45
        Refil_Frame1.TabStop = False
        Refil_Frame1.Text = "Pressure Units"
        Refil_Option3.BackColor = System.Drawing.Color.LimeGreen
        Refil_Option3.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Option3.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Option3.Location = New System.Drawing.Point(16, 112)
        Refil_Option3.Name = "Refil_Option3"
        Refil_Option3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Option3.Size = New System.Drawing.Size(75, 25)
        Refil_Option3.TabIndex = 13
        Refil_Option3.TabStop = True
        Refil_Option3.Text = "Torr"
        Refil_Option3.UseVisualStyleBackColor = False
        Refil_Option2.BackColor = System.Drawing.Color.LimeGreen
        Refil_Option2.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Option2.Location = New System.Drawing.Point(16, 72)
        Refil_Option2.Name = "Refil_Option2"
        Refil_Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Option2.Size = New System.Drawing.Size(75, 25)
        Refil_Option2.TabIndex = 12
        Refil_Option2.TabStop = True
        Refil_Option2.Text = "kPascal"
        Refil_Option2.UseVisualStyleBackColor = False
        Refil_Option1.BackColor = System.Drawing.Color.LimeGreen
        Refil_Option1.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Option1.Location = New System.Drawing.Point(16, 32)
        Refil_Option1.Name = "Refil_Option1"
        Refil_Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Option1.Size = New System.Drawing.Size(75, 25)
        Refil_Option1.TabIndex = 11
        Refil_Option1.TabStop = True
        Refil_Option1.Text = "mBar"
        Refil_Option1.UseVisualStyleBackColor = False
        Refil_Label1.AutoSize = True
        Refil_Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Refil_Label1.Cursor = System.Windows.Forms.Cursors.Default
        Refil_Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Refil_Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Refil_Label1.Location = New System.Drawing.Point(30, 163)
        Refil_Label1.Name = "Refil_Label1"
        Refil_Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Refil_Label1.Size = New System.Drawing.Size(114, 16)
        Refil_Label1.TabIndex = 37
        Refil_Label1.Text = "GAS PRESSURE"
        Refil_ProgressBar1.Location = New System.Drawing.Point(213, 119)
        Refil_ProgressBar1.Name = "Refil_ProgressBar1"
        Refil_ProgressBar1.Size = New System.Drawing.Size(18, 140)
        Refil_ProgressBar1.TabIndex = 63
        TabPage2.BackColor = System.Drawing.Color.Silver
        Me.TabPage2.Controls.Add(Me.Calib_Text2_3)
        Me.TabPage2.Controls.Add(Me.Calib_Text2_2)
        Me.TabPage2.Controls.Add(Me.Calib_Text2_1)
        Me.TabPage2.Controls.Add(Me.Calib_Text1_3)
        Me.TabPage2.Controls.Add(Me.Calib_Text1_2)
        Me.TabPage2.Controls.Add(Me.Calib_Text1_1)
        Me.TabPage2.Controls.Add(Me.Calib_Text14)
        Me.TabPage2.Controls.Add(Me.Calib_Text13)
        Me.TabPage2.Controls.Add(Me.Calib_Text12)
        Me.TabPage2.Controls.Add(Me.Calib_Text11)
        Me.TabPage2.Controls.Add(Me.Calib_Text10)
        Me.TabPage2.Controls.Add(Me.Calib_Text9)
        Me.TabPage2.Controls.Add(Me.Calib_Text0)
        Me.TabPage2.Controls.Add(Me.Calib_Text2_0)
        Me.TabPage2.Controls.Add(Me.Calib_Text1_0)
        Me.TabPage2.Controls.Add(Me.Calib_Command10)
        Me.TabPage2.Controls.Add(Me.Calib_Command9)
        Me.TabPage2.Controls.Add(Me.Calib_Command8)
        Me.TabPage2.Controls.Add(Me.Calib_Command7)
        Me.TabPage2.Controls.Add(Me.Calib_Command6)
        Me.TabPage2.Controls.Add(Me.Calib_Command5)
        Me.TabPage2.Controls.Add(Me.Calib_Command4)
        Me.TabPage2.Controls.Add(Me.Calib_Command3)
        Me.TabPage2.Controls.Add(Me.Calib_Command2)
        Me.TabPage2.Controls.Add(Me.Calib_Command1)
        Me.TabPage2.Controls.Add(Me.Calib_Label11)
        Me.TabPage2.Controls.Add(Me.Calib_Label10)
        Me.TabPage2.Controls.Add(Me.Calib_Label9)
        Me.TabPage2.Controls.Add(Me.Calib_Label8)
        Me.TabPage2.Controls.Add(Me.Calib_Label7)
        Me.TabPage2.Controls.Add(Me.Calib_Label6)
        Me.TabPage2.Controls.Add(Me.Calib_Label5)
        Me.TabPage2.Controls.Add(Me.Calib_Label4)
        Me.TabPage2.Controls.Add(Me.Calib_Label3)
        Me.TabPage2.Controls.Add(Me.Calib_Label2)
        Me.TabPage2.Controls.Add(Me.Calib_Label1)
        TabPage2.Location = New System.Drawing.Point(4, 24)
        TabPage2.Name = "TabPage2"
        TabPage2.Size = New System.Drawing.Size(876, 640)
        TabPage2.TabIndex = 0
        TabPage2.Text = "Calibration"
        Calib_Text2_3.AcceptsReturn = True
        Calib_Text2_3.BackColor = System.Drawing.Color.LimeGreen
        Calib_Text2_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text2_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text2_3.ForeColor = System.Drawing.Color.Red
        Calib_Text2_3.Location = New System.Drawing.Point(309, 219)
        Calib_Text2_3.MaxLength = 0
        Calib_Text2_3.Name = "Calib_Text2_3"
        Calib_Text2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text2_3.Size = New System.Drawing.Size(121, 26)
        Calib_Text2_3.TabIndex = 71
        Calib_Text2_3.Text = "Ex 4"
        Calib_Text2_2.AcceptsReturn = True
        Calib_Text2_2.BackColor = System.Drawing.Color.LimeGreen
        Calib_Text2_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text2_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text2_2.ForeColor = System.Drawing.Color.Red
        Calib_Text2_2.Location = New System.Drawing.Point(309, 187)
        Calib_Text2_2.MaxLength = 0
        Calib_Text2_2.Name = "Calib_Text2_2"
        Calib_Text2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text2_2.Size = New System.Drawing.Size(121, 26)
        Calib_Text2_2.TabIndex = 70
        Calib_Text2_2.Text = "Ex 3"
        Calib_Text2_1.AcceptsReturn = True
        Calib_Text2_1.BackColor = System.Drawing.Color.LimeGreen
        Calib_Text2_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text2_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text2_1.ForeColor = System.Drawing.Color.Red
        Calib_Text2_1.Location = New System.Drawing.Point(309, 155)
        Calib_Text2_1.MaxLength = 0
        Calib_Text2_1.Name = "Calib_Text2_1"
        Calib_Text2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text2_1.Size = New System.Drawing.Size(121, 26)
        Calib_Text2_1.TabIndex = 69
        Calib_Text2_1.Text = "Ex 2"
        Calib_Text1_3.AcceptsReturn = True
        Calib_Text1_3.BackColor = System.Drawing.Color.LimeGreen
        Calib_Text1_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text1_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text1_3.ForeColor = System.Drawing.Color.Red
        Calib_Text1_3.Location = New System.Drawing.Point(165, 219)
        Calib_Text1_3.MaxLength = 0
        Calib_Text1_3.Name = "Calib_Text1_3"
        Calib_Text1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text1_3.Size = New System.Drawing.Size(121, 26)
        Calib_Text1_3.TabIndex = 68
        Calib_Text1_3.Text = "Ei 4"
        Calib_Text1_2.AcceptsReturn = True
        Calib_Text1_2.BackColor = System.Drawing.Color.LimeGreen
        Calib_Text1_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text1_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text1_2.ForeColor = System.Drawing.Color.Red
        Calib_Text1_2.Location = New System.Drawing.Point(165, 187)
        Calib_Text1_2.MaxLength = 0
        Calib_Text1_2.Name = "Calib_Text1_2"
        Calib_Text1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text1_2.Size = New System.Drawing.Size(121, 26)
        Calib_Text1_2.TabIndex = 67
        Calib_Text1_2.Text = "Ei 3"
        Calib_Text1_1.AcceptsReturn = True
        Calib_Text1_1.BackColor = System.Drawing.Color.LimeGreen
        Calib_Text1_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text1_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text1_1.ForeColor = System.Drawing.Color.Red
        Calib_Text1_1.Location = New System.Drawing.Point(165, 155)
        Calib_Text1_1.MaxLength = 0
        Calib_Text1_1.Name = "Calib_Text1_1"
        Calib_Text1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text1_1.Size = New System.Drawing.Size(121, 26)
        Calib_Text1_1.TabIndex = 66
        Calib_Text1_1.Text = "Ei 2"
        Calib_Text14.AcceptsReturn = True
        Calib_Text14.BackColor = System.Drawing.SystemColors.Window
        Calib_Text14.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text14.ForeColor = System.Drawing.SystemColors.WindowText
        Calib_Text14.Location = New System.Drawing.Point(205, 282)
        Calib_Text14.MaxLength = 0
        Calib_Text14.Name = "Calib_Text14"
        Calib_Text14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text14.Size = New System.Drawing.Size(33, 22)
        Calib_Text14.TabIndex = 61
        Calib_Text14.Text = "50"
        Calib_Text14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Calib_Text13.AcceptsReturn = True
        Calib_Text13.BackColor = System.Drawing.SystemColors.Window
        Calib_Text13.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text13.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text13.ForeColor = System.Drawing.SystemColors.WindowText
        Calib_Text13.Location = New System.Drawing.Point(37, 219)
        Calib_Text13.MaxLength = 0
        Calib_Text13.Name = "Calib_Text13"
        Calib_Text13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text13.Size = New System.Drawing.Size(41, 25)
        Calib_Text13.TabIndex = 51
        Calib_Text13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Calib_Text12.AcceptsReturn = True
        Calib_Text12.BackColor = System.Drawing.SystemColors.Window
        Calib_Text12.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text12.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text12.ForeColor = System.Drawing.SystemColors.WindowText
        Calib_Text12.Location = New System.Drawing.Point(37, 187)
        Calib_Text12.MaxLength = 0
        Calib_Text12.Name = "Calib_Text12"
        Calib_Text12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text12.Size = New System.Drawing.Size(41, 25)
        Calib_Text12.TabIndex = 50
        Calib_Text12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Calib_Text11.AcceptsReturn = True
        Calib_Text11.BackColor = System.Drawing.SystemColors.Window
        Calib_Text11.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text11.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text11.ForeColor = System.Drawing.SystemColors.WindowText
        Calib_Text11.Location = New System.Drawing.Point(37, 155)
        Calib_Text11.MaxLength = 0
        Calib_Text11.Name = "Calib_Text11"
        Calib_Text11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text11.Size = New System.Drawing.Size(41, 25)
        Calib_Text11.TabIndex = 49
        Calib_Text11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Calib_Text10.AcceptsReturn = True
        Calib_Text10.BackColor = System.Drawing.SystemColors.Window
        Calib_Text10.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text10.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text10.ForeColor = System.Drawing.SystemColors.WindowText
        Calib_Text10.Location = New System.Drawing.Point(37, 123)
        Calib_Text10.MaxLength = 0
        Calib_Text10.Name = "Calib_Text10"
        Calib_Text10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text10.Size = New System.Drawing.Size(41, 25)
        Calib_Text10.TabIndex = 48
        Calib_Text10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Calib_Text9.AcceptsReturn = True
        Calib_Text9.BackColor = System.Drawing.Color.Cyan
        Calib_Text9.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text9.ForeColor = System.Drawing.Color.Red
        Calib_Text9.Location = New System.Drawing.Point(173, 35)
        Calib_Text9.MaxLength = 0
        Calib_Text9.Name = "Calib_Text9"
        Calib_Text9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text9.Size = New System.Drawing.Size(97, 22)
        Calib_Text9.TabIndex = 44
        Calib_Text9.Text = "-0.2"
        Calib_Text0.AcceptsReturn = True
        Calib_Text0.BackColor = System.Drawing.Color.Cyan
        Calib_Text0.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text0.ForeColor = System.Drawing.Color.Red
        Calib_Text0.Location = New System.Drawing.Point(45, 35)
        Calib_Text0.MaxLength = 0
        Calib_Text0.Name = "Calib_Text0"
        Calib_Text0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text0.Size = New System.Drawing.Size(105, 22)
        Calib_Text0.TabIndex = 42
        Calib_Text0.Text = "5"
        Calib_Text2_0.AcceptsReturn = True
        Calib_Text2_0.BackColor = System.Drawing.Color.LimeGreen
        Calib_Text2_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text2_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text2_0.ForeColor = System.Drawing.Color.Red
        Calib_Text2_0.Location = New System.Drawing.Point(309, 123)
        Calib_Text2_0.MaxLength = 0
        Calib_Text2_0.Name = "Calib_Text2_0"
        Calib_Text2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text2_0.Size = New System.Drawing.Size(121, 26)
        Calib_Text2_0.TabIndex = 38
        Calib_Text2_0.Text = "Ex 1"
        Calib_Text1_0.AcceptsReturn = True
        Calib_Text1_0.BackColor = System.Drawing.Color.LimeGreen
        Calib_Text1_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Calib_Text1_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Text1_0.ForeColor = System.Drawing.Color.Red
        Calib_Text1_0.Location = New System.Drawing.Point(165, 123)
        Calib_Text1_0.MaxLength = 0
        Calib_Text1_0.Name = "Calib_Text1_0"
        Calib_Text1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Text1_0.Size = New System.Drawing.Size(121, 26)
        Calib_Text1_0.TabIndex = 37
        Calib_Text1_0.Text = "Ei 1"
        Calib_Command10.BackColor = System.Drawing.SystemColors.Control
        Calib_Command10.Cursor = System.Windows.Forms.Cursors.Default
        Calib_Command10.ForeColor = System.Drawing.SystemColors.ControlText
        Calib_Command10.Location = New System.Drawing.Point(293, 35)
        Calib_Command10.Name = "Calib_Command10"
        Calib_Command10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Command10.Size = New System.Drawing.Size(65, 25)
        Calib_Command10.TabIndex = 65
        Calib_Command10.Text = "Change"
        Calib_Command10.UseVisualStyleBackColor = False
        Calib_Command9.BackColor = System.Drawing.SystemColors.Control
        Calib_Command9.Cursor = System.Windows.Forms.Cursors.Default
        Calib_Command9.ForeColor = System.Drawing.SystemColors.ControlText
        Calib_Command9.Location = New System.Drawing.Point(37, 339)
        Calib_Command9.Name = "Calib_Command9"
        Calib_Command9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Command9.Size = New System.Drawing.Size(129, 41)
        Calib_Command9.TabIndex = 64
        Calib_Command9.Text = "Reset to Default"
        Calib_Command9.UseVisualStyleBackColor = False
        Calib_Command8.BackColor = System.Drawing.SystemColors.Control
        Calib_Command8.Cursor = System.Windows.Forms.Cursors.Default
        Calib_Command8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Command8.ForeColor = System.Drawing.SystemColors.ControlText
        Calib_Command8.Location = New System.Drawing.Point(109, 219)
        Calib_Command8.Name = "Calib_Command8"
        Calib_Command8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Command8.Size = New System.Drawing.Size(41, 25)
        Calib_Command8.TabIndex = 60
        Calib_Command8.Text = "Run"
        Calib_Command8.UseVisualStyleBackColor = False
        Calib_Command7.BackColor = System.Drawing.SystemColors.Control
        Calib_Command7.Cursor = System.Windows.Forms.Cursors.Default
        Calib_Command7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Calib_Command7.Location = New System.Drawing.Point(109, 187)
        Calib_Command7.Name = "Calib_Command7"
        Calib_Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Command7.Size = New System.Drawing.Size(41, 25)
        Calib_Command7.TabIndex = 59
        Calib_Command7.Text = "Run"
        Calib_Command7.UseVisualStyleBackColor = False
        Calib_Command6.BackColor = System.Drawing.SystemColors.Control
        Calib_Command6.Cursor = System.Windows.Forms.Cursors.Default
        Calib_Command6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Calib_Command6.Location = New System.Drawing.Point(109, 155)
        Calib_Command6.Name = "Calib_Command6"
        Calib_Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Command6.Size = New System.Drawing.Size(41, 25)
        Calib_Command6.TabIndex = 58
        Calib_Command6.Text = "Run"
        Calib_Command6.UseVisualStyleBackColor = False
        Calib_Command5.BackColor = System.Drawing.SystemColors.Control
        Calib_Command5.Cursor = System.Windows.Forms.Cursors.Default
        Calib_Command5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Calib_Command5.Location = New System.Drawing.Point(109, 123)
        Calib_Command5.Name = "Calib_Command5"
        Calib_Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Command5.Size = New System.Drawing.Size(41, 25)
        Calib_Command5.TabIndex = 57
        Calib_Command5.Text = "Run"
        Calib_Command5.UseVisualStyleBackColor = False
        Calib_Command4.BackColor = System.Drawing.SystemColors.Control
        Calib_Command4.Cursor = System.Windows.Forms.Cursors.Default
        Calib_Command4.Enabled = False
        Calib_Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Calib_Command4.Location = New System.Drawing.Point(373, 35)
        Calib_Command4.Name = "Calib_Command4"
        Calib_Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Command4.Size = New System.Drawing.Size(57, 25)
        Calib_Command4.TabIndex = 45
        Calib_Command4.Text = "Save"
        Calib_Command4.UseVisualStyleBackColor = False
        Calib_Command3.BackColor = System.Drawing.SystemColors.Control
        Calib_Command3.Cursor = System.Windows.Forms.Cursors.Default
        Calib_Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Calib_Command3.Location = New System.Drawing.Point(309, 267)
        Calib_Command3.Name = "Calib_Command3"
        Calib_Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Command3.Size = New System.Drawing.Size(121, 41)
        Calib_Command3.TabIndex = 43
        Calib_Command3.Text = "Calibration"
        Calib_Command3.UseVisualStyleBackColor = False
        Calib_Command1.BackColor = System.Drawing.SystemColors.Control
        Calib_Command1.Cursor = System.Windows.Forms.Cursors.Default
        Calib_Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Calib_Command1.Location = New System.Drawing.Point(229, 339)
        Calib_Command1.Name = "Calib_Command1"
        Calib_Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Command1.Size = New System.Drawing.Size(201, 41)
        Calib_Command1.TabIndex = 36
        Calib_Command1.Text = "RETURN TO MAIN"
        Calib_Command1.UseVisualStyleBackColor = False
        Calib_Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Calib_Label11.Cursor = System.Windows.Forms.Cursors.Default
        Calib_Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Calib_Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Calib_Label11.Location = New System.Drawing.Point(205, 266)
        Calib_Label11.Name = "Calib_Label11"
        Calib_Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Label11.Size = New System.Drawing.Size(65, 20)
        Calib_Label11.TabIndex = 63
        Calib_Label11.Text = "Rep. Rate"
        Calib_Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Calib_Label10.Cursor = System.Windows.Forms.Cursors.Default
        Calib_Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Calib_Label10.Location = New System.Drawing.Point(243, 286)
        Calib_Label10.Name = "Calib_Label10"
        Calib_Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Label10.Size = New System.Drawing.Size(27, 17)
        Calib_Label10.TabIndex = 62
        Calib_Label10.Text = "Hz"
        Calib_Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Calib_Label9.Cursor = System.Windows.Forms.Cursors.Default
        Calib_Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Calib_Label9.Location = New System.Drawing.Point(45, 99)
        Calib_Label9.Name = "Calib_Label9"
        Calib_Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Calib_Label9.Size = New System.Drawing.Size(25, 17)
        Calib_Label9.TabIndex = 56
        Calib_Label9.Text = "HV"
    End Sub
End Class

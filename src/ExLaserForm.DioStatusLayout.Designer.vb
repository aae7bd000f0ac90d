Partial Class ExLaserForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExLaserForm))
        Me.pictureBox23.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox23.TabIndex = 0
        Me.pictureBox23.TabStop = False
        Me.pictureBox22.Location = New System.Drawing.Point(29, 9)
        Me.pictureBox22.Name = "pictureBox22"
        Me.pictureBox22.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox22.TabIndex = 4
        Me.pictureBox22.TabStop = False
        Me.PortHex2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PortHex2.Location = New System.Drawing.Point(318, 116)
        Me.PortHex2.Name = "PortHex2"
        Me.PortHex2.Size = New System.Drawing.Size(30, 28)
        Me.PortHex2.TabIndex = 27
        Me.PortHex2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.groupBox6.Controls.Add(Me.pictureBox24)
        Me.groupBox6.Controls.Add(Me.pictureBox25)
        Me.groupBox6.Controls.Add(Me.pictureBox27)
        Me.groupBox6.Controls.Add(Me.pictureBox26)
        Me.groupBox6.Location = New System.Drawing.Point(68, 107)
        Me.groupBox6.Name = "groupBox6"
        Me.groupBox6.Size = New System.Drawing.Size(110, 38)
        Me.groupBox6.TabIndex = 26
        Me.groupBox6.TabStop = False
        Me.pictureBox24.Location = New System.Drawing.Point(83, 9)
        Me.pictureBox24.Name = "pictureBox24"
        Me.pictureBox24.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox24.TabIndex = 5
        Me.pictureBox24.TabStop = False
        Me.pictureBox25.Location = New System.Drawing.Point(56, 9)
        Me.pictureBox25.Name = "pictureBox25"
        Me.pictureBox25.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox25.TabIndex = 6
        Me.pictureBox25.TabStop = False
        Me.pictureBox27.Location = New System.Drawing.Point(2, 9)
        Me.pictureBox27.Name = "pictureBox27"
        Me.pictureBox27.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox27.TabIndex = 0
        Me.pictureBox27.TabStop = False
        Me.pictureBox26.Location = New System.Drawing.Point(29, 9)
        Me.pictureBox26.Name = "pictureBox26"
        Me.pictureBox26.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox26.TabIndex = 4
        Me.pictureBox26.TabStop = False
        Me.PortNum2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PortNum2.Location = New System.Drawing.Point(16, 114)
        Me.PortNum2.Name = "PortNum2"
        Me.PortNum2.Size = New System.Drawing.Size(28, 28)
        Me.PortNum2.TabIndex = 25
        Me.PortNum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.groupBox3.Controls.Add(Me.pictureBox10)
        Me.groupBox3.Controls.Add(Me.pictureBox11)
        Me.groupBox3.Controls.Add(Me.pictureBox13)
        Me.groupBox3.Controls.Add(Me.pictureBox12)
        Me.groupBox3.Location = New System.Drawing.Point(186, 46)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(110, 38)
        Me.groupBox3.TabIndex = 24
        Me.groupBox3.TabStop = False
        Me.pictureBox10.Location = New System.Drawing.Point(83, 9)
        Me.pictureBox10.Name = "pictureBox10"
        Me.pictureBox10.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox10.TabIndex = 5
        Me.pictureBox10.TabStop = False
        Me.pictureBox11.Location = New System.Drawing.Point(56, 9)
        Me.pictureBox11.Name = "pictureBox11"
        Me.pictureBox11.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox11.TabIndex = 6
        Me.pictureBox11.TabStop = False
        Me.pictureBox13.Location = New System.Drawing.Point(2, 9)
        Me.pictureBox13.Name = "pictureBox13"
        Me.pictureBox13.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox13.TabIndex = 0
        Me.pictureBox13.TabStop = False
        Me.pictureBox12.Location = New System.Drawing.Point(29, 9)
        Me.pictureBox12.Name = "pictureBox12"
        Me.pictureBox12.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox12.TabIndex = 4
        Me.pictureBox12.TabStop = False
        Me.PortHex1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PortHex1.Location = New System.Drawing.Point(318, 55)
        Me.PortHex1.Name = "PortHex1"
        Me.PortHex1.Size = New System.Drawing.Size(30, 28)
        Me.PortHex1.TabIndex = 23
        Me.PortHex1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.groupBox4.Controls.Add(Me.pictureBox14)
        Me.groupBox4.Controls.Add(Me.pictureBox15)
        Me.groupBox4.Controls.Add(Me.pictureBox17)
        Me.groupBox4.Controls.Add(Me.pictureBox16)
        Me.groupBox4.Location = New System.Drawing.Point(68, 46)
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.Size = New System.Drawing.Size(110, 38)
        Me.groupBox4.TabIndex = 22
        Me.groupBox4.TabStop = False
        Me.pictureBox14.Location = New System.Drawing.Point(83, 9)
        Me.pictureBox14.Name = "pictureBox14"
        Me.pictureBox14.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox14.TabIndex = 5
        Me.pictureBox14.TabStop = False
        Me.pictureBox15.Location = New System.Drawing.Point(56, 9)
        Me.pictureBox15.Name = "pictureBox15"
        Me.pictureBox15.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox15.TabIndex = 6
        Me.pictureBox15.TabStop = False
        Me.pictureBox17.Location = New System.Drawing.Point(2, 9)
        Me.pictureBox17.Name = "pictureBox17"
        Me.pictureBox17.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox17.TabIndex = 0
        Me.pictureBox17.TabStop = False
        Me.pictureBox16.Location = New System.Drawing.Point(29, 9)
        Me.pictureBox16.Name = "pictureBox16"
        Me.pictureBox16.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox16.TabIndex = 4
        Me.pictureBox16.TabStop = False
        Me.PortNum1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PortNum1.Location = New System.Drawing.Point(16, 53)
        Me.PortNum1.Name = "PortNum1"
        Me.PortNum1.Size = New System.Drawing.Size(28, 28)
        Me.PortNum1.TabIndex = 21
        Me.PortNum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.groupBox2.Controls.Add(Me.pictureBox00)
        Me.groupBox2.Controls.Add(Me.pictureBox01)
        Me.groupBox2.Controls.Add(Me.pictureBox03)
        Me.groupBox2.Controls.Add(Me.pictureBox02)
        Me.groupBox2.Location = New System.Drawing.Point(186, 6)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(110, 38)
        Me.groupBox2.TabIndex = 20
        Me.groupBox2.TabStop = False
        Me.pictureBox00.Location = New System.Drawing.Point(83, 9)
        Me.pictureBox00.Name = "pictureBox00"
        Me.pictureBox00.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox00.TabIndex = 5
        Me.pictureBox00.TabStop = False
        Me.pictureBox01.Location = New System.Drawing.Point(56, 9)
        Me.pictureBox01.Name = "pictureBox01"
        Me.pictureBox01.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox01.TabIndex = 6
        Me.pictureBox01.TabStop = False
        Me.pictureBox03.Location = New System.Drawing.Point(2, 9)
        Me.pictureBox03.Name = "pictureBox03"
        Me.pictureBox03.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox03.TabIndex = 0
        Me.pictureBox03.TabStop = False
        Me.pictureBox02.Location = New System.Drawing.Point(29, 9)
        Me.pictureBox02.Name = "pictureBox02"
        Me.pictureBox02.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox02.TabIndex = 4
        Me.pictureBox02.TabStop = False
        Me.PortHex0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PortHex0.Location = New System.Drawing.Point(318, 15)
        Me.PortHex0.Name = "PortHex0"
        Me.PortHex0.Size = New System.Drawing.Size(30, 28)
        Me.PortHex0.TabIndex = 19
        Me.PortHex0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.groupBox1.Controls.Add(Me.pictureBox04)
        Me.groupBox1.Controls.Add(Me.pictureBox05)
        Me.groupBox1.Controls.Add(Me.pictureBox07)
        Me.groupBox1.Controls.Add(Me.pictureBox06)
        Me.groupBox1.Location = New System.Drawing.Point(68, 6)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(110, 38)
        Me.groupBox1.TabIndex = 18
        Me.groupBox1.TabStop = False
        Me.pictureBox04.Location = New System.Drawing.Point(83, 9)
        Me.pictureBox04.Name = "pictureBox04"
        Me.pictureBox04.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox04.TabIndex = 5
        Me.pictureBox04.TabStop = False
        Me.pictureBox05.Location = New System.Drawing.Point(56, 9)
        Me.pictureBox05.Name = "pictureBox05"
        Me.pictureBox05.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox05.TabIndex = 6
        Me.pictureBox05.TabStop = False
        Me.pictureBox07.Location = New System.Drawing.Point(2, 9)
        Me.pictureBox07.Name = "pictureBox07"
        Me.pictureBox07.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox07.TabIndex = 0
        Me.pictureBox07.TabStop = False
        Me.pictureBox06.Location = New System.Drawing.Point(29, 9)
        Me.pictureBox06.Name = "pictureBox06"
        Me.pictureBox06.Size = New System.Drawing.Size(26, 27)
        Me.pictureBox06.TabIndex = 4
        Me.pictureBox06.TabStop = False
        Me.PortNum0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PortNum0.Location = New System.Drawing.Point(16, 13)
        Me.PortNum0.Name = "PortNum0"
        Me.PortNum0.Size = New System.Drawing.Size(28, 28)
        Me.PortNum0.TabIndex = 17
        Me.PortNum0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Main_Text8.BackColor = System.Drawing.Color.Red
        Me.Main_Text8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Main_Text8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Text8.Font = New System.Drawing.Font("Verdana", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Text8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Text8.Location = New System.Drawing.Point(49, 16)
        Me.Main_Text8.Name = "Main_Text8"
        Me.Main_Text8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Text8.Size = New System.Drawing.Size(420, 22)
        Me.Main_Text8.TabIndex = 494
        Me.Main_Text8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Main_ProgressBar1.BackColor = System.Drawing.Color.Silver
        Me.Main_ProgressBar1.ForeColor = System.Drawing.Color.LimeGreen
        Me.Main_ProgressBar1.Location = New System.Drawing.Point(49, 8)
        Me.Main_ProgressBar1.Maximum = 1000
        Me.Main_ProgressBar1.Name = "Main_ProgressBar1"
        Me.Main_ProgressBar1.Size = New System.Drawing.Size(420, 29)
        Me.Main_ProgressBar1.TabIndex = 495
        Me.Main_ProgressBar1.Visible = False
        Me.Main_Label43.AutoSize = True
        Me.Main_Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label43.Font = New System.Drawing.Font("Verdana", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label43.Location = New System.Drawing.Point(492, 87)
        Me.Main_Label43.Name = "Main_Label43"
        Me.Main_Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label43.Size = New System.Drawing.Size(27, 12)
        Me.Main_Label43.TabIndex = 505
        Me.Main_Label43.Text = "rpm"
        Me.Main_Label36a.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label36a.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label36a.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Label36a.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label36a.Location = New System.Drawing.Point(795, 71)
        Me.Main_Label36a.Name = "Main_Label36a"
        Me.Main_Label36a.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label36a.Size = New System.Drawing.Size(51, 31)
        Me.Main_Label36a.TabIndex = 442
        Me.Main_Label36a.Text = "Blower OFF"
        Me.Main_Label36a.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Main_Label36a.Visible = False
        Me.Main_Label46.AutoSize = True
        Me.Main_Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Main_Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Label46.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.Main_Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Label46.Location = New System.Drawing.Point(570, 220)
        Me.Main_Label46.Name = "Main_Label46"
        Me.Main_Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Label46.Size = New System.Drawing.Size(86, 12)
        Me.Main_Label46.TabIndex = 516
        Me.Main_Label46.Text = "SET REP. RATE"
        Me.Main_Cmd15SetExTrig.BackColor = System.Drawing.SystemColors.Control
        Me.Main_Cmd15SetExTrig.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main_Cmd15SetExTrig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Main_Cmd15SetExTrig.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Main_Cmd15SetExTrig.Location = New System.Drawing.Point(565, 210)
        Me.Main_Cmd15SetExTrig.Name = "Main_Cmd15SetExTrig"
        Me.Main_Cmd15SetExTrig.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Main_Cmd15SetExTrig.Size = New System.Drawing.Size(95, 25)
        Me.Main_Cmd15SetExTrig.TabIndex = 405
        Me.Main_Cmd15SetExTrig.Text = "Ext. Trig. Range"
        Me.Main_Cmd15SetExTrig.UseVisualStyleBackColor = False
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(884, 668)
        Me.TabControl1.TabIndex = 0
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu1_File, Me.Menu2_Calib, Me.Menu3_Gas, Me.Menu4_Setup, Me.Menu5_Help, Me.Menu6_About})
        Me.Timer3.Interval = 500
        Me.Timer4.Interval = 1000
        Me.Timer5.Interval = 700
        Me.Timer6.Interval = 50
        Me.Timer7.Interval = 3000
        Me.Timer0.Enabled = True
        Me.Timer0.Interval = 500
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 668)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(884, 24)
        Me.StatusStrip1.TabIndex = 375
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(118, 19)
        Me.ToolStripStatusLabel7.Text = "LASER CONTROL BY:"
        Me.ToolStripStatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel2.DoubleClickEnabled = True
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(125, 19)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(125, 19)
        Me.ToolStripStatusLabel5.Text = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel6.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(125, 19)
        Me.ToolStripStatusLabel6.Text = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(251, 19)
        Me.ToolStripStatusLabel3.Spring = True
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripStatusLabel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(125, 19)
        Me.ToolStripStatusLabel4.Text = "ToolStripStatusLabel4"
        Me.EventCounterCtrl2._StateStream = CType(resources.GetObject("EventCounterCtrl2._StateStream"), Automation.BDaq.DeviceStateStreamer)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(884, 692)
        Me.Controls.Add(Me.Main_Label39)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Menu = Me.MainMenu1
        Me.Name = "ExLaserForm"
        Me.Text = "EXCIMER LASER CONTROL SOFTWARE"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Main_Slider2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.Advan_Frame12.ResumeLayout(False)
        Me.Advan_Frame12.PerformLayout()
        CType(Me.Advan_Slider2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Advan_Frame10.ResumeLayout(False)
        Me.Advan_Frame2.ResumeLayout(False)
        Me.Advan_Frame1.ResumeLayout(False)
        Me.Advan_Frame11.ResumeLayout(False)
        Me.Advan_Frame9.ResumeLayout(False)
        Me.Advan_Frame8.ResumeLayout(False)
        Me.Advan_Frame7.ResumeLayout(False)
        Me.Advan_Frame5.ResumeLayout(False)
        Me.Advan_Frame5.PerformLayout()
        Me.Advan_Frame4.ResumeLayout(False)
        Me.Advan_Frame4.PerformLayout()
        Me.Advan_Frame6.ResumeLayout(False)
        Me.Advan_Frame3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.Setup_Frame2.ResumeLayout(False)
        Me.Setup_Frame2.PerformLayout()
        Me.Setup_Frame1.ResumeLayout(False)
        Me.Setup_Frame1.PerformLayout()
        Me.Setup_Frame8.ResumeLayout(False)
        Me.Setup_Frame7.ResumeLayout(False)
        Me.Setup_Frame5.ResumeLayout(False)
        Me.Setup_Frame6.ResumeLayout(False)
        Me.Setup_Frame4.ResumeLayout(False)
        Me.Setup_Frame3.ResumeLayout(False)
        Me.Setup_Frame3.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Refil_Frame2.ResumeLayout(False)
        Me.Refil_Frame1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Main_Frame1.ResumeLayout(False)
        Me.Main_Frame12.ResumeLayout(False)
        Me.Main_Frame12.PerformLayout()
        Me.Main_Frame9.ResumeLayout(False)
        Me.Main_Frame9.PerformLayout()
        CType(Me.PictureEV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Main_Frame10.ResumeLayout(False)
        Me.Main_Frame10.PerformLayout()
        Me.Main_Frame6.ResumeLayout(False)
        Me.Main_Frame5.ResumeLayout(False)
        Me.Main_Frame5.PerformLayout()
        Me.Main_Frame4.ResumeLayout(False)
        Me.Main_Frame4.PerformLayout()
        Me.Main_Frame2.ResumeLayout(False)
        CType(Me.Main_Slider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Main_Frame3.ResumeLayout(False)
        Me.Main_Frame7.ResumeLayout(False)
        Me.Main_Frame7.PerformLayout()
        Me.Main_Frame8.ResumeLayout(False)
        Me.Main_Frame8.PerformLayout()
        Me.Main_DioPanel.ResumeLayout(False)
        Me.Main_DioPanel.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox7.ResumeLayout(False)
        CType(Me.pictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox8.ResumeLayout(False)
        CType(Me.pictureBox34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox5.ResumeLayout(False)
        CType(Me.pictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox6.ResumeLayout(False)
        CType(Me.pictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox3.ResumeLayout(False)
        CType(Me.pictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox4.ResumeLayout(False)
        CType(Me.pictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox2.ResumeLayout(False)
        CType(Me.pictureBox00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        CType(Me.pictureBox04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox06, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

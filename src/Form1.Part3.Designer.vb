Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        'Button22
        Me.Button22.Text = "Del"
        Me.Button22.UseVisualStyleBackColor = True
        'CheckBox6
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(171, THW_TEISEIDATAUP)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(73, THW_DUP)
        Me.CheckBox6.TabIndex = 48
        Me.CheckBox6.Text = "@jarl.com"
        Me.CheckBox6.UseVisualStyleBackColor = True
        'TextBox16
        Me.TextBox16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColor = System.Drawing.Color.Black
        Me.TextBox16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox16.Location = New System.Drawing.Point(5, THW_DUP)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(160, THW_TEISEIDATAUP)
        Me.TextBox16.TabIndex = 45
        Me.TextBox16.WordWrap = False
        'TextBox17
        Me.TextBox17.BackColor = System.Drawing.Color.White
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.ForeColor = System.Drawing.Color.Black
        Me.TextBox17.Location = New System.Drawing.Point(6, THW_TEISEIDATAUP)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(168, THW_TEISEIDATAUP)
        Me.TextBox17.TabIndex = 45
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox17.WordWrap = False
        'TextBox10
        Me.TextBox10.BackColor = System.Drawing.Color.Yellow
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Black
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.Location = New System.Drawing.Point(216, 180)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(90, THW_TEISEIDATAUP)
        Me.TextBox10.TabIndex = 31
        Me.TextBox10.Text = "1296.600 MHz"
        Me.TextBox10.WordWrap = False
        'PictureBox46
        Me.PictureBox46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox46.Location = New System.Drawing.Point(THW_GetPTTON, 226)
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.Size = New System.Drawing.Size(83, 48)
        Me.PictureBox46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox46.TabIndex = 1
        Me.PictureBox46.TabStop = False
        'TextBox166
        Me.TextBox166.BackColor = System.Drawing.Color.Yellow
        Me.TextBox166.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox166.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox166.Location = New System.Drawing.Point(THW_Get_ALL, 179)
        Me.TextBox166.Name = "TextBox166"
        Me.TextBox166.Size = New System.Drawing.Size(96, THW_TEISEIDATAUP)
        Me.TextBox166.TabIndex = 317
        Me.TextBox166.Text = "2013/02/08"
        'TabControl1
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage20)
        Me.TabControl1.Controls.Add(Me.TabPage21)
        Me.TabControl1.Controls.Add(Me.TabPage32)
        Me.TabControl1.Controls.Add(Me.TabPage34)
        Me.TabControl1.Controls.Add(Me.TabPage35)
        Me.TabControl1.Controls.Add(Me.TabPage22)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(865, 8)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(400, 390)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 139
        'TabPage1
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox21)
        Me.TabPage1.Location = New System.Drawing.Point(4, 40)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(392, 346)
        Me.TabPage1.TabIndex = 7
        Me.TabPage1.Text = "QSO_Data"
        'TabPage2
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox15)
        Me.TabPage2.Controls.Add(Me.GroupBox14)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Location = New System.Drawing.Point(4, 40)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(392, 346)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "QSL_Logo1"
        'TabPage3
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.GroupBox29)
        Me.TabPage3.Controls.Add(Me.GroupBox30)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 40)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(392, 346)
        Me.TabPage3.TabIndex = 8
        Me.TabPage3.Text = "QSL_Set"
        'GroupBox29
        Me.GroupBox29.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox29.Controls.Add(Me.Button21)
        Me.GroupBox29.Controls.Add(Me.Button5)
        Me.GroupBox29.Controls.Add(Me.Button6)
        Me.GroupBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox29.Location = New System.Drawing.Point(9, 5)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(367, 62)
        Me.GroupBox29.TabIndex = 332
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "QSL-File / Load  Save"
        'Button21
        Me.Button21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button21.Location = New System.Drawing.Point(315, THW_TEISEIDATAUP)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(41, 28)
        Me.Button21.TabIndex = THW_GetSAVE
        Me.Button21.Text = "DEL"
        Me.Button21.UseVisualStyleBackColor = False
        'Button5
        Me.Button5.BackColor = System.Drawing.Color.Yellow
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(THW_PTTON, THW_TEISEIDATAUP)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(140, 29)
        Me.Button5.TabIndex = THW_Get_DX
        Me.Button5.Text = "QSL File_LOAD"
        Me.Button5.UseVisualStyleBackColor = False
        'Button6
        Me.Button6.BackColor = System.Drawing.Color.Lime
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(169, THW_TEISEIDATAUP)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(140, 29)
        Me.Button6.TabIndex = THW_GetDUP
        Me.Button6.Text = "QSL File_SAVE"
        Me.Button6.UseVisualStyleBackColor = False
        'GroupBox30
        Me.GroupBox30.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox30.Controls.Add(Me.F1_CheckBox2)
        Me.GroupBox30.Controls.Add(Me.F1_NumericUpDown3)
        Me.GroupBox30.Controls.Add(Me.F1_NumericUpDown4)
        Me.GroupBox30.Controls.Add(Me.Button67)
        Me.GroupBox30.Controls.Add(Me.Button29)
        Me.GroupBox30.Controls.Add(Me.Button30)
        Me.GroupBox30.Controls.Add(Me.Free_TextBox1)
        Me.GroupBox30.Controls.Add(Me.F1_CheckBox1)
        Me.GroupBox30.Controls.Add(Me.F1_NumericUpDown2)
        Me.GroupBox30.Controls.Add(Me.F1_NumericUpDown1)
        Me.GroupBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox30.Location = New System.Drawing.Point(9, 70)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(367, 134)
        Me.GroupBox30.TabIndex = 313
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "FreeText-1"
        'F1_CheckBox2
        Me.F1_CheckBox2.AutoSize = True
        Me.F1_CheckBox2.Location = New System.Drawing.Point(293, 48)
        Me.F1_CheckBox2.Name = "F1_CheckBox2"
        Me.F1_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.F1_CheckBox2.TabIndex = 212
        Me.F1_CheckBox2.UseVisualStyleBackColor = True
        'F1_NumericUpDown3
        Me.F1_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F1_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.F1_NumericUpDown3.Location = New System.Drawing.Point(293, 70)
        Me.F1_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F1_NumericUpDown3.Name = "F1_NumericUpDown3"
        Me.F1_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F1_NumericUpDown3.TabIndex = 210
        Me.F1_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F1_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'F1_NumericUpDown4
        Me.F1_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F1_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.F1_NumericUpDown4.Location = New System.Drawing.Point(329, 70)
        Me.F1_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F1_NumericUpDown4.Name = "F1_NumericUpDown4"
        Me.F1_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F1_NumericUpDown4.TabIndex = 211
        Me.F1_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F1_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Button67
        Me.Button67.BackColor = System.Drawing.Color.Yellow
        Me.Button67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button67.Location = New System.Drawing.Point(334, THW_Get_CALL)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(THW_PTTONOFF, 27)
        Me.Button67.TabIndex = 204
        Me.Button67.Text = "#"
        Me.Button67.UseVisualStyleBackColor = False
        'Button29
        Me.Button29.BackColor = System.Drawing.Color.Aqua
        Me.Button29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(334, THW_Get_CALL)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(THW_PTTONOFF, 27)
        Me.Button29.TabIndex = 192
        Me.Button29.Text = "#"
        Me.Button29.UseVisualStyleBackColor = False
        'Button30
        Me.Button30.BackColor = System.Drawing.Color.Lime
        Me.Button30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.Location = New System.Drawing.Point(293, THW_Get_CALL)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(40, 27)
        Me.Button30.TabIndex = THW_GetTEISEIDATAUP
        Me.Button30.Text = "Font"
        Me.Button30.UseVisualStyleBackColor = False
        'Free_TextBox1
        Me.Free_TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.Free_TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Free_TextBox1.ForeColor = System.Drawing.Color.Black
        Me.Free_TextBox1.Location = New System.Drawing.Point(6, 45)
        Me.Free_TextBox1.Multiline = True
        Me.Free_TextBox1.Name = "Free_TextBox1"
        Me.Free_TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Free_TextBox1.Size = New System.Drawing.Size(281, 82)
        Me.Free_TextBox1.TabIndex = 40
        Me.Free_TextBox1.Text = "Free Text 1"
        Me.Free_TextBox1.WordWrap = False
        'F1_CheckBox1
        Me.F1_CheckBox1.AutoSize = True
        Me.F1_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_CheckBox1.Location = New System.Drawing.Point(6, THW_DUP)
        Me.F1_CheckBox1.Name = "F1_CheckBox1"
        Me.F1_CheckBox1.Size = New System.Drawing.Size(46, THW_DUP)
        Me.F1_CheckBox1.TabIndex = 197
        Me.F1_CheckBox1.Text = "OFF"
        Me.F1_CheckBox1.UseVisualStyleBackColor = True
        'F1_NumericUpDown2
        Me.F1_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.F1_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.F1_NumericUpDown2.Location = New System.Drawing.Point(329, 70)
        Me.F1_NumericUpDown2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F1_NumericUpDown2.Name = "F1_NumericUpDown2"
        Me.F1_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F1_NumericUpDown2.TabIndex = THW_GetSPOINT
        Me.F1_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F1_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'F1_NumericUpDown1
        Me.F1_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.F1_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.F1_NumericUpDown1.Location = New System.Drawing.Point(293, 70)
        Me.F1_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F1_NumericUpDown1.Name = "F1_NumericUpDown1"
        Me.F1_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F1_NumericUpDown1.TabIndex = THW_GetSAVE
        Me.F1_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F1_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'TabPage20
        Me.TabPage20.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage20.Controls.Add(Me.TabControl2)
        Me.TabPage20.Controls.Add(Me.CheckBox11)
        Me.TabPage20.Controls.Add(Me.CheckBox24)
        Me.TabPage20.Controls.Add(Me.CheckBox25)
        Me.TabPage20.Controls.Add(Me.TabControl3)
        Me.TabPage20.Location = New System.Drawing.Point(4, 40)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(392, 346)
        Me.TabPage20.TabIndex = 9
        Me.TabPage20.Text = "Mail_MSG"
        'TabControl2
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(8, 191)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(374, 145)
        Me.TabControl2.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl2.TabIndex = 147
        'TabPage4
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.TextBox41)
        Me.TabPage4.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(366, THW_GetSPOINT)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "1"
        'TextBox41
        Me.TextBox41.AcceptsReturn = True
        Me.TextBox41.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox41.ForeColor = System.Drawing.Color.Black
        Me.TextBox41.Location = New System.Drawing.Point(3, 3)
        Me.TextBox41.MaxLength = 1000
        Me.TextBox41.Multiline = True
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox41.Size = New System.Drawing.Size(360, THW_Get_CODE)
        Me.TextBox41.TabIndex = 2
        Me.TextBox41.Text = " "
        Me.TextBox41.WordWrap = False
        'TabPage5
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.TextBox42)
        Me.TabPage5.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(366, THW_GetSPOINT)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "2"
        'TextBox42
        Me.TextBox42.AcceptsReturn = True
        Me.TextBox42.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox42.ForeColor = System.Drawing.Color.Black
        Me.TextBox42.Location = New System.Drawing.Point(3, 3)
        Me.TextBox42.MaxLength = 1000
        Me.TextBox42.Multiline = True
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox42.Size = New System.Drawing.Size(360, THW_Get_CODE)
        Me.TextBox42.TabIndex = 2
        Me.TextBox42.Text = " "
        Me.TextBox42.WordWrap = False
        'TabPage6
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.TextBox43)
        Me.TabPage6.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(366, THW_GetSPOINT)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "3"
        'TextBox43
        Me.TextBox43.AcceptsReturn = True
        Me.TextBox43.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox43.ForeColor = System.Drawing.Color.Black
        Me.TextBox43.Location = New System.Drawing.Point(3, 3)
        Me.TextBox43.MaxLength = 1000
        Me.TextBox43.Multiline = True
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox43.Size = New System.Drawing.Size(360, THW_Get_CODE)
        Me.TextBox43.TabIndex = 2
        Me.TextBox43.Text = " "
        Me.TextBox43.WordWrap = False
        'TabPage7
        Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage7.Controls.Add(Me.TextBox44)
        Me.TabPage7.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(366, THW_GetSPOINT)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "DX"
        'TextBox44
        Me.TextBox44.AcceptsReturn = True
        Me.TextBox44.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox44.ForeColor = System.Drawing.Color.Black
        Me.TextBox44.Location = New System.Drawing.Point(3, 3)
        Me.TextBox44.MaxLength = 1000
        Me.TextBox44.Multiline = True
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox44.Size = New System.Drawing.Size(360, THW_Get_CODE)
        Me.TextBox44.TabIndex = 2
        Me.TextBox44.Text = " "
        Me.TextBox44.WordWrap = False
        'CheckBox11
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox11.Location = New System.Drawing.Point(140, 172)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(64, THW_DUP)
        Me.CheckBox11.TabIndex = 157
        Me.CheckBox11.Text = "DX OFF"
        Me.CheckBox11.UseVisualStyleBackColor = True
        'CheckBox24
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox24.Location = New System.Drawing.Point(8, THW_QSL)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(90, THW_DUP)
        Me.CheckBox24.TabIndex = 189
        Me.CheckBox24.Text = "Email_MSG 1"
        Me.CheckBox24.UseVisualStyleBackColor = True
        'CheckBox25
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox25.Location = New System.Drawing.Point(THW_QTH, 172)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(90, THW_DUP)
        Me.CheckBox25.TabIndex = 190
        Me.CheckBox25.Text = "Email_MSG 2"
        Me.CheckBox25.UseVisualStyleBackColor = True
        'TabControl3
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Controls.Add(Me.TabPage9)
        Me.TabControl3.Controls.Add(Me.TabPage10)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl3.Location = New System.Drawing.Point(8, 35)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(374, 131)
        Me.TabControl3.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl3.TabIndex = 148
        'TabPage8
        Me.TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage8.Controls.Add(Me.Button10)
        Me.TabPage8.Controls.Add(Me.TextBox45)
        Me.TabPage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage8.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(366, THW_Get_MY)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "1"
        'Button10
        Me.Button10.Location = New System.Drawing.Point(323, 54)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(THW_PTTON, 25)
        Me.Button10.TabIndex = 5
        Me.Button10.Text = "X"
        Me.Button10.UseVisualStyleBackColor = True
        'TextBox45
        Me.TextBox45.AcceptsReturn = True
        Me.TextBox45.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox45.ForeColor = System.Drawing.Color.Black
        Me.TextBox45.Location = New System.Drawing.Point(3, 3)
        Me.TextBox45.MaxLength = 1000
        Me.TextBox45.Multiline = True
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox45.Size = New System.Drawing.Size(360, 95)
        Me.TextBox45.TabIndex = 4
        Me.TextBox45.Text = "あああああああああああああああああああああああああああ"
        Me.TextBox45.WordWrap = False
        'TabPage9
        Me.TabPage9.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage9.Controls.Add(Me.Button11)
        Me.TabPage9.Controls.Add(Me.TextBox46)
        Me.TabPage9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage9.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(366, THW_Get_MY)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "2"
        'Button11
        Me.Button11.Location = New System.Drawing.Point(323, 54)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(THW_PTTON, 25)
        Me.Button11.TabIndex = 6
        Me.Button11.Text = "X"
        Me.Button11.UseVisualStyleBackColor = True
        'TextBox46
        Me.TextBox46.AcceptsReturn = True
        Me.TextBox46.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox46.ForeColor = System.Drawing.Color.Black
        Me.TextBox46.Location = New System.Drawing.Point(3, 3)
        Me.TextBox46.MaxLength = 1000
        Me.TextBox46.Multiline = True
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox46.Size = New System.Drawing.Size(360, 95)
        Me.TextBox46.TabIndex = 2
        Me.TextBox46.Text = " "
        Me.TextBox46.WordWrap = False
        'TabPage10
        Me.TabPage10.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage10.Controls.Add(Me.Button19)
        Me.TabPage10.Controls.Add(Me.TextBox47)
        Me.TabPage10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage10.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(366, THW_Get_MY)
        Me.TabPage10.TabIndex = 2
        Me.TabPage10.Text = "3"
        'Button19
        Me.Button19.Location = New System.Drawing.Point(323, 54)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(THW_PTTON, 25)
        Me.Button19.TabIndex = 6
        Me.Button19.Text = "X"
        Me.Button19.UseVisualStyleBackColor = True
        'TextBox47
        Me.TextBox47.AcceptsReturn = True
        Me.TextBox47.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox47.ForeColor = System.Drawing.Color.Black
        Me.TextBox47.Location = New System.Drawing.Point(3, 3)
        Me.TextBox47.MaxLength = 1000
        Me.TextBox47.Multiline = True
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox47.Size = New System.Drawing.Size(360, 95)
        Me.TextBox47.TabIndex = 2
        Me.TextBox47.Text = " "
        Me.TextBox47.WordWrap = False
        'TabPage11
        Me.TabPage11.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage11.Controls.Add(Me.Button20)
        Me.TabPage11.Controls.Add(Me.TextBox48)
        Me.TabPage11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage11.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(366, THW_Get_MY)
        Me.TabPage11.TabIndex = 3
        Me.TabPage11.Text = "4"
        'Button20
        Me.Button20.Location = New System.Drawing.Point(323, 54)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(THW_PTTON, 25)
        Me.Button20.TabIndex = 6
        Me.Button20.Text = "X"
        Me.Button20.UseVisualStyleBackColor = True
        'TextBox48
        Me.TextBox48.AcceptsReturn = True
        Me.TextBox48.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox48.ForeColor = System.Drawing.Color.Black
        Me.TextBox48.Location = New System.Drawing.Point(3, 3)
        Me.TextBox48.MaxLength = 1000
        Me.TextBox48.Multiline = True
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox48.Size = New System.Drawing.Size(360, 95)
        Me.TextBox48.TabIndex = 2
        Me.TextBox48.Text = " "
        Me.TextBox48.WordWrap = False
        'TabPage21
        Me.TabPage21.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage21.Controls.Add(Me.GroupBox13)
        Me.TabPage21.Controls.Add(Me.GroupBox2)
        Me.TabPage21.Controls.Add(Me.GroupBox1)
        Me.TabPage21.Controls.Add(Me.GroupBox5)
        Me.TabPage21.Location = New System.Drawing.Point(4, 40)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(392, 346)
        Me.TabPage21.TabIndex = THW_QSL
        Me.TabPage21.Text = "MyCALL"
        'GroupBox13
        Me.GroupBox13.Controls.Add(Me.TextBox27)
        Me.GroupBox13.Controls.Add(Me.GL_CheckBox1)
        Me.GroupBox13.Controls.Add(Me.TextBox33)
        Me.GroupBox13.Controls.Add(Me.Label47)
        Me.GroupBox13.Controls.Add(Me.TextBox26)
        Me.GroupBox13.Controls.Add(Me.Jcc_CheckBox1)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 76)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(379, 81)
        Me.GroupBox13.TabIndex = 339
        Me.GroupBox13.TabStop = False
        'TextBox27
        Me.TextBox27.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27.ForeColor = System.Drawing.Color.Black
        Me.TextBox27.Location = New System.Drawing.Point(55, 52)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(69, THW_PTTONOFF)
        Me.TextBox27.TabIndex = 300
        'GL_CheckBox1
        Me.GL_CheckBox1.AutoSize = True
        Me.GL_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GL_CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.GL_CheckBox1.Location = New System.Drawing.Point(THW_REMARKS1, 54)
        Me.GL_CheckBox1.Name = "GL_CheckBox1"
        Me.GL_CheckBox1.Size = New System.Drawing.Size(45, THW_SPOINT)
        Me.GL_CheckBox1.TabIndex = 302
        Me.GL_CheckBox1.Text = "GL:"
        Me.GL_CheckBox1.UseVisualStyleBackColor = True
        'TextBox33
        Me.TextBox33.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox33.ForeColor = System.Drawing.Color.Black
        Me.TextBox33.Location = New System.Drawing.Point(128, THW_TEISEI)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(84, THW_PTTONOFF)
        Me.TextBox33.TabIndex = 301
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(215, THW_PTTON)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(THW_REMARKS2, THW_ALL)
        Me.Label47.TabIndex = 304
        Me.Label47.Text = "+"
        'TextBox26
        Me.TextBox26.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.ForeColor = System.Drawing.Color.Black
        Me.TextBox26.Location = New System.Drawing.Point(230, THW_TEISEIDATAUP)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(69, THW_PTTONOFF)
        Me.TextBox26.TabIndex = 299
        'Jcc_CheckBox1
        Me.Jcc_CheckBox1.AutoSize = True
        Me.Jcc_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Jcc_CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.Jcc_CheckBox1.Location = New System.Drawing.Point(THW_REMARKS1, THW_TEISEIDATAUP)
        Me.Jcc_CheckBox1.Name = "Jcc_CheckBox1"
        Me.Jcc_CheckBox1.Size = New System.Drawing.Size(THW_Get_REMARKS1, THW_SPOINT)
        Me.Jcc_CheckBox1.TabIndex = 303
        Me.Jcc_CheckBox1.Text = "JCC/JCG + No# "
        Me.Jcc_CheckBox1.UseVisualStyleBackColor = True
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.Button53)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Location = New System.Drawing.Point(221, 269)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(164, 66)
        Me.GroupBox2.TabIndex = 338
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "My QSL GET"
        'Button53
        Me.Button53.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button53.Location = New System.Drawing.Point(8, 30)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(88, 28)
        Me.Button53.TabIndex = 294
        Me.Button53.Text = "MyQSL GET"
        Me.Button53.UseVisualStyleBackColor = False
        'Button3
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(THW_Get_DATE, 30)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(52, 28)
        Me.Button3.TabIndex = 295
        Me.Button3.Text = "MyQSL"
        Me.Button3.UseVisualStyleBackColor = False
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.My_Button2)
        Me.GroupBox1.Controls.Add(Me.My_Button3)
        Me.GroupBox1.Controls.Add(Me.MyT_TextBox1)
        Me.GroupBox1.Controls.Add(Me.My_Button1)
        Me.GroupBox1.Controls.Add(Me.My_CheckBox2)
        Me.GroupBox1.Controls.Add(Me.My_CheckBox3)
        Me.GroupBox1.Controls.Add(Me.My_NumericUpDown3)
        Me.GroupBox1.Controls.Add(Me.My_NumericUpDown4)
        Me.GroupBox1.Controls.Add(Me.My_NumericUpDown2)
        Me.GroupBox1.Controls.Add(Me.My_NumericUpDown1)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(380, 62)
        Me.GroupBox1.TabIndex = 336
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "MyCALL"
        'My_Button2
        Me.My_Button2.BackColor = System.Drawing.Color.Cyan
        Me.My_Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_Button2.Location = New System.Drawing.Point(325, 16)
        Me.My_Button2.Name = "My_Button2"
        Me.My_Button2.Size = New System.Drawing.Size(40, 27)
        Me.My_Button2.TabIndex = 298
        Me.My_Button2.Text = "#"
        Me.My_Button2.UseVisualStyleBackColor = False
        'My_Button3
        Me.My_Button3.BackColor = System.Drawing.Color.Yellow
        Me.My_Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_Button3.Location = New System.Drawing.Point(324, 16)
        Me.My_Button3.Name = "My_Button3"
        Me.My_Button3.Size = New System.Drawing.Size(40, 27)
        Me.My_Button3.TabIndex = 297
        Me.My_Button3.Text = "#"
        Me.My_Button3.UseVisualStyleBackColor = False
        'MyT_TextBox1
        Me.MyT_TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MyT_TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MyT_TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyT_TextBox1.ForeColor = System.Drawing.Color.Black
        Me.MyT_TextBox1.Location = New System.Drawing.Point(48, THW_TEISEI)
        Me.MyT_TextBox1.Name = "MyT_TextBox1"
        Me.MyT_TextBox1.Size = New System.Drawing.Size(93, THW_PTTONOFF)
        Me.MyT_TextBox1.TabIndex = 41
        Me.MyT_TextBox1.Text = "MY CALL"
        Me.MyT_TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MyT_TextBox1.WordWrap = False
        'My_Button1
        Me.My_Button1.BackColor = System.Drawing.Color.Lime
        Me.My_Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_Button1.Location = New System.Drawing.Point(279, 16)
        Me.My_Button1.Name = "My_Button1"
        Me.My_Button1.Size = New System.Drawing.Size(40, 27)
        Me.My_Button1.TabIndex = 296
        Me.My_Button1.Text = "Font"
        Me.My_Button1.UseVisualStyleBackColor = False
        'My_CheckBox2
        Me.My_CheckBox2.AutoSize = True
        Me.My_CheckBox2.Location = New System.Drawing.Point(186, THW_PTTONOFF)
        Me.My_CheckBox2.Name = "My_CheckBox2"
        Me.My_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.My_CheckBox2.TabIndex = 209
        Me.My_CheckBox2.UseVisualStyleBackColor = True
        'My_CheckBox3
        Me.My_CheckBox3.AutoSize = True
        Me.My_CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_CheckBox3.Location = New System.Drawing.Point(8, THW_PTTONOFF)
        Me.My_CheckBox3.Name = "My_CheckBox3"
        Me.My_CheckBox3.Size = New System.Drawing.Size(43, THW_TEISEI)
        Me.My_CheckBox3.TabIndex = 203
        Me.My_CheckBox3.Text = "de"
        Me.My_CheckBox3.UseVisualStyleBackColor = True
        'My_NumericUpDown3
        Me.My_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.My_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.My_NumericUpDown3.Location = New System.Drawing.Point(204, THW_SAVE)
        Me.My_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.My_NumericUpDown3.Name = "My_NumericUpDown3"
        Me.My_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.My_NumericUpDown3.TabIndex = 207
        Me.My_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.My_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'My_NumericUpDown4
        Me.My_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.My_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.My_NumericUpDown4.Location = New System.Drawing.Point(240, THW_SAVE)
        Me.My_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.My_NumericUpDown4.Name = "My_NumericUpDown4"
        Me.My_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.My_NumericUpDown4.TabIndex = 208
        Me.My_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.My_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'My_NumericUpDown2
        Me.My_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.My_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.My_NumericUpDown2.Location = New System.Drawing.Point(240, THW_SAVE)
        Me.My_NumericUpDown2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.My_NumericUpDown2.Name = "My_NumericUpDown2"
        Me.My_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.My_NumericUpDown2.TabIndex = THW_GetPTTONOFF
        Me.My_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.My_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'My_NumericUpDown1
        Me.My_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.My_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.My_NumericUpDown1.Location = New System.Drawing.Point(204, THW_SAVE)
        Me.My_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.My_NumericUpDown1.Name = "My_NumericUpDown1"
        Me.My_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.My_NumericUpDown1.TabIndex = THW_GetTEISEIDATAUP
        Me.My_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.My_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'GroupBox5
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.Button7)
        Me.GroupBox5.Controls.Add(Me.Button2)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox5.Location = New System.Drawing.Point(THW_REMARKS1, 248)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(169, 87)
        Me.GroupBox5.TabIndex = 296
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "QSLp CH/Del"
        'Button7
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(7, THW_PTTONOFF)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(73, 50)
        Me.Button7.TabIndex = 187
        Me.Button7.Text = "QSLp_CH"
        Me.Button7.UseVisualStyleBackColor = True
        'Button2
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(86, 37)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(69, 35)
        Me.Button2.TabIndex = 186
        Me.Button2.Text = "QSLp_Del"
        Me.Button2.UseVisualStyleBackColor = False
        'TabPage32
        Me.TabPage32.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage32.Controls.Add(Me.GroupBox45)
        Me.TabPage32.Controls.Add(Me.GroupBox46)
        Me.TabPage32.Location = New System.Drawing.Point(4, 40)
        Me.TabPage32.Name = "TabPage32"
        Me.TabPage32.Size = New System.Drawing.Size(392, 346)
        Me.TabPage32.TabIndex = THW_NAME
        Me.TabPage32.Text = "RIG / QTH"
        'GroupBox45
        Me.GroupBox45.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox45.Controls.Add(Me.Button70)
        Me.GroupBox45.Controls.Add(Me.Qth_CheckBox2)
        Me.GroupBox45.Controls.Add(Me.Qth_NumericUpDown3)
        Me.GroupBox45.Controls.Add(Me.Qth_NumericUpDown4)
        Me.GroupBox45.Controls.Add(Me.Button58)
        Me.GroupBox45.Controls.Add(Me.TabControl5)
        Me.GroupBox45.Controls.Add(Me.TextBox116)
        Me.GroupBox45.Controls.Add(Me.Qth_CheckBox1)
        Me.GroupBox45.Controls.Add(Me.Button60)
        Me.GroupBox45.Controls.Add(Me.Qth_CheckBox3)
        Me.GroupBox45.Controls.Add(Me.Qth_NumericUpDown1)
        Me.GroupBox45.Controls.Add(Me.Qth_NumericUpDown2)
        Me.GroupBox45.Location = New System.Drawing.Point(4, 205)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(383, 135)
        Me.GroupBox45.TabIndex = 310
        Me.GroupBox45.TabStop = False
        'Button70
        Me.Button70.BackColor = System.Drawing.Color.Yellow
        Me.Button70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button70.Location = New System.Drawing.Point(335, THW_REMARKS1)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(40, 27)
        Me.Button70.TabIndex = 345
        Me.Button70.Text = "#"
        Me.Button70.UseVisualStyleBackColor = False
        'Qth_CheckBox2
        Me.Qth_CheckBox2.AutoSize = True
        Me.Qth_CheckBox2.Location = New System.Drawing.Point(196, 27)
        Me.Qth_CheckBox2.Name = "Qth_CheckBox2"
        Me.Qth_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Qth_CheckBox2.TabIndex = 344
        Me.Qth_CheckBox2.UseVisualStyleBackColor = True
        'Qth_NumericUpDown3
        Me.Qth_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Qth_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.Qth_NumericUpDown3.Location = New System.Drawing.Point(214, THW_TEISEI)
        Me.Qth_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Qth_NumericUpDown3.Name = "Qth_NumericUpDown3"
        Me.Qth_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Qth_NumericUpDown3.TabIndex = 342
        Me.Qth_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Qth_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Qth_NumericUpDown4
        Me.Qth_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Qth_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.Qth_NumericUpDown4.Location = New System.Drawing.Point(250, THW_TEISEI)
        Me.Qth_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Qth_NumericUpDown4.Name = "Qth_NumericUpDown4"
        Me.Qth_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Qth_NumericUpDown4.TabIndex = 343
        Me.Qth_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Qth_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Button58
        Me.Button58.BackColor = System.Drawing.Color.Lime
        Me.Button58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button58.Location = New System.Drawing.Point(289, THW_REMARKS1)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(40, 27)
        Me.Button58.TabIndex = 306
        Me.Button58.Text = "Font"
        Me.Button58.UseVisualStyleBackColor = False
        'TextBox116
        Me.TextBox116.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox116.ForeColor = System.Drawing.Color.Black
        Me.TextBox116.Location = New System.Drawing.Point(25, THW_REMARKS1)
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New System.Drawing.Size(77, THW_TEISEI)
        Me.TextBox116.TabIndex = 291
        Me.TextBox116.Text = "QTH/QRA -"
        'Qth_CheckBox1
        Me.Qth_CheckBox1.AutoSize = True
        Me.Qth_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_CheckBox1.Location = New System.Drawing.Point(7, 16)
        Me.Qth_CheckBox1.Name = "Qth_CheckBox1"
        Me.Qth_CheckBox1.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Qth_CheckBox1.TabIndex = 193
        Me.Qth_CheckBox1.UseVisualStyleBackColor = True
        'Button60
        Me.Button60.BackColor = System.Drawing.Color.Aqua
        Me.Button60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button60.Location = New System.Drawing.Point(335, THW_REMARKS1)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(40, 27)
        Me.Button60.TabIndex = 310
        Me.Button60.Text = "#"
        Me.Button60.UseVisualStyleBackColor = False
        'Qth_CheckBox3
        Me.Qth_CheckBox3.AutoSize = True
        Me.Qth_CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_CheckBox3.Location = New System.Drawing.Point(THW_Get_CODE, THW_ALL)
        Me.Qth_CheckBox3.Name = "Qth_CheckBox3"
        Me.Qth_CheckBox3.Size = New System.Drawing.Size(70, THW_DUP)
        Me.Qth_CheckBox3.TabIndex = 294
        Me.Qth_CheckBox3.Text = "DX - OFF"
        Me.Qth_CheckBox3.UseVisualStyleBackColor = True
        'Qth_NumericUpDown1
        Me.Qth_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.Qth_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Qth_NumericUpDown1.Location = New System.Drawing.Point(214, THW_TEISEI)
        Me.Qth_NumericUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Qth_NumericUpDown1.Name = "Qth_NumericUpDown1"
        Me.Qth_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Qth_NumericUpDown1.TabIndex = 300
        Me.Qth_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Qth_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Qth_NumericUpDown2
        Me.Qth_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.Qth_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.Qth_NumericUpDown2.Location = New System.Drawing.Point(250, THW_TEISEI)
        Me.Qth_NumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Qth_NumericUpDown2.Name = "Qth_NumericUpDown2"
        Me.Qth_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Qth_NumericUpDown2.TabIndex = 301
        Me.Qth_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Qth_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'GroupBox46
        Me.GroupBox46.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox46.Controls.Add(Me.TextBox9)
        Me.GroupBox46.Controls.Add(Me.Button69)
        Me.GroupBox46.Controls.Add(Me.Rig_CheckBox2)
        Me.GroupBox46.Controls.Add(Me.Rig_NumericUpDown3)
        Me.GroupBox46.Controls.Add(Me.Rig_NumericUpDown4)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig7A)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig6A)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig5A)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig4A)
        Me.GroupBox46.Controls.Add(Me.TabControl4)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig3A)
        Me.GroupBox46.Controls.Add(Me.TextBox114)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig2A)
        Me.GroupBox46.Controls.Add(Me.Button59)
        Me.GroupBox46.Controls.Add(Me.Rig_CheckBox1)
        Me.GroupBox46.Controls.Add(Me.Rig_CheckBox3)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig1A)
        Me.GroupBox46.Controls.Add(Me.Button57)
        Me.GroupBox46.Controls.Add(Me.Rig_NumericUpDown2)
        Me.GroupBox46.Controls.Add(Me.Rig_NumericUpDown1)
        Me.GroupBox46.Location = New System.Drawing.Point(4, 1)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(383, 205)
        Me.GroupBox46.TabIndex = 311
        Me.GroupBox46.TabStop = False
        'TextBox9
        Me.TextBox9.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.Black
        Me.TextBox9.Location = New System.Drawing.Point(324, THW_TEISEIDATAUP)
        Me.TextBox9.MaxLength = THW_Get_CALL
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox9.Size = New System.Drawing.Size(45, 43)
        Me.TextBox9.TabIndex = 343
        Me.TextBox9.Visible = False
        Me.TextBox9.WordWrap = False
        'Button69
        Me.Button69.BackColor = System.Drawing.Color.Yellow
        Me.Button69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button69.Location = New System.Drawing.Point(335, 130)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(40, 27)
        Me.Button69.TabIndex = 342
        Me.Button69.Text = "#"
        Me.Button69.UseVisualStyleBackColor = False
        'Rig_CheckBox2
        Me.Rig_CheckBox2.AutoSize = True
        Me.Rig_CheckBox2.Location = New System.Drawing.Point(290, 95)
        Me.Rig_CheckBox2.Name = "Rig_CheckBox2"
        Me.Rig_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Rig_CheckBox2.TabIndex = 341
        Me.Rig_CheckBox2.UseVisualStyleBackColor = True
        'Rig_NumericUpDown3
        Me.Rig_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rig_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
#End Region
End Class

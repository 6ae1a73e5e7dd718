Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.TabPage19.Size = New System.Drawing.Size(369, 65)
        Me.TabPage19.TabIndex = 3
        Me.TabPage19.Text = "  DX"
        '
        'TextBox57
        '
        Me.TextBox57.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox57.ForeColor = System.Drawing.Color.Black
        Me.TextBox57.Location = New System.Drawing.Point(2, 2)
        Me.TextBox57.MaxLength = 500
        Me.TextBox57.Multiline = True
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox57.Size = New System.Drawing.Size(364, 60)
        Me.TextBox57.TabIndex = 126
        Me.TextBox57.WordWrap = False
        '
        'P3_CheckBox1
        '
        Me.P3_CheckBox1.AutoSize = True
        Me.P3_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P3_CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.P3_CheckBox1.Location = New System.Drawing.Point(347, 276)
        Me.P3_CheckBox1.Name = "P3_CheckBox1"
        Me.P3_CheckBox1.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.P3_CheckBox1.TabIndex = 151
        Me.P3_CheckBox1.UseVisualStyleBackColor = True
        '
        'P2_CheckBox1
        '
        Me.P2_CheckBox1.AutoSize = True
        Me.P2_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P2_CheckBox1.Location = New System.Drawing.Point(335, 236)
        Me.P2_CheckBox1.Name = "P2_CheckBox1"
        Me.P2_CheckBox1.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.P2_CheckBox1.TabIndex = 150
        Me.P2_CheckBox1.UseVisualStyleBackColor = True
        '
        'ALL_CheckBox2
        '
        Me.ALL_CheckBox2.AutoSize = True
        Me.ALL_CheckBox2.Location = New System.Drawing.Point(262, 33)
        Me.ALL_CheckBox2.Name = "ALL_CheckBox2"
        Me.ALL_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.ALL_CheckBox2.TabIndex = 218
        Me.ALL_CheckBox2.UseVisualStyleBackColor = True
        '
        'ALL_NumericUpDown3
        '
        Me.ALL_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ALL_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ALL_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.ALL_NumericUpDown3.Location = New System.Drawing.Point(282, 26)
        Me.ALL_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ALL_NumericUpDown3.Name = "ALL_NumericUpDown3"
        Me.ALL_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.ALL_NumericUpDown3.TabIndex = 216
        Me.ALL_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ALL_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ALL_NumericUpDown4
        '
        Me.ALL_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ALL_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ALL_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.ALL_NumericUpDown4.Location = New System.Drawing.Point(316, 26)
        Me.ALL_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ALL_NumericUpDown4.Name = "ALL_NumericUpDown4"
        Me.ALL_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.ALL_NumericUpDown4.TabIndex = 217
        Me.ALL_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ALL_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button65
        '
        Me.Button65.BackColor = System.Drawing.Color.Yellow
        Me.Button65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button65.Location = New System.Drawing.Point(306, 73)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(40, 27)
        Me.Button65.TabIndex = 209
        Me.Button65.Text = "#"
        Me.Button65.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.Lime
        Me.Button27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.Location = New System.Drawing.Point(263, 72)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(40, 27)
        Me.Button27.TabIndex = 198
        Me.Button27.Text = "Font"
        Me.Button27.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.Color.Aqua
        Me.Button26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.Location = New System.Drawing.Point(306, 72)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(40, 27)
        Me.Button26.TabIndex = 197
        Me.Button26.Text = "#"
        Me.Button26.UseVisualStyleBackColor = False
        '
        'ALL_NumericUpDown2
        '
        Me.ALL_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.ALL_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ALL_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.ALL_NumericUpDown2.Location = New System.Drawing.Point(316, 26)
        Me.ALL_NumericUpDown2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ALL_NumericUpDown2.Name = "ALL_NumericUpDown2"
        Me.ALL_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.ALL_NumericUpDown2.TabIndex = THW_GetTEISEI
        Me.ALL_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ALL_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ALL_NumericUpDown1
        '
        Me.ALL_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.ALL_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ALL_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.ALL_NumericUpDown1.Location = New System.Drawing.Point(282, 26)
        Me.ALL_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ALL_NumericUpDown1.Name = "ALL_NumericUpDown1"
        Me.ALL_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.ALL_NumericUpDown1.TabIndex = THW_GetSPOINT
        Me.ALL_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ALL_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.PictureBox19)
        Me.GroupBox3.Controls.Add(Me.PictureBox18)
        Me.GroupBox3.Controls.Add(Me.CheckBox14)
        Me.GroupBox3.Controls.Add(Me.CheckBox13)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(9, 210)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(367, 128)
        Me.GroupBox3.TabIndex = 198
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "QSL"
        '
        'PictureBox19
        '
        Me.PictureBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox19.Location = New System.Drawing.Point(169, 40)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(58, 78)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox19.TabIndex = 180
        Me.PictureBox19.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox18.Location = New System.Drawing.Point(35, 49)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(82, 58)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox18.TabIndex = 179
        Me.PictureBox18.TabStop = False
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox14.Location = New System.Drawing.Point(173, THW_ALL)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(68, THW_TEISEI)
        Me.CheckBox14.TabIndex = 176
        Me.CheckBox14.Text = "縦QSL"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13.Location = New System.Drawing.Point(35, THW_PTTON)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(68, THW_TEISEI)
        Me.CheckBox13.TabIndex = 175
        Me.CheckBox13.Text = "横QSL"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Cyan
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(266, THW_Get_DATE)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(THW_Get_PORTABLE, THW_DUP)
        Me.CheckBox1.TabIndex = 280
        Me.CheckBox1.Text = "強制ＱＳＬ発行"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.Location = New System.Drawing.Point(194, THW_Get_CALL)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(55, THW_SPOINT)
        Me.CheckBox7.TabIndex = 291
        Me.CheckBox7.Text = "JARL"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox14.Controls.Add(Me.Ur_CheckBox2)
        Me.GroupBox14.Controls.Add(Me.Ur_NumericUpDown3)
        Me.GroupBox14.Controls.Add(Me.Ur_NumericUpDown4)
        Me.GroupBox14.Controls.Add(Me.Button34)
        Me.GroupBox14.Controls.Add(Me.Ur_NumericUpDown2)
        Me.GroupBox14.Controls.Add(Me.Ur_NumericUpDown1)
        Me.GroupBox14.Controls.Add(Me.Ur_CheckBox3)
        Me.GroupBox14.Controls.Add(Me.Ur_CheckBox1)
        Me.GroupBox14.Controls.Add(Me.Button17)
        Me.GroupBox14.Controls.Add(Me.Button15)
        Me.GroupBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox14.Location = New System.Drawing.Point(THW_QSL, 7)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(364, 79)
        Me.GroupBox14.TabIndex = 147
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "UrCALL"
        '
        'Ur_CheckBox2
        '
        Me.Ur_CheckBox2.AutoSize = True
        Me.Ur_CheckBox2.Location = New System.Drawing.Point(165, 48)
        Me.Ur_CheckBox2.Name = "Ur_CheckBox2"
        Me.Ur_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Ur_CheckBox2.TabIndex = 212
        Me.Ur_CheckBox2.UseVisualStyleBackColor = True
        '
        'Ur_NumericUpDown3
        '
        Me.Ur_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ur_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.Ur_NumericUpDown3.Location = New System.Drawing.Point(186, 41)
        Me.Ur_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Ur_NumericUpDown3.Name = "Ur_NumericUpDown3"
        Me.Ur_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Ur_NumericUpDown3.TabIndex = 210
        Me.Ur_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ur_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Ur_NumericUpDown4
        '
        Me.Ur_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ur_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.Ur_NumericUpDown4.Location = New System.Drawing.Point(222, 41)
        Me.Ur_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Ur_NumericUpDown4.Name = "Ur_NumericUpDown4"
        Me.Ur_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Ur_NumericUpDown4.TabIndex = 211
        Me.Ur_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ur_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button34
        '
        Me.Button34.BackColor = System.Drawing.Color.Yellow
        Me.Button34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.Location = New System.Drawing.Point(302, 38)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(40, 27)
        Me.Button34.TabIndex = 206
        Me.Button34.Text = "#"
        Me.Button34.UseVisualStyleBackColor = False
        '
        'Ur_NumericUpDown2
        '
        Me.Ur_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.Ur_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.Ur_NumericUpDown2.Location = New System.Drawing.Point(222, 41)
        Me.Ur_NumericUpDown2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Ur_NumericUpDown2.Name = "Ur_NumericUpDown2"
        Me.Ur_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Ur_NumericUpDown2.TabIndex = THW_GetPTTONOFF
        Me.Ur_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ur_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Ur_NumericUpDown1
        '
        Me.Ur_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.Ur_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Ur_NumericUpDown1.Location = New System.Drawing.Point(186, 41)
        Me.Ur_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Ur_NumericUpDown1.Name = "Ur_NumericUpDown1"
        Me.Ur_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Ur_NumericUpDown1.TabIndex = THW_GetTEISEIDATAUP
        Me.Ur_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ur_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Ur_CheckBox3
        '
        Me.Ur_CheckBox3.AutoSize = True
        Me.Ur_CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_CheckBox3.Location = New System.Drawing.Point(97, 16)
        Me.Ur_CheckBox3.Name = "Ur_CheckBox3"
        Me.Ur_CheckBox3.Size = New System.Drawing.Size(93, THW_TEISEI)
        Me.Ur_CheckBox3.TabIndex = 205
        Me.Ur_CheckBox3.Text = "To UrCALL"
        Me.Ur_CheckBox3.UseVisualStyleBackColor = True
        '
        'Ur_CheckBox1
        '
        Me.Ur_CheckBox1.AutoSize = True
        Me.Ur_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_CheckBox1.Location = New System.Drawing.Point(7, THW_TEISEIDATAUP)
        Me.Ur_CheckBox1.Name = "Ur_CheckBox1"
        Me.Ur_CheckBox1.Size = New System.Drawing.Size(46, THW_DUP)
        Me.Ur_CheckBox1.TabIndex = 204
        Me.Ur_CheckBox1.Text = "OFF"
        Me.Ur_CheckBox1.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Aqua
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(302, 38)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(40, 27)
        Me.Button17.TabIndex = 193
        Me.Button17.Text = "#"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Lime
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(260, 38)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(40, 27)
        Me.Button15.TabIndex = 146
        Me.Button15.Text = "Font"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox20.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.ForeColor = System.Drawing.Color.Black
        Me.TextBox20.Location = New System.Drawing.Point(603, 126)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(76, THW_TEISEI)
        Me.TextBox20.TabIndex = 144
        Me.TextBox20.Text = "UR CALL"
        Me.TextBox20.WordWrap = False
        '
        'Button64
        '
        Me.Button64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button64.Location = New System.Drawing.Point(16, 52)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(45, THW_PTTONOFF)
        Me.Button64.TabIndex = 285
        Me.Button64.Text = "Color"
        Me.Button64.UseVisualStyleBackColor = True
        '
        'TextBox162
        '
        Me.TextBox162.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox162.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox162.ForeColor = System.Drawing.Color.Black
        Me.TextBox162.Location = New System.Drawing.Point(67, 52)
        Me.TextBox162.Name = "TextBox162"
        Me.TextBox162.ReadOnly = True
        Me.TextBox162.Size = New System.Drawing.Size(THW_TEISEI, THW_TEISEIDATAUP)
        Me.TextBox162.TabIndex = 278
        Me.TextBox162.Text = "2"
        Me.TextBox162.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button43
        '
        Me.Button43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button43.Location = New System.Drawing.Point(91, 78)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(45, THW_PTTONOFF)
        Me.Button43.TabIndex = 277
        Me.Button43.Text = "Slim"
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button42.Location = New System.Drawing.Point(90, 50)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(46, THW_PTTONOFF)
        Me.Button42.TabIndex = 276
        Me.Button42.Text = "Big"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'TextBox213
        '
        Me.TextBox213.BackColor = System.Drawing.Color.White
        Me.TextBox213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox213.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox213.ForeColor = System.Drawing.Color.Black
        Me.TextBox213.Location = New System.Drawing.Point(92, 36)
        Me.TextBox213.Name = "TextBox213"
        Me.TextBox213.ReadOnly = True
        Me.TextBox213.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEIDATAUP)
        Me.TextBox213.TabIndex = 286
        Me.TextBox213.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(682, 215)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(49, THW_DUP)
        Me.CheckBox29.TabIndex = 180
        Me.CheckBox29.Text = "BMP"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(682, 237)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(46, THW_DUP)
        Me.CheckBox28.TabIndex = 179
        Me.CheckBox28.Text = "JPG"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox15.Controls.Add(Me.RadioButton3)
        Me.GroupBox15.Controls.Add(Me.RadioButton2)
        Me.GroupBox15.Controls.Add(Me.RadioButton1)
        Me.GroupBox15.Controls.Add(Me.Button71)
        Me.GroupBox15.Controls.Add(Me.Button55)
        Me.GroupBox15.Controls.Add(Me.Rem_NumericUpDown4)
        Me.GroupBox15.Controls.Add(Me.Button56)
        Me.GroupBox15.Controls.Add(Me.Rem_NumericUpDown3)
        Me.GroupBox15.Controls.Add(Me.Rem_NumericUpDown2)
        Me.GroupBox15.Controls.Add(Me.Rem_NumericUpDown1)
        Me.GroupBox15.Controls.Add(Me.Rem_CheckBox2)
        Me.GroupBox15.Controls.Add(Me.Rem_CheckBox1)
        Me.GroupBox15.Controls.Add(Me.TextBox15)
        Me.GroupBox15.Controls.Add(Me.TextBox118)
        Me.GroupBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox15.Location = New System.Drawing.Point(THW_QSL, 183)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(367, 153)
        Me.GroupBox15.TabIndex = 148
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Remarks"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(196, 90)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(54, THW_DUP)
        Me.RadioButton3.TabIndex = 351
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "HamX"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(137, 90)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(53, THW_DUP)
        Me.RadioButton2.TabIndex = 350
        Me.RadioButton2.Text = "Ham2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(78, 90)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(53, THW_DUP)
        Me.RadioButton1.TabIndex = 349
        Me.RadioButton1.Text = "Ham1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button71
        '
        Me.Button71.BackColor = System.Drawing.Color.Yellow
        Me.Button71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button71.Location = New System.Drawing.Point(304, THW_GetSPOINT)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(40, 25)
        Me.Button71.TabIndex = 348
        Me.Button71.Text = "#"
        Me.Button71.UseVisualStyleBackColor = False
        '
        'Button55
        '
        Me.Button55.BackColor = System.Drawing.Color.Aqua
        Me.Button55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button55.Location = New System.Drawing.Point(304, THW_GetSPOINT)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(40, 25)
        Me.Button55.TabIndex = 209
        Me.Button55.Text = "#"
        Me.Button55.UseVisualStyleBackColor = False
        '
        'Rem_NumericUpDown4
        '
        Me.Rem_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rem_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.Rem_NumericUpDown4.Location = New System.Drawing.Point(222, THW_GetTEISEI)
        Me.Rem_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Rem_NumericUpDown4.Name = "Rem_NumericUpDown4"
        Me.Rem_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rem_NumericUpDown4.TabIndex = 346
        Me.Rem_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rem_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button56
        '
        Me.Button56.BackColor = System.Drawing.Color.Lime
        Me.Button56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button56.Location = New System.Drawing.Point(262, THW_GetSPOINT)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(40, 25)
        Me.Button56.TabIndex = 208
        Me.Button56.Text = "Font"
        Me.Button56.UseVisualStyleBackColor = False
        '
        'Rem_NumericUpDown3
        '
        Me.Rem_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rem_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.Rem_NumericUpDown3.Location = New System.Drawing.Point(186, THW_GetTEISEI)
        Me.Rem_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Rem_NumericUpDown3.Name = "Rem_NumericUpDown3"
        Me.Rem_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rem_NumericUpDown3.TabIndex = 345
        Me.Rem_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rem_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Rem_NumericUpDown2
        '
        Me.Rem_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.Rem_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.Rem_NumericUpDown2.Location = New System.Drawing.Point(222, THW_GetTEISEI)
        Me.Rem_NumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Rem_NumericUpDown2.Name = "Rem_NumericUpDown2"
        Me.Rem_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rem_NumericUpDown2.TabIndex = 205
        Me.Rem_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rem_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Rem_NumericUpDown1
        '
        Me.Rem_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.Rem_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Rem_NumericUpDown1.Location = New System.Drawing.Point(186, THW_GetTEISEI)
        Me.Rem_NumericUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Rem_NumericUpDown1.Name = "Rem_NumericUpDown1"
        Me.Rem_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rem_NumericUpDown1.TabIndex = 204
        Me.Rem_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rem_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Rem_CheckBox2
        '
        Me.Rem_CheckBox2.AutoSize = True
        Me.Rem_CheckBox2.Location = New System.Drawing.Point(166, 127)
        Me.Rem_CheckBox2.Name = "Rem_CheckBox2"
        Me.Rem_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Rem_CheckBox2.TabIndex = 347
        Me.Rem_CheckBox2.UseVisualStyleBackColor = True
        '
        'Rem_CheckBox1
        '
        Me.Rem_CheckBox1.AutoSize = True
        Me.Rem_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_CheckBox1.Location = New System.Drawing.Point(9, THW_TEISEI)
        Me.Rem_CheckBox1.Name = "Rem_CheckBox1"
        Me.Rem_CheckBox1.Size = New System.Drawing.Size(46, THW_DUP)
        Me.Rem_CheckBox1.TabIndex = 1
        Me.Rem_CheckBox1.Text = "OFF"
        Me.Rem_CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.ForeColor = System.Drawing.Color.Black
        Me.TextBox15.Location = New System.Drawing.Point(71, 51)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(271, THW_PTTONOFF)
        Me.TextBox15.TabIndex = 0
        Me.TextBox15.Text = "Tnx FB QSO"
        Me.TextBox15.WordWrap = False
        '
        'TextBox118
        '
        Me.TextBox118.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox118.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox118.ForeColor = System.Drawing.Color.Black
        Me.TextBox118.Location = New System.Drawing.Point(71, THW_DUP)
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New System.Drawing.Size(290, THW_PTTONOFF)
        Me.TextBox118.TabIndex = THW_PTTONOFF
        Me.TextBox118.Text = "Remarks"
        Me.TextBox118.WordWrap = False
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(8, WM_COPYDATA)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.TextBox29.TabIndex = 41
        Me.TextBox29.Text = "CALRARIO"
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox21.Controls.Add(Me.GroupBox8)
        Me.GroupBox21.Controls.Add(Me.TextBox4)
        Me.GroupBox21.Controls.Add(Me.Button14)
        Me.GroupBox21.Controls.Add(Me.TextBox100)
        Me.GroupBox21.Controls.Add(Me.TextBox5)
        Me.GroupBox21.Controls.Add(Me.TextBox102)
        Me.GroupBox21.Controls.Add(Me.ALL_CheckBox2)
        Me.GroupBox21.Controls.Add(Me.TextBox6)
        Me.GroupBox21.Controls.Add(Me.Button36)
        Me.GroupBox21.Controls.Add(Me.ALL_NumericUpDown3)
        Me.GroupBox21.Controls.Add(Me.TextBox104)
        Me.GroupBox21.Controls.Add(Me.Button65)
        Me.GroupBox21.Controls.Add(Me.TextBox7)
        Me.GroupBox21.Controls.Add(Me.ALL_NumericUpDown4)
        Me.GroupBox21.Controls.Add(Me.TextBox106)
        Me.GroupBox21.Controls.Add(Me.Button27)
        Me.GroupBox21.Controls.Add(Me.Button26)
        Me.GroupBox21.Controls.Add(Me.TextBox8)
        Me.GroupBox21.Controls.Add(Me.TextBox110)
        Me.GroupBox21.Controls.Add(Me.ALL_NumericUpDown2)
        Me.GroupBox21.Controls.Add(Me.TextBox11)
        Me.GroupBox21.Controls.Add(Me.ALL_NumericUpDown1)
        Me.GroupBox21.Controls.Add(Me.TextBox112)
        Me.GroupBox21.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(372, 326)
        Me.GroupBox21.TabIndex = 331
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "QSO Data"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox8.Controls.Add(Me.ComboBox3)
        Me.GroupBox8.Controls.Add(Me.Button42)
        Me.GroupBox8.Controls.Add(Me.Button64)
        Me.GroupBox8.Controls.Add(Me.TextBox162)
        Me.GroupBox8.Controls.Add(Me.Button43)
        Me.GroupBox8.Location = New System.Drawing.Point(39, 204)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(150, THW_Get_GL)
        Me.GroupBox8.TabIndex = 330
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Auto QSL-Disp"
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ComboBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(16, THW_SPOINT)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(THW_Get_DX, 26)
        Me.ComboBox3.TabIndex = 286
        Me.ComboBox3.Text = "Type A"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Yellow
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox4.Location = New System.Drawing.Point(81, 142)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(THW_Get_CODE, THW_TEISEIDATAUP)
        Me.TextBox4.TabIndex = 379
        Me.TextBox4.Text = "1296.600 MHz"
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(195, 141)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(THW_TEISEI, THW_PTTONOFF)
        Me.Button14.TabIndex = 275
        Me.Button14.Text = "M"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'TextBox100
        '
        Me.TextBox100.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox100.ForeColor = System.Drawing.Color.Black
        Me.TextBox100.Location = New System.Drawing.Point(16, 26)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(60, THW_TEISEIDATAUP)
        Me.TextBox100.TabIndex = THW_QSL
        Me.TextBox100.Text = "ToRadio"
        Me.TextBox100.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox100.WordWrap = False
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.Yellow
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Black
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox5.Location = New System.Drawing.Point(81, 26)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(THW_Get_CODE, THW_TEISEIDATAUP)
        Me.TextBox5.TabIndex = 43
        Me.TextBox5.Text = "URCALL"
        Me.TextBox5.WordWrap = False
        '
        'TextBox102
        '
        Me.TextBox102.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox102.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox102.ForeColor = System.Drawing.Color.Black
        Me.TextBox102.Location = New System.Drawing.Point(16, 53)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(60, THW_TEISEIDATAUP)
        Me.TextBox102.TabIndex = 0
        Me.TextBox102.Text = "DATE"
        Me.TextBox102.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox102.WordWrap = False
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.Yellow
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Black
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox6.Location = New System.Drawing.Point(81, 54)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(THW_Get_CODE, THW_TEISEIDATAUP)
        Me.TextBox6.TabIndex = 26
        Me.TextBox6.Text = "2013/02/08"
        Me.TextBox6.WordWrap = False
        '
        'Button36
        '
        Me.Button36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(195, 53)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(THW_TEISEI, THW_PTTONOFF)
        Me.Button36.TabIndex = 274
        Me.Button36.Text = "A"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'TextBox104
        '
        Me.TextBox104.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox104.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox104.ForeColor = System.Drawing.Color.Black
        Me.TextBox104.Location = New System.Drawing.Point(16, 82)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(60, THW_TEISEIDATAUP)
        Me.TextBox104.TabIndex = 2
        Me.TextBox104.Text = "TIME"
        Me.TextBox104.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox104.WordWrap = False
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.Yellow
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Black
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox7.Location = New System.Drawing.Point(81, 83)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(THW_Get_CODE, THW_TEISEIDATAUP)
        Me.TextBox7.TabIndex = 27
        Me.TextBox7.Text = "23:59 JST"
        Me.TextBox7.WordWrap = False
        '
        'TextBox106
        '
        Me.TextBox106.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox106.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox106.ForeColor = System.Drawing.Color.Black
        Me.TextBox106.Location = New System.Drawing.Point(16, THW_Get_QTH)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(60, THW_TEISEIDATAUP)
        Me.TextBox106.TabIndex = 4
        Me.TextBox106.Text = "UR Sigs"
        Me.TextBox106.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox106.WordWrap = False
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.Yellow
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.Black
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox8.Location = New System.Drawing.Point(81, THW_Get_REMARKS1)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(THW_Get_CODE, THW_TEISEIDATAUP)
        Me.TextBox8.TabIndex = 25
        Me.TextBox8.Text = "-15 dB"
        Me.TextBox8.WordWrap = False
        '
        'TextBox110
        '
        Me.TextBox110.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox110.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox110.ForeColor = System.Drawing.Color.Black
        Me.TextBox110.Location = New System.Drawing.Point(16, 141)
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(60, THW_TEISEIDATAUP)
        Me.TextBox110.TabIndex = 8
        Me.TextBox110.Text = "BAND"
        Me.TextBox110.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox110.WordWrap = False
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.Yellow
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Black
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox11.Location = New System.Drawing.Point(81, 170)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(THW_Get_CODE, THW_TEISEIDATAUP)
        Me.TextBox11.TabIndex = THW_PTTON
        Me.TextBox11.Text = "JT65A"
        Me.TextBox11.WordWrap = False
        '
        'TextBox112
        '
        Me.TextBox112.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox112.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox112.ForeColor = System.Drawing.Color.Black
        Me.TextBox112.Location = New System.Drawing.Point(16, 170)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New System.Drawing.Size(60, THW_TEISEIDATAUP)
        Me.TextBox112.TabIndex = THW_REMARKS1
        Me.TextBox112.Text = "2xMODE"
        Me.TextBox112.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox112.WordWrap = False
        '
        'GroupBox48
        '
        Me.GroupBox48.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox48.Controls.Add(Me.Button41)
        Me.GroupBox48.Controls.Add(Me.ComboBox1)
        Me.GroupBox48.Controls.Add(Me.Button25)
        Me.GroupBox48.Controls.Add(Me.Button24)
        Me.GroupBox48.Controls.Add(Me.CheckBox7)
        Me.GroupBox48.Controls.Add(Me.ProgressBar1)
        Me.GroupBox48.Controls.Add(Me.Button51)
        Me.GroupBox48.Controls.Add(Me.Button50)
        Me.GroupBox48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox48.Location = New System.Drawing.Point(4, 215)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(260, 126)
        Me.GroupBox48.TabIndex = 329
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "Email / FTP_UP"
        '
        'Button41
        '
        Me.Button41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button41.Location = New System.Drawing.Point(194, THW_REMARKS1)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(59, THW_TEISEI)
        Me.Button41.TabIndex = 297
        Me.Button41.Text = "Mail_M"
        Me.Button41.UseVisualStyleBackColor = False
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(THW_GetPTTOFF, 95)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox1.Size = New System.Drawing.Size(50, THW_PTTON)
        Me.ComboBox1.TabIndex = 150
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.Color.Lime
        Me.Button25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(6, 92)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(THW_Get_ALL, 27)
        Me.Button25.TabIndex = 153
        Me.Button25.Text = "Hamlog QSL_CH"
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.Location = New System.Drawing.Point(195, 35)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(59, THW_TEISEI)
        Me.Button24.TabIndex = 296
        Me.Button24.Text = "QSL CH"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 61)
        Me.ProgressBar1.Maximum = THW_ALL
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(245, 16)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 292
        '
        'Button51
        '
        Me.Button51.BackColor = System.Drawing.Color.LightGray
        Me.Button51.Enabled = False
        Me.Button51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button51.ForeColor = System.Drawing.Color.Black
        Me.Button51.Location = New System.Drawing.Point(128, THW_SAVE)
        Me.Button51.Name = "Button51"
        Me.Button51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button51.Size = New System.Drawing.Size(60, 37)
        Me.Button51.TabIndex = 145
        Me.Button51.Text = "FTP_UP"
        Me.Button51.UseVisualStyleBackColor = False
        '
        'Button50
        '
        Me.Button50.BackColor = System.Drawing.Color.LightGray
        Me.Button50.Enabled = False
        Me.Button50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button50.ForeColor = System.Drawing.Color.Black
        Me.Button50.Location = New System.Drawing.Point(6, THW_SAVE)
        Me.Button50.Name = "Button50"
        Me.Button50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button50.Size = New System.Drawing.Size(THW_GetSPOINT, 37)
        Me.Button50.TabIndex = 144
        Me.Button50.Text = "Email_UP"
        Me.Button50.UseVisualStyleBackColor = False
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Checked = True
        Me.RadioButton7.Location = New System.Drawing.Point(340, 317)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(38, THW_DUP)
        Me.RadioButton7.TabIndex = 300
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "Eg"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton6.Location = New System.Drawing.Point(295, 317)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(40, THW_DUP)
        Me.RadioButton6.TabIndex = 299
        Me.RadioButton6.Text = "GC"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton5.Location = New System.Drawing.Point(252, 317)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(36, THW_DUP)
        Me.RadioButton5.TabIndex = 298
        Me.RadioButton5.Text = "Fx"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton4.Location = New System.Drawing.Point(213, 317)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(35, THW_DUP)
        Me.RadioButton4.TabIndex = 297
        Me.RadioButton4.Text = "IE"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.BackColor = System.Drawing.Color.Red
        Me.CheckBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox15.ForeColor = System.Drawing.Color.White
        Me.CheckBox15.Location = New System.Drawing.Point(525, 378)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(57, THW_TEISEI)
        Me.CheckBox15.TabIndex = 297
        Me.CheckBox15.Text = "設定"
        Me.CheckBox15.UseVisualStyleBackColor = False
        '
        'Button37
        '
        Me.Button37.BackColor = System.Drawing.Color.Black
        Me.Button37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button37.ForeColor = System.Drawing.Color.White
        Me.Button37.Location = New System.Drawing.Point(186, 8)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(52, 39)
        Me.Button37.TabIndex = 279
        Me.Button37.Text = "Reset"
        Me.Button37.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.Red
        Me.Button23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.ForeColor = System.Drawing.Color.Black
        Me.Button23.Location = New System.Drawing.Point(8, 7)
        Me.Button23.Name = "Button23"
        Me.Button23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button23.Size = New System.Drawing.Size(172, 39)
        Me.Button23.TabIndex = 277
        Me.Button23.Text = "Hamlog_Data Get"
        Me.Button23.UseVisualStyleBackColor = False
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox12.Controls.Add(Me.Button54)
        Me.GroupBox12.Controls.Add(Me.GroupBox9)
        Me.GroupBox12.Controls.Add(Me.TextBox17)
        Me.GroupBox12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox12.Location = New System.Drawing.Point(6, THW_QSL)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(252, THW_GetPTTONOFF)
        Me.GroupBox12.TabIndex = 142
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "File Name"
        '
        'Button54
        '
        Me.Button54.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button54.Location = New System.Drawing.Point(177, THW_SPOINT)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(72, 25)
        Me.Button54.TabIndex = 154
        Me.Button54.Text = "_QSLp.bmp"
        Me.Button54.UseVisualStyleBackColor = False
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox9.Controls.Add(Me.Button40)
        Me.GroupBox9.Controls.Add(Me.Button66)
        Me.GroupBox9.Controls.Add(Me.CheckBox48)
        Me.GroupBox9.Controls.Add(Me.Button33)
        Me.GroupBox9.Controls.Add(Me.Button22)
        Me.GroupBox9.Controls.Add(Me.CheckBox6)
        Me.GroupBox9.Controls.Add(Me.TextBox16)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox9.Location = New System.Drawing.Point(3, 45)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(246, 73)
        Me.GroupBox9.TabIndex = 141
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "E-Mail Address"
        '
        'Button40
        '
        Me.Button40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button40.Location = New System.Drawing.Point(212, 44)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(31, THW_PTTOFF)
        Me.Button40.TabIndex = 53
        Me.Button40.Text = "qrz"
        Me.Button40.UseVisualStyleBackColor = False
        '
        'Button66
        '
        Me.Button66.BackColor = System.Drawing.Color.Black
        Me.Button66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button66.ForeColor = System.Drawing.Color.White
        Me.Button66.Location = New System.Drawing.Point(80, 42)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(40, THW_PTTOFF)
        Me.Button66.TabIndex = 52
        Me.Button66.Text = "Save"
        Me.Button66.UseVisualStyleBackColor = False
        '
        'CheckBox48
        '
        Me.CheckBox48.AutoSize = True
        Me.CheckBox48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox48.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox48.Location = New System.Drawing.Point(127, 47)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(85, THW_DUP)
        Me.CheckBox48.TabIndex = 51
        Me.CheckBox48.Text = "Test MyQSL"
        Me.CheckBox48.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.Location = New System.Drawing.Point(38, 42)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(41, THW_PTTOFF)
        Me.Button33.TabIndex = 50
        Me.Button33.Text = "Paste"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(5, 42)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(31, THW_PTTOFF)
        Me.Button22.TabIndex = 49
    End Sub

End Class

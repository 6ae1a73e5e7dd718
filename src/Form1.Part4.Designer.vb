Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.Rig_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.Rig_NumericUpDown3.Location = New System.Drawing.Point(311, 89)
        Me.Rig_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Rig_NumericUpDown3.Name = "Rig_NumericUpDown3"
        Me.Rig_NumericUpDown3.Size = New System.Drawing.Size(30, 17)
        Me.Rig_NumericUpDown3.TabIndex = 339
        Me.Rig_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rig_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Rig_NumericUpDown4
        '
        Me.Rig_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rig_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.Rig_NumericUpDown4.Location = New System.Drawing.Point(346, 89)
        Me.Rig_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Rig_NumericUpDown4.Name = "Rig_NumericUpDown4"
        Me.Rig_NumericUpDown4.Size = New System.Drawing.Size(30, 17)
        Me.Rig_NumericUpDown4.TabIndex = 340
        Me.Rig_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rig_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxRig7A
        '
        Me.TextBoxRig7A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig7A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig7A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig7A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig7A.Location = New System.Drawing.Point(5, 181)
        Me.TextBoxRig7A.Name = "TextBoxRig7A"
        Me.TextBoxRig7A.Size = New System.Drawing.Size(317, 17)
        Me.TextBoxRig7A.TabIndex = 335
        Me.TextBoxRig7A.Visible = False
        Me.TextBoxRig7A.WordWrap = False
        '
        'TextBoxRig6A
        '
        Me.TextBoxRig6A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig6A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig6A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig6A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig6A.Location = New System.Drawing.Point(5, 181)
        Me.TextBoxRig6A.Name = "TextBoxRig6A"
        Me.TextBoxRig6A.Size = New System.Drawing.Size(317, 17)
        Me.TextBoxRig6A.TabIndex = 334
        Me.TextBoxRig6A.Visible = False
        Me.TextBoxRig6A.WordWrap = False
        '
        'TextBoxRig5A
        '
        Me.TextBoxRig5A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig5A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig5A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig5A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig5A.Location = New System.Drawing.Point(5, 181)
        Me.TextBoxRig5A.Name = "TextBoxRig5A"
        Me.TextBoxRig5A.Size = New System.Drawing.Size(317, 17)
        Me.TextBoxRig5A.TabIndex = 333
        Me.TextBoxRig5A.Visible = False
        Me.TextBoxRig5A.WordWrap = False
        '
        'TextBoxRig4A
        '
        Me.TextBoxRig4A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig4A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig4A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig4A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig4A.Location = New System.Drawing.Point(5, 181)
        Me.TextBoxRig4A.Name = "TextBoxRig4A"
        Me.TextBoxRig4A.Size = New System.Drawing.Size(317, 17)
        Me.TextBoxRig4A.TabIndex = 331
        Me.TextBoxRig4A.Visible = False
        Me.TextBoxRig4A.WordWrap = False
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage12)
        Me.TabControl4.Controls.Add(Me.TabPage13)
        Me.TabControl4.Controls.Add(Me.TabPage14)
        Me.TabControl4.Controls.Add(Me.TabPage15)
        Me.TabControl4.Controls.Add(Me.TabPage25)
        Me.TabControl4.Controls.Add(Me.TabPage27)
        Me.TabControl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl4.Location = New System.Drawing.Point(6, 38)
        Me.TabControl4.Multiline = True
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(278, THW_GetTEISEI)
        Me.TabControl4.TabIndex = 149
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage12.Controls.Add(Me.TextBoxRig1)
        Me.TabPage12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(270, 94)
        Me.TabPage12.TabIndex = 0
        Me.TabPage12.Text = "RIG-1"
        '
        'TextBoxRig1
        '
        Me.TextBoxRig1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig1.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig1.MaxLength = THW_Get_CALL
        Me.TextBoxRig1.Multiline = True
        Me.TextBoxRig1.Name = "TextBoxRig1"
        Me.TextBoxRig1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig1.Size = New System.Drawing.Size(265, 87)
        Me.TextBoxRig1.TabIndex = 1
        Me.TextBoxRig1.WordWrap = False
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage13.Controls.Add(Me.TextBoxRig2)
        Me.TabPage13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(270, 94)
        Me.TabPage13.TabIndex = 1
        Me.TabPage13.Text = "RIG-2"
        '
        'TextBoxRig2
        '
        Me.TextBoxRig2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig2.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig2.MaxLength = THW_Get_CALL
        Me.TextBoxRig2.Multiline = True
        Me.TextBoxRig2.Name = "TextBoxRig2"
        Me.TextBoxRig2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig2.Size = New System.Drawing.Size(265, 87)
        Me.TextBoxRig2.TabIndex = 1
        Me.TextBoxRig2.WordWrap = False
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage14.Controls.Add(Me.TextBoxRig3)
        Me.TabPage14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(270, 94)
        Me.TabPage14.TabIndex = 2
        Me.TabPage14.Text = "RIG-3"
        '
        'TextBoxRig3
        '
        Me.TextBoxRig3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig3.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig3.MaxLength = THW_Get_CALL
        Me.TextBoxRig3.Multiline = True
        Me.TextBoxRig3.Name = "TextBoxRig3"
        Me.TextBoxRig3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig3.Size = New System.Drawing.Size(265, 87)
        Me.TextBoxRig3.TabIndex = 1
        Me.TextBoxRig3.WordWrap = False
        '
        'TabPage15
        '
        Me.TabPage15.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage15.Controls.Add(Me.TextBoxRig4)
        Me.TabPage15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(270, 94)
        Me.TabPage15.TabIndex = 3
        Me.TabPage15.Text = "RIG-4"
        '
        'TextBoxRig4
        '
        Me.TextBoxRig4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig4.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig4.MaxLength = THW_Get_CALL
        Me.TextBoxRig4.Multiline = True
        Me.TextBoxRig4.Name = "TextBoxRig4"
        Me.TextBoxRig4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig4.Size = New System.Drawing.Size(265, 87)
        Me.TextBoxRig4.TabIndex = 1
        Me.TextBoxRig4.WordWrap = False
        '
        'TabPage25
        '
        Me.TabPage25.Controls.Add(Me.TextBoxRig5)
        Me.TabPage25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage25.Location = New System.Drawing.Point(4, 22)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Size = New System.Drawing.Size(270, 94)
        Me.TabPage25.TabIndex = 4
        Me.TabPage25.Text = "RIG-5"
        '
        'TextBoxRig5
        '
        Me.TextBoxRig5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig5.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig5.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig5.MaxLength = THW_Get_CALL
        Me.TextBoxRig5.Multiline = True
        Me.TextBoxRig5.Name = "TextBoxRig5"
        Me.TextBoxRig5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig5.Size = New System.Drawing.Size(265, 87)
        Me.TextBoxRig5.TabIndex = 2
        Me.TextBoxRig5.WordWrap = False
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.TextBoxRig6)
        Me.TabPage27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage27.Location = New System.Drawing.Point(4, 22)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Size = New System.Drawing.Size(270, 94)
        Me.TabPage27.TabIndex = 5
        Me.TabPage27.Text = "RIG-6"
        '
        'TextBoxRig6
        '
        Me.TextBoxRig6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig6.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig6.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig6.MaxLength = THW_Get_CALL
        Me.TextBoxRig6.Multiline = True
        Me.TextBoxRig6.Name = "TextBoxRig6"
        Me.TextBoxRig6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig6.Size = New System.Drawing.Size(265, 87)
        Me.TextBoxRig6.TabIndex = 2
        Me.TextBoxRig6.WordWrap = False
        '
        'TextBoxRig3A
        '
        Me.TextBoxRig3A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig3A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig3A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig3A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig3A.Location = New System.Drawing.Point(5, 181)
        Me.TextBoxRig3A.Name = "TextBoxRig3A"
        Me.TextBoxRig3A.Size = New System.Drawing.Size(317, 17)
        Me.TextBoxRig3A.TabIndex = 330
        Me.TextBoxRig3A.Visible = False
        Me.TextBoxRig3A.WordWrap = False
        '
        'TextBox114
        '
        Me.TextBox114.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox114.ForeColor = System.Drawing.Color.Black
        Me.TextBox114.Location = New System.Drawing.Point(25, 13)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(81, 17)
        Me.TextBox114.TabIndex = 290
        Me.TextBox114.Text = "RIG/ANT -"
        '
        'TextBoxRig2A
        '
        Me.TextBoxRig2A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig2A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig2A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig2A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig2A.Location = New System.Drawing.Point(5, 181)
        Me.TextBoxRig2A.Name = "TextBoxRig2A"
        Me.TextBoxRig2A.Size = New System.Drawing.Size(317, 17)
        Me.TextBoxRig2A.TabIndex = 328
        Me.TextBoxRig2A.Visible = False
        Me.TextBoxRig2A.WordWrap = False
        '
        'Button59
        '
        Me.Button59.BackColor = System.Drawing.Color.Aqua
        Me.Button59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button59.Location = New System.Drawing.Point(335, 130)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(40, 27)
        Me.Button59.TabIndex = 308
        Me.Button59.Text = "#"
        Me.Button59.UseVisualStyleBackColor = False
        '
        'Rig_CheckBox1
        '
        Me.Rig_CheckBox1.AutoSize = True
        Me.Rig_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_CheckBox1.Location = New System.Drawing.Point(8, 16)
        Me.Rig_CheckBox1.Name = "Rig_CheckBox1"
        Me.Rig_CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.Rig_CheckBox1.TabIndex = 192
        Me.Rig_CheckBox1.Tag = ""
        Me.Rig_CheckBox1.UseVisualStyleBackColor = True
        '
        'Rig_CheckBox3
        '
        Me.Rig_CheckBox3.AutoSize = True
        Me.Rig_CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_CheckBox3.Location = New System.Drawing.Point(8, 160)
        Me.Rig_CheckBox3.Name = "Rig_CheckBox3"
        Me.Rig_CheckBox3.Size = New System.Drawing.Size(267, 13)
        Me.Rig_CheckBox3.TabIndex = 197
        Me.Rig_CheckBox3.Text = "Auto-Set ( 3.5#7.0#7.1#21.#28.#144#430#129# )"
        Me.Rig_CheckBox3.UseVisualStyleBackColor = True
        '
        'TextBoxRig1A
        '
        Me.TextBoxRig1A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig1A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig1A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig1A.Location = New System.Drawing.Point(5, 181)
        Me.TextBoxRig1A.Name = "TextBoxRig1A"
        Me.TextBoxRig1A.Size = New System.Drawing.Size(317, 17)
        Me.TextBoxRig1A.TabIndex = 193
        Me.TextBoxRig1A.Visible = False
        Me.TextBoxRig1A.WordWrap = False
        '
        'Button57
        '
        Me.Button57.BackColor = System.Drawing.Color.Lime
        Me.Button57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button57.Location = New System.Drawing.Point(289, 130)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(40, 27)
        Me.Button57.TabIndex = 304
        Me.Button57.Text = "Font"
        Me.Button57.UseVisualStyleBackColor = False
        '
        'Rig_NumericUpDown2
        '
        Me.Rig_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.Rig_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.Rig_NumericUpDown2.Location = New System.Drawing.Point(346, 89)
        Me.Rig_NumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Rig_NumericUpDown2.Name = "Rig_NumericUpDown2"
        Me.Rig_NumericUpDown2.Size = New System.Drawing.Size(30, 17)
        Me.Rig_NumericUpDown2.TabIndex = 297
        Me.Rig_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rig_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Rig_NumericUpDown1
        '
        Me.Rig_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.Rig_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Rig_NumericUpDown1.Location = New System.Drawing.Point(311, 89)
        Me.Rig_NumericUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Rig_NumericUpDown1.Name = "Rig_NumericUpDown1"
        Me.Rig_NumericUpDown1.Size = New System.Drawing.Size(30, 17)
        Me.Rig_NumericUpDown1.TabIndex = 296
        Me.Rig_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rig_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabPage34
        '
        Me.TabPage34.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage34.Controls.Add(Me.Button45)
        Me.TabPage34.Controls.Add(Me.Button44)
        Me.TabPage34.Controls.Add(Me.Button39)
        Me.TabPage34.Controls.Add(Me.Button38)
        Me.TabPage34.Controls.Add(Me.RadioButton7)
        Me.TabPage34.Controls.Add(Me.Button35)
        Me.TabPage34.Controls.Add(Me.RadioButton6)
        Me.TabPage34.Controls.Add(Me.Button32)
        Me.TabPage34.Controls.Add(Me.RadioButton5)
        Me.TabPage34.Controls.Add(Me.Button31)
        Me.TabPage34.Controls.Add(Me.RadioButton4)
        Me.TabPage34.Controls.Add(Me.ListBox1)
        Me.TabPage34.Location = New System.Drawing.Point(4, 40)
        Me.TabPage34.Name = "TabPage34"
        Me.TabPage34.Size = New System.Drawing.Size(392, 346)
        Me.TabPage34.TabIndex = 13
        Me.TabPage34.Text = "QSL_CH"
        '
        'Button45
        '
        Me.Button45.Location = New System.Drawing.Point(281, 266)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(99, 25)
        Me.Button45.TabIndex = 303
        Me.Button45.Text = "局免検索"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Location = New System.Drawing.Point(9, 297)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(130, 25)
        Me.Button44.TabIndex = 302
        Me.Button44.Text = "xxxxxx@jarl.com"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(281, 236)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(99, 25)
        Me.Button39.TabIndex = 301
        Me.Button39.Text = "OjyaRu_Chat"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(9, 234)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(130, 25)
        Me.Button38.TabIndex = 207
        Me.Button38.Text = "QRZ.COM"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(9, 266)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(130, 25)
        Me.Button35.TabIndex = 206
        Me.Button35.Text = "JARL"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(144, 266)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(130, 25)
        Me.Button32.TabIndex = 205
        Me.Button32.Text = "JH3ECAS_Soft  HP"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(145, 234)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(130, 25)
        Me.Button31.TabIndex = 204
        Me.Button31.Text = "RALTETO_1010p  HP"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Black
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(9, THW_QSL)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(371, 186)
        Me.ListBox1.TabIndex = 0
        '
        'TabPage35
        '
        Me.TabPage35.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage35.Controls.Add(Me.GroupBox25)
        Me.TabPage35.Location = New System.Drawing.Point(4, 40)
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.Size = New System.Drawing.Size(392, 346)
        Me.TabPage35.TabIndex = 14
        Me.TabPage35.Text = "Email_SET"
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox25.Controls.Add(Me.GroupBox17)
        Me.GroupBox25.Controls.Add(Me.Label39)
        Me.GroupBox25.Controls.Add(Me.CheckBox12)
        Me.GroupBox25.Controls.Add(Me.Label7)
        Me.GroupBox25.Controls.Add(Me.ComboBox9)
        Me.GroupBox25.Controls.Add(Me.Button13)
        Me.GroupBox25.Controls.Add(Me.CheckBox31)
        Me.GroupBox25.Controls.Add(Me.TextBox169)
        Me.GroupBox25.Controls.Add(Me.ComboBox2)
        Me.GroupBox25.Controls.Add(Me.Label31)
        Me.GroupBox25.Controls.Add(Me.TextBox28)
        Me.GroupBox25.Controls.Add(Me.Label68)
        Me.GroupBox25.Controls.Add(Me.TextBox21)
        Me.GroupBox25.Controls.Add(Me.TextBox22)
        Me.GroupBox25.Controls.Add(Me.TextBox23)
        Me.GroupBox25.Controls.Add(Me.CheckBox5)
        Me.GroupBox25.Controls.Add(Me.Label33)
        Me.GroupBox25.Controls.Add(Me.Label34)
        Me.GroupBox25.Controls.Add(Me.Label56)
        Me.GroupBox25.Controls.Add(Me.Label57)
        Me.GroupBox25.Controls.Add(Me.Label58)
        Me.GroupBox25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox25.Location = New System.Drawing.Point(8, 5)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(377, 239)
        Me.GroupBox25.TabIndex = 200
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Email Set"
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox17.Controls.Add(Me.CheckBox62)
        Me.GroupBox17.Controls.Add(Me.CheckBox60)
        Me.GroupBox17.Controls.Add(Me.CheckBox61)
        Me.GroupBox17.ForeColor = System.Drawing.Color.Black
        Me.GroupBox17.Location = New System.Drawing.Point(272, 53)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(86, 89)
        Me.GroupBox17.TabIndex = 273
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Priority"
        '
        'CheckBox62
        '
        Me.CheckBox62.AutoSize = True
        Me.CheckBox62.Location = New System.Drawing.Point(THW_QSL, 62)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(46, 13)
        Me.CheckBox62.TabIndex = 204
        Me.CheckBox62.Text = "Low"
        Me.CheckBox62.UseVisualStyleBackColor = True
        '
        'CheckBox60
        '
        Me.CheckBox60.AutoSize = True
        Me.CheckBox60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox60.Location = New System.Drawing.Point(THW_QSL, 13)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(52, 15)
        Me.CheckBox60.TabIndex = 202
        Me.CheckBox60.Text = "High"
        Me.CheckBox60.UseVisualStyleBackColor = True
        '
        'CheckBox61
        '
        Me.CheckBox61.AutoSize = True
        Me.CheckBox61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox61.Location = New System.Drawing.Point(THW_QSL, 37)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(63, 15)
        Me.CheckBox61.TabIndex = 203
        Me.CheckBox61.Text = "Nomal"
        Me.CheckBox61.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(5, 191)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(122, 13)
        Me.Label39.TabIndex = 213
        Me.Label39.Text = "パスワード( Password )"
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(322, 211)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(48, 13)
        Me.CheckBox12.TabIndex = 334
        Me.CheckBox12.Text = "Help"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(196, THW_Get_MY)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 212
        Me.Label7.Text = "POP3/Port"
        '
        'ComboBox9
        '
        Me.ComboBox9.BackColor = System.Drawing.Color.White
        Me.ComboBox9.Enabled = False
        Me.ComboBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9.ForeColor = System.Drawing.Color.Black
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox9.Location = New System.Drawing.Point(193, THW_GetTEISEIDATAUP)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(68, 21)
        Me.ComboBox9.TabIndex = 211
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.Black
        Me.Button13.Location = New System.Drawing.Point(201, 13)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(68, 28)
        Me.Button13.TabIndex = 189
        Me.Button13.Text = "Save SET"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox31.ForeColor = System.Drawing.Color.Black
        Me.CheckBox31.Location = New System.Drawing.Point(5, THW_Get_DATE)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(122, 13)
        Me.CheckBox31.TabIndex = 210
        Me.CheckBox31.Text = "RX-Email ( POP3 )"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'TextBox169
        '
        Me.TextBox169.BackColor = System.Drawing.Color.White
        Me.TextBox169.Enabled = False
        Me.TextBox169.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox169.ForeColor = System.Drawing.Color.Black
        Me.TextBox169.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox169.Location = New System.Drawing.Point(5, THW_GetPTTONOFF)
        Me.TextBox169.Name = "TextBox169"
        Me.TextBox169.Size = New System.Drawing.Size(182, 17)
        Me.TextBox169.TabIndex = 209
        Me.TextBox169.WordWrap = False
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.PaleGreen
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox2.Location = New System.Drawing.Point(193, 79)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(68, 21)
        Me.ComboBox2.TabIndex = 201
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(5, 147)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(THW_Get_CALL, 13)
        Me.Label31.TabIndex = 166
        Me.Label31.Text = "アカウント名 ( User )"
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.ForeColor = System.Drawing.Color.Black
        Me.TextBox28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox28.Location = New System.Drawing.Point(5, 164)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(182, 17)
        Me.TextBox28.TabIndex = 155
        Me.TextBox28.WordWrap = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(196, 63)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(61, 13)
        Me.Label68.TabIndex = 200
        Me.Label68.Text = "SMTP/Port"
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.ForeColor = System.Drawing.Color.Black
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox21.Location = New System.Drawing.Point(5, 79)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(182, 17)
        Me.TextBox21.TabIndex = 167
        Me.TextBox21.WordWrap = False
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.ForeColor = System.Drawing.Color.Black
        Me.TextBox22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox22.Location = New System.Drawing.Point(5, 37)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(182, 17)
        Me.TextBox22.TabIndex = 168
        Me.TextBox22.WordWrap = False
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.ForeColor = System.Drawing.Color.Black
        Me.TextBox23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox23.Location = New System.Drawing.Point(5, 208)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(182, 17)
        Me.TextBox23.TabIndex = 169
        Me.TextBox23.WordWrap = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(THW_GetPTTON, 188)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(51, 17)
        Me.CheckBox5.TabIndex = 191
        Me.CheckBox5.Text = "xxxx"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(5, 61)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(94, 13)
        Me.Label33.TabIndex = 172
        Me.Label33.Text = "TX-Email ( SMTP )"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(5, 17)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(THW_Get_DX, 13)
        Me.Label34.TabIndex = 173
        Me.Label34.Text = "My Mail Address (From)"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(25, 147)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(0, 13)
        Me.Label56.TabIndex = 179
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(25, 36)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(0, 13)
        Me.Label57.TabIndex = 180
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(25, 94)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(0, 13)
        Me.Label58.TabIndex = 181
        '
        'TabPage22
        '
        Me.TabPage22.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage22.Controls.Add(Me.HQ2_Button3)
        Me.TabPage22.Controls.Add(Me.HQ2_NumericUpDown3)
        Me.TabPage22.Controls.Add(Me.HQ2_NumericUpDown4)
        Me.TabPage22.Controls.Add(Me.HQ2_Button1)
        Me.TabPage22.Controls.Add(Me.HQ2_Button2)
        Me.TabPage22.Controls.Add(Me.HQ2_NumericUpDown1)
        Me.TabPage22.Controls.Add(Me.HQ2_NumericUpDown2)
        Me.TabPage22.Controls.Add(Me.HQ1_Button3)
        Me.TabPage22.Controls.Add(Me.HQ1_NumericUpDown3)
        Me.TabPage22.Controls.Add(Me.HQ1_NumericUpDown4)
        Me.TabPage22.Controls.Add(Me.HQ1_Button1)
        Me.TabPage22.Controls.Add(Me.HQ1_Button2)
        Me.TabPage22.Controls.Add(Me.HQ1_NumericUpDown1)
        Me.TabPage22.Controls.Add(Me.HQ1_NumericUpDown2)
        Me.TabPage22.Controls.Add(Me.HQ2_CheckBox2)
        Me.TabPage22.Controls.Add(Me.HQ1_CheckBox2)
        Me.TabPage22.Controls.Add(Me.HQ2_TextBox1)
        Me.TabPage22.Controls.Add(Me.HQ1_TextBox1)
        Me.TabPage22.Controls.Add(Me.HQ2_CheckBox1)
        Me.TabPage22.Controls.Add(Me.HQ1_CheckBox1)
        Me.TabPage22.Controls.Add(Me.GroupBox11)
        Me.TabPage22.Controls.Add(Me.Label10)
        Me.TabPage22.Controls.Add(Me.Button12)
        Me.TabPage22.Controls.Add(Me.TextBox25)
        Me.TabPage22.Controls.Add(Me.Button1)
        Me.TabPage22.Controls.Add(Me.Label48)
        Me.TabPage22.Location = New System.Drawing.Point(4, 40)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Size = New System.Drawing.Size(392, 346)
        Me.TabPage22.TabIndex = 15
        Me.TabPage22.Text = "HamQSL"
        '
        'HQ2_Button3
        '
        Me.HQ2_Button3.BackColor = System.Drawing.Color.Yellow
        Me.HQ2_Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HQ2_Button3.Location = New System.Drawing.Point(337, 279)
        Me.HQ2_Button3.Name = "HQ2_Button3"
        Me.HQ2_Button3.Size = New System.Drawing.Size(40, 27)
        Me.HQ2_Button3.TabIndex = 379
        Me.HQ2_Button3.Text = "#"
        Me.HQ2_Button3.UseVisualStyleBackColor = False
        '
        'HQ2_NumericUpDown3
        '
        Me.HQ2_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HQ2_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HQ2_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.HQ2_NumericUpDown3.Location = New System.Drawing.Point(216, 286)
        Me.HQ2_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.HQ2_NumericUpDown3.Name = "HQ2_NumericUpDown3"
        Me.HQ2_NumericUpDown3.Size = New System.Drawing.Size(30, 17)
        Me.HQ2_NumericUpDown3.TabIndex = 377
        Me.HQ2_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HQ2_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'HQ2_NumericUpDown4
        '
        Me.HQ2_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HQ2_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HQ2_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.HQ2_NumericUpDown4.Location = New System.Drawing.Point(252, 286)
        Me.HQ2_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.HQ2_NumericUpDown4.Name = "HQ2_NumericUpDown4"
        Me.HQ2_NumericUpDown4.Size = New System.Drawing.Size(30, 17)
        Me.HQ2_NumericUpDown4.TabIndex = 378
        Me.HQ2_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HQ2_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'HQ2_Button1
        '
        Me.HQ2_Button1.BackColor = System.Drawing.Color.Lime
        Me.HQ2_Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HQ2_Button1.Location = New System.Drawing.Point(291, 279)
        Me.HQ2_Button1.Name = "HQ2_Button1"
        Me.HQ2_Button1.Size = New System.Drawing.Size(40, 27)
        Me.HQ2_Button1.TabIndex = 375
        Me.HQ2_Button1.Text = "Font"
        Me.HQ2_Button1.UseVisualStyleBackColor = False
        '
        'HQ2_Button2
        '
        Me.HQ2_Button2.BackColor = System.Drawing.Color.Aqua
        Me.HQ2_Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HQ2_Button2.Location = New System.Drawing.Point(337, 279)
        Me.HQ2_Button2.Name = "HQ2_Button2"
        Me.HQ2_Button2.Size = New System.Drawing.Size(40, 27)
        Me.HQ2_Button2.TabIndex = 376
        Me.HQ2_Button2.Text = "#"
        Me.HQ2_Button2.UseVisualStyleBackColor = False
        '
        'HQ2_NumericUpDown1
        '
        Me.HQ2_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.HQ2_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HQ2_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.HQ2_NumericUpDown1.Location = New System.Drawing.Point(216, 286)
        Me.HQ2_NumericUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.HQ2_NumericUpDown1.Name = "HQ2_NumericUpDown1"
        Me.HQ2_NumericUpDown1.Size = New System.Drawing.Size(30, 17)
        Me.HQ2_NumericUpDown1.TabIndex = 373
        Me.HQ2_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HQ2_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'HQ2_NumericUpDown2
        '
        Me.HQ2_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.HQ2_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HQ2_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.HQ2_NumericUpDown2.Location = New System.Drawing.Point(252, 286)
        Me.HQ2_NumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.HQ2_NumericUpDown2.Name = "HQ2_NumericUpDown2"
        Me.HQ2_NumericUpDown2.Size = New System.Drawing.Size(30, 17)
        Me.HQ2_NumericUpDown2.TabIndex = 374
        Me.HQ2_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HQ2_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'HQ1_Button3
        '
        Me.HQ1_Button3.BackColor = System.Drawing.Color.Yellow
        Me.HQ1_Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HQ1_Button3.Location = New System.Drawing.Point(337, 220)
        Me.HQ1_Button3.Name = "HQ1_Button3"
        Me.HQ1_Button3.Size = New System.Drawing.Size(40, 27)
        Me.HQ1_Button3.TabIndex = 372
        Me.HQ1_Button3.Text = "#"
        Me.HQ1_Button3.UseVisualStyleBackColor = False
        '
        'HQ1_NumericUpDown3
        '
        Me.HQ1_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HQ1_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HQ1_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.HQ1_NumericUpDown3.Location = New System.Drawing.Point(216, 228)
        Me.HQ1_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.HQ1_NumericUpDown3.Name = "HQ1_NumericUpDown3"
        Me.HQ1_NumericUpDown3.Size = New System.Drawing.Size(30, 17)
        Me.HQ1_NumericUpDown3.TabIndex = 370
        Me.HQ1_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HQ1_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'HQ1_NumericUpDown4
        '
        Me.HQ1_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HQ1_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HQ1_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.HQ1_NumericUpDown4.Location = New System.Drawing.Point(252, 228)
        Me.HQ1_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.HQ1_NumericUpDown4.Name = "HQ1_NumericUpDown4"
        Me.HQ1_NumericUpDown4.Size = New System.Drawing.Size(30, 17)
        Me.HQ1_NumericUpDown4.TabIndex = 371
        Me.HQ1_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HQ1_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'HQ1_Button1
        '
        Me.HQ1_Button1.BackColor = System.Drawing.Color.Lime
        Me.HQ1_Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HQ1_Button1.Location = New System.Drawing.Point(291, 221)
        Me.HQ1_Button1.Name = "HQ1_Button1"
        Me.HQ1_Button1.Size = New System.Drawing.Size(40, 27)
        Me.HQ1_Button1.TabIndex = 368
        Me.HQ1_Button1.Text = "Font"
        Me.HQ1_Button1.UseVisualStyleBackColor = False
        '
        'HQ1_Button2
        '
        Me.HQ1_Button2.BackColor = System.Drawing.Color.Aqua
        Me.HQ1_Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HQ1_Button2.Location = New System.Drawing.Point(337, 221)
        Me.HQ1_Button2.Name = "HQ1_Button2"
        Me.HQ1_Button2.Size = New System.Drawing.Size(40, 27)
        Me.HQ1_Button2.TabIndex = 369
        Me.HQ1_Button2.Text = "#"
        Me.HQ1_Button2.UseVisualStyleBackColor = False
        '
        'HQ1_NumericUpDown1
        '
        Me.HQ1_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.HQ1_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HQ1_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.HQ1_NumericUpDown1.Location = New System.Drawing.Point(216, 228)
        Me.HQ1_NumericUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.HQ1_NumericUpDown1.Name = "HQ1_NumericUpDown1"
        Me.HQ1_NumericUpDown1.Size = New System.Drawing.Size(30, 17)
        Me.HQ1_NumericUpDown1.TabIndex = 366
        Me.HQ1_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HQ1_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'HQ1_NumericUpDown2
        '
        Me.HQ1_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.HQ1_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HQ1_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.HQ1_NumericUpDown2.Location = New System.Drawing.Point(252, 228)
        Me.HQ1_NumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.HQ1_NumericUpDown2.Name = "HQ1_NumericUpDown2"
        Me.HQ1_NumericUpDown2.Size = New System.Drawing.Size(30, 17)
        Me.HQ1_NumericUpDown2.TabIndex = 367
        Me.HQ1_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HQ1_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'HQ2_CheckBox2
        '
        Me.HQ2_CheckBox2.AutoSize = True
        Me.HQ2_CheckBox2.Location = New System.Drawing.Point(196, 287)
        Me.HQ2_CheckBox2.Name = "HQ2_CheckBox2"
        Me.HQ2_CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.HQ2_CheckBox2.TabIndex = 365
        Me.HQ2_CheckBox2.UseVisualStyleBackColor = True
        '
        'HQ1_CheckBox2
        '
        Me.HQ1_CheckBox2.AutoSize = True
        Me.HQ1_CheckBox2.Location = New System.Drawing.Point(196, 228)
        Me.HQ1_CheckBox2.Name = "HQ1_CheckBox2"
        Me.HQ1_CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.HQ1_CheckBox2.TabIndex = 364
        Me.HQ1_CheckBox2.UseVisualStyleBackColor = True
        '
        'HQ2_TextBox1
        '
        Me.HQ2_TextBox1.Location = New System.Drawing.Point(15, 312)
        Me.HQ2_TextBox1.Name = "HQ2_TextBox1"
        Me.HQ2_TextBox1.Size = New System.Drawing.Size(366, 17)
        Me.HQ2_TextBox1.TabIndex = 363
        '
        'HQ1_TextBox1
        '
        Me.HQ1_TextBox1.Location = New System.Drawing.Point(15, 253)
        Me.HQ1_TextBox1.Name = "HQ1_TextBox1"
        Me.HQ1_TextBox1.Size = New System.Drawing.Size(366, 17)
        Me.HQ1_TextBox1.TabIndex = 362
        '
        'HQ2_CheckBox1
        '
        Me.HQ2_CheckBox1.AutoSize = True
        Me.HQ2_CheckBox1.Location = New System.Drawing.Point(15, 293)
        Me.HQ2_CheckBox1.Name = "HQ2_CheckBox1"
        Me.HQ2_CheckBox1.Size = New System.Drawing.Size(53, 13)
        Me.HQ2_CheckBox1.TabIndex = 361
        Me.HQ2_CheckBox1.Text = "Free2"
        Me.HQ2_CheckBox1.UseVisualStyleBackColor = True
        '
        'HQ1_CheckBox1
        '
        Me.HQ1_CheckBox1.AutoSize = True
        Me.HQ1_CheckBox1.Location = New System.Drawing.Point(15, 235)
        Me.HQ1_CheckBox1.Name = "HQ1_CheckBox1"
        Me.HQ1_CheckBox1.Size = New System.Drawing.Size(53, 13)
        Me.HQ1_CheckBox1.TabIndex = 360
        Me.HQ1_CheckBox1.Text = "Free1"
        Me.HQ1_CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label8)
        Me.GroupBox11.Controls.Add(Me.Label11)
        Me.GroupBox11.Controls.Add(Me.CheckBox8)
        Me.GroupBox11.Location = New System.Drawing.Point(THW_NAME, 76)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(378, 81)
        Me.GroupBox11.TabIndex = 359
        Me.GroupBox11.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(THW_QSL, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 15)
        Me.Label8.TabIndex = 356
        Me.Label8.Text = "Hamlog_QSL"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(130, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(185, 16)
        Me.Label11.TabIndex = 358
        Me.Label11.Text = "FileName =    HamQSL_xx.jpg"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox8.Location = New System.Drawing.Point(26, 31)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(260, 15)
        Me.CheckBox8.TabIndex = 297
        Me.CheckBox8.Text = "SAVE    (C:\RALTETO\0928-1010p\HamQSL)"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 189)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(288, 13)
        Me.Label10.TabIndex = 355
        Me.Label10.Text = "------- Hamlog_E-Mail QSL  Free Text ------------------------------------"
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Location = New System.Drawing.Point(337, 49)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(32, 17)
        Me.Button12.TabIndex = 294
        Me.Button12.Text = "/"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.ForeColor = System.Drawing.Color.Black
        Me.TextBox25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox25.Location = New System.Drawing.Point(15, 49)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(316, 21)
        Me.TextBox25.TabIndex = 293
        Me.TextBox25.WordWrap = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(235, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 22)
        Me.Button1.TabIndex = 295
        Me.Button1.Text = "Hamlog-exe Test"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(8, 27)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(143, 15)
        Me.Label48.TabIndex = 296
        Me.Label48.Text = "C:\Hamlog\Hamlogw.exe"
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.BackColor = System.Drawing.SystemColors.Window
        Me.NumericUpDown11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown11.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown11.Location = New System.Drawing.Point(9, 368)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumericUpDown11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(137, 21)
        Me.NumericUpDown11.TabIndex = 338
        Me.NumericUpDown11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown11.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Qsl_CheckBox1
        '
        Me.Qsl_CheckBox1.AutoSize = True
        Me.Qsl_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qsl_CheckBox1.Location = New System.Drawing.Point(9, 344)
        Me.Qsl_CheckBox1.Name = "Qsl_CheckBox1"
        Me.Qsl_CheckBox1.Size = New System.Drawing.Size(57, 15)
        Me.Qsl_CheckBox1.TabIndex = 339
        Me.Qsl_CheckBox1.Text = "QSL#"
        Me.Qsl_CheckBox1.UseVisualStyleBackColor = True
        '
        'Obi1_CheckBox1
        '
        Me.Obi1_CheckBox1.AutoSize = True
        Me.Obi1_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obi1_CheckBox1.Location = New System.Drawing.Point(449, 269)
        Me.Obi1_CheckBox1.Name = "Obi1_CheckBox1"
        Me.Obi1_CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.Obi1_CheckBox1.TabIndex = 194
        Me.Obi1_CheckBox1.UseVisualStyleBackColor = True
        '
        'Obi2_CheckBox1
        '
        Me.Obi2_CheckBox1.AutoSize = True
        Me.Obi2_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obi2_CheckBox1.Location = New System.Drawing.Point(472, 310)
        Me.Obi2_CheckBox1.Name = "Obi2_CheckBox1"
        Me.Obi2_CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.Obi2_CheckBox1.TabIndex = 195
        Me.Obi2_CheckBox1.UseVisualStyleBackColor = True
        '
        'Obi1_NumericUpDown1
        '
        Me.Obi1_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obi1_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Obi1_NumericUpDown1.Location = New System.Drawing.Point(511, 269)
        Me.Obi1_NumericUpDown1.Maximum = New Decimal(New Integer() {THW_NAME, 0, 0, 0})
        Me.Obi1_NumericUpDown1.Name = "Obi1_NumericUpDown1"
        Me.Obi1_NumericUpDown1.Size = New System.Drawing.Size(28, 21)
        Me.Obi1_NumericUpDown1.TabIndex = 195
        Me.Obi1_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Obi1_NumericUpDown1.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Obi2_NumericUpDown1
        '
        Me.Obi2_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obi2_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Obi2_NumericUpDown1.Location = New System.Drawing.Point(523, 310)
        Me.Obi2_NumericUpDown1.Maximum = New Decimal(New Integer() {THW_NAME, 0, 0, 0})
        Me.Obi2_NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Obi2_NumericUpDown1.Name = "Obi2_NumericUpDown1"
        Me.Obi2_NumericUpDown1.Size = New System.Drawing.Size(28, 21)
        Me.Obi2_NumericUpDown1.TabIndex = 196
        Me.Obi2_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Obi2_NumericUpDown1.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
    End Sub

End Class

Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(127, 92)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 231
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Location = New System.Drawing.Point(220, 48)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(291, 46)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 233
        Me.PictureBox5.TabStop = False
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(3, 3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(140, THW_REMARKS1)
        Me.Label45.TabIndex = 235
        Me.Label45.Text = "0928-1010p_Ver2021.05.06"
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Location = New System.Drawing.Point(205, 317)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(60, 65)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 234
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        Me.GroupBox32.Controls.Add(Me.F1_TextBox1)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox2)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox3)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox4)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox5)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox10)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox6)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox7)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox8)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox9)
        Me.GroupBox32.Location = New System.Drawing.Point(853, 411)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(38, 255)
        Me.GroupBox32.TabIndex = 265
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "F1"
        Me.GroupBox32.Visible = False
        Me.F1_TextBox1.Location = New System.Drawing.Point(6, THW_ALL)
        Me.F1_TextBox1.Name = "F1_TextBox1"
        Me.F1_TextBox1.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.F1_TextBox1.TabIndex = 9
        Me.F1_TextBox1.Text = "Microsoft Sans Serif"
        Me.F1_TextBox2.Location = New System.Drawing.Point(7, 42)
        Me.F1_TextBox2.Name = "F1_TextBox2"
        Me.F1_TextBox2.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.F1_TextBox2.TabIndex = 8
        Me.F1_TextBox2.Text = "18"
        Me.F1_TextBox3.Location = New System.Drawing.Point(7, 66)
        Me.F1_TextBox3.Name = "F1_TextBox3"
        Me.F1_TextBox3.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.F1_TextBox3.TabIndex = 7
        Me.F1_TextBox3.Text = "Red"
        Me.F1_TextBox4.Location = New System.Drawing.Point(7, 88)
        Me.F1_TextBox4.Name = "F1_TextBox4"
        Me.F1_TextBox4.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.F1_TextBox4.TabIndex = 6
        Me.F1_TextBox4.Text = "True"
        Me.F1_TextBox5.Location = New System.Drawing.Point(7, THW_Get_REMARKS1)
        Me.F1_TextBox5.Name = "F1_TextBox5"
        Me.F1_TextBox5.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.F1_TextBox5.TabIndex = 5
        Me.F1_TextBox5.Text = "False"
        Me.F1_TextBox10.Location = New System.Drawing.Point(7, 221)
        Me.F1_TextBox10.Name = "F1_TextBox10"
        Me.F1_TextBox10.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.F1_TextBox10.TabIndex = 0
        Me.F1_TextBox6.Location = New System.Drawing.Point(7, 132)
        Me.F1_TextBox6.Name = "F1_TextBox6"
        Me.F1_TextBox6.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.F1_TextBox6.TabIndex = 4
        Me.F1_TextBox6.Text = "False"
        Me.F1_TextBox7.Location = New System.Drawing.Point(7, 153)
        Me.F1_TextBox7.Name = "F1_TextBox7"
        Me.F1_TextBox7.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.F1_TextBox7.TabIndex = 3
        Me.F1_TextBox7.Text = "Bold"
        Me.F1_TextBox8.Location = New System.Drawing.Point(7, 174)
        Me.F1_TextBox8.Name = "F1_TextBox8"
        Me.F1_TextBox8.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.F1_TextBox8.TabIndex = 2
        Me.F1_TextBox8.Text = "Yellow"
        Me.F1_TextBox9.Location = New System.Drawing.Point(7, 195)
        Me.F1_TextBox9.Name = "F1_TextBox9"
        Me.F1_TextBox9.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.F1_TextBox9.TabIndex = 1
        Me.F1_TextBox9.Text = "Black"
        Me.GroupBox33.Controls.Add(Me.F2_TextBox1)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox2)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox3)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox4)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox5)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox6)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox7)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox8)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox9)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox10)
        Me.GroupBox33.Location = New System.Drawing.Point(897, 411)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(39, 257)
        Me.GroupBox33.TabIndex = 266
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "F2"
        Me.GroupBox33.Visible = False
        Me.F2_TextBox1.Location = New System.Drawing.Point(6, THW_PTTOFF)
        Me.F2_TextBox1.Name = "F2_TextBox1"
        Me.F2_TextBox1.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.F2_TextBox1.TabIndex = 9
        Me.F2_TextBox1.Text = "Microsoft Sans Serif"
        Me.F2_TextBox2.Location = New System.Drawing.Point(7, 42)
        Me.F2_TextBox2.Name = "F2_TextBox2"
        Me.F2_TextBox2.Size = New System.Drawing.Size(THW_SPOINT, THW_TEISEI)
        Me.F2_TextBox2.TabIndex = 8
        Me.F2_TextBox2.Text = "18"
        Me.F2_TextBox3.Location = New System.Drawing.Point(6, 66)
        Me.F2_TextBox3.Name = "F2_TextBox3"
        Me.F2_TextBox3.Size = New System.Drawing.Size(THW_TEISEI, THW_TEISEI)
        Me.F2_TextBox3.TabIndex = 7
        Me.F2_TextBox3.Text = "Red"
        Me.F2_TextBox4.Location = New System.Drawing.Point(7, 93)
        Me.F2_TextBox4.Name = "F2_TextBox4"
        Me.F2_TextBox4.Size = New System.Drawing.Size(THW_TEISEI, THW_TEISEI)
        Me.F2_TextBox4.TabIndex = 6
        Me.F2_TextBox4.Text = "True"
        Me.F2_TextBox5.Location = New System.Drawing.Point(8, THW_Get_DX)
        Me.F2_TextBox5.Name = "F2_TextBox5"
        Me.F2_TextBox5.Size = New System.Drawing.Size(THW_SPOINT, THW_TEISEI)
        Me.F2_TextBox5.TabIndex = 5
        Me.F2_TextBox5.Text = "False"
        Me.F2_TextBox6.Location = New System.Drawing.Point(7, 138)
        Me.F2_TextBox6.Name = "F2_TextBox6"
        Me.F2_TextBox6.Size = New System.Drawing.Size(THW_SPOINT, THW_TEISEI)
        Me.F2_TextBox6.TabIndex = 4
        Me.F2_TextBox6.Text = "False"
        Me.F2_TextBox7.Location = New System.Drawing.Point(6, 158)
        Me.F2_TextBox7.Name = "F2_TextBox7"
        Me.F2_TextBox7.Size = New System.Drawing.Size(THW_TEISEI, THW_TEISEI)
        Me.F2_TextBox7.TabIndex = 3
        Me.F2_TextBox7.Text = "Bold"
        Me.F2_TextBox8.Location = New System.Drawing.Point(7, 180)
        Me.F2_TextBox8.Name = "F2_TextBox8"
        Me.F2_TextBox8.Size = New System.Drawing.Size(THW_SPOINT, THW_TEISEI)
        Me.F2_TextBox8.TabIndex = 2
        Me.F2_TextBox8.Text = "Yellow"
        Me.F2_TextBox9.Location = New System.Drawing.Point(6, 202)
        Me.F2_TextBox9.Name = "F2_TextBox9"
        Me.F2_TextBox9.Size = New System.Drawing.Size(THW_TEISEI, THW_TEISEI)
        Me.F2_TextBox9.TabIndex = 1
        Me.F2_TextBox9.Text = "Black"
        Me.F2_TextBox10.Location = New System.Drawing.Point(6, 223)
        Me.F2_TextBox10.Name = "F2_TextBox10"
        Me.F2_TextBox10.Size = New System.Drawing.Size(THW_TEISEI, THW_TEISEI)
        Me.F2_TextBox10.TabIndex = 0
        Me.PictureBox38.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox38.Location = New System.Drawing.Point(205, 199)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(THW_Get_GL, 31)
        Me.PictureBox38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox38.TabIndex = 267
        Me.PictureBox38.TabStop = False
        Me.PictureBox38.Visible = False
        Me.PictureBox40.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox40.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox40.Location = New System.Drawing.Point(220, 235)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(25, 65)
        Me.PictureBox40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox40.TabIndex = 270
        Me.PictureBox40.TabStop = False
        Me.PictureBox40.Visible = False
        Me.PictureBox42.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox42.Location = New System.Drawing.Point(266, 233)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(25, 65)
        Me.PictureBox42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox42.TabIndex = 271
        Me.PictureBox42.TabStop = False
        Me.PictureBox42.Visible = False
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox1)
        Me.GroupBox42.Controls.Add(Me.ALL_TextBox3)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox3)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox4)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox5)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox7)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox6)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox8)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox9)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox10)
        Me.GroupBox42.Location = New System.Drawing.Point(940, 420)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(46, 246)
        Me.GroupBox42.TabIndex = 273
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "Rem"
        Me.GroupBox42.Visible = False
        Me.Rem_TextBox1.Location = New System.Drawing.Point(9, THW_DUP)
        Me.Rem_TextBox1.Name = "Rem_TextBox1"
        Me.Rem_TextBox1.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.Rem_TextBox1.TabIndex = THW_QSL
        Me.Rem_TextBox1.Text = "Microsoft Sans Serif"
        Me.Rem_TextBox3.Location = New System.Drawing.Point(7, 58)
        Me.Rem_TextBox3.Name = "Rem_TextBox3"
        Me.Rem_TextBox3.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Rem_TextBox3.TabIndex = 7
        Me.Rem_TextBox3.Text = "Red"
        Me.Rem_TextBox4.Location = New System.Drawing.Point(THW_QSL, 76)
        Me.Rem_TextBox4.Name = "Rem_TextBox4"
        Me.Rem_TextBox4.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Rem_TextBox4.TabIndex = 6
        Me.Rem_TextBox4.Text = "True"
        Me.Rem_TextBox5.Location = New System.Drawing.Point(THW_QSL, 94)
        Me.Rem_TextBox5.Name = "Rem_TextBox5"
        Me.Rem_TextBox5.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Rem_TextBox5.TabIndex = 5
        Me.Rem_TextBox5.Text = "False"
        Me.Rem_TextBox7.Location = New System.Drawing.Point(THW_QTH, 140)
        Me.Rem_TextBox7.Name = "Rem_TextBox7"
        Me.Rem_TextBox7.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.Rem_TextBox7.TabIndex = 4
        Me.Rem_TextBox7.Text = "Bold"
        Me.Rem_TextBox6.Location = New System.Drawing.Point(THW_QTH, THW_GetSPOINT)
        Me.Rem_TextBox6.Name = "Rem_TextBox6"
        Me.Rem_TextBox6.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Rem_TextBox6.TabIndex = 0
        Me.Rem_TextBox6.Text = "False"
        Me.Rem_TextBox8.Location = New System.Drawing.Point(THW_QTH, 165)
        Me.Rem_TextBox8.Name = "Rem_TextBox8"
        Me.Rem_TextBox8.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Rem_TextBox8.TabIndex = 3
        Me.Rem_TextBox8.Text = "Yellow"
        Me.Rem_TextBox9.Location = New System.Drawing.Point(THW_REMARKS1, 191)
        Me.Rem_TextBox9.Name = "Rem_TextBox9"
        Me.Rem_TextBox9.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.Rem_TextBox9.TabIndex = 2
        Me.Rem_TextBox9.Text = "Black"
        Me.Rem_TextBox10.Location = New System.Drawing.Point(16, 216)
        Me.Rem_TextBox10.Name = "Rem_TextBox10"
        Me.Rem_TextBox10.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Rem_TextBox10.TabIndex = 1
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox1)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox2)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox3)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox4)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox5)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox7)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox6)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox8)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox9)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox10)
        Me.GroupBox43.Location = New System.Drawing.Point(772, 407)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(40, 241)
        Me.GroupBox43.TabIndex = 274
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "RIG"
        Me.GroupBox43.Visible = False
        Me.Rig_TextBox1.Location = New System.Drawing.Point(7, THW_PTTOFF)
        Me.Rig_TextBox1.Name = "Rig_TextBox1"
        Me.Rig_TextBox1.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Rig_TextBox1.TabIndex = 9
        Me.Rig_TextBox1.Text = "Microsoft Sans Serif"
        Me.Rig_TextBox2.Location = New System.Drawing.Point(7, 47)
        Me.Rig_TextBox2.Name = "Rig_TextBox2"
        Me.Rig_TextBox2.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Rig_TextBox2.TabIndex = 8
        Me.Rig_TextBox2.Text = "12"
        Me.Rig_TextBox3.Location = New System.Drawing.Point(7, 64)
        Me.Rig_TextBox3.Name = "Rig_TextBox3"
        Me.Rig_TextBox3.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Rig_TextBox3.TabIndex = 7
        Me.Rig_TextBox3.Text = "Red"
        Me.Rig_TextBox4.Location = New System.Drawing.Point(7, 83)
        Me.Rig_TextBox4.Name = "Rig_TextBox4"
        Me.Rig_TextBox4.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Rig_TextBox4.TabIndex = 6
        Me.Rig_TextBox4.Text = "True"
        Me.Rig_TextBox5.Location = New System.Drawing.Point(7, THW_Get_HIS)
        Me.Rig_TextBox5.Name = "Rig_TextBox5"
        Me.Rig_TextBox5.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Rig_TextBox5.TabIndex = 5
        Me.Rig_TextBox5.Text = "False"
        Me.Rig_TextBox7.Location = New System.Drawing.Point(7, 143)
        Me.Rig_TextBox7.Name = "Rig_TextBox7"
        Me.Rig_TextBox7.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Rig_TextBox7.TabIndex = 4
        Me.Rig_TextBox7.Text = "Bold"
        Me.Rig_TextBox6.Location = New System.Drawing.Point(7, THW_GetPTTONOFF)
        Me.Rig_TextBox6.Name = "Rig_TextBox6"
        Me.Rig_TextBox6.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Rig_TextBox6.TabIndex = 0
        Me.Rig_TextBox6.Text = "False"
        Me.Rig_TextBox8.Location = New System.Drawing.Point(7, 160)
        Me.Rig_TextBox8.Name = "Rig_TextBox8"
        Me.Rig_TextBox8.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Rig_TextBox8.TabIndex = 3
        Me.Rig_TextBox8.Text = "Yellow"
        Me.Rig_TextBox9.Location = New System.Drawing.Point(7, 182)
        Me.Rig_TextBox9.Name = "Rig_TextBox9"
        Me.Rig_TextBox9.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Rig_TextBox9.TabIndex = 2
        Me.Rig_TextBox9.Text = "Black"
        Me.Rig_TextBox10.Location = New System.Drawing.Point(7, 206)
        Me.Rig_TextBox10.Name = "Rig_TextBox10"
        Me.Rig_TextBox10.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Rig_TextBox10.TabIndex = 1
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox1)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox2)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox3)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox4)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox5)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox7)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox6)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox8)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox9)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox10)
        Me.GroupBox44.Location = New System.Drawing.Point(818, 407)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(35, 251)
        Me.GroupBox44.TabIndex = 275
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "Qth"
        Me.GroupBox44.Visible = False
        Me.Qth_TextBox1.Location = New System.Drawing.Point(7, THW_DUP)
        Me.Qth_TextBox1.Name = "Qth_TextBox1"
        Me.Qth_TextBox1.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Qth_TextBox1.TabIndex = 9
        Me.Qth_TextBox1.Text = "Microsoft Sans Serif"
        Me.Qth_TextBox2.Location = New System.Drawing.Point(7, 41)
        Me.Qth_TextBox2.Name = "Qth_TextBox2"
        Me.Qth_TextBox2.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Qth_TextBox2.TabIndex = 8
        Me.Qth_TextBox2.Text = "12"
        Me.Qth_TextBox3.Location = New System.Drawing.Point(7, 68)
        Me.Qth_TextBox3.Name = "Qth_TextBox3"
        Me.Qth_TextBox3.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Qth_TextBox3.TabIndex = 7
        Me.Qth_TextBox3.Text = "Red"
        Me.Qth_TextBox4.Location = New System.Drawing.Point(7, 89)
        Me.Qth_TextBox4.Name = "Qth_TextBox4"
        Me.Qth_TextBox4.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Qth_TextBox4.TabIndex = 6
        Me.Qth_TextBox4.Text = "True"
        Me.Qth_TextBox5.Location = New System.Drawing.Point(7, THW_Get_CODE)
        Me.Qth_TextBox5.Name = "Qth_TextBox5"
        Me.Qth_TextBox5.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Qth_TextBox5.TabIndex = 5
        Me.Qth_TextBox5.Text = "False"
        Me.Qth_TextBox7.Location = New System.Drawing.Point(7, 155)
        Me.Qth_TextBox7.Name = "Qth_TextBox7"
        Me.Qth_TextBox7.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Qth_TextBox7.TabIndex = 4
        Me.Qth_TextBox7.Text = "Bold"
        Me.Qth_TextBox6.Location = New System.Drawing.Point(7, 133)
        Me.Qth_TextBox6.Name = "Qth_TextBox6"
        Me.Qth_TextBox6.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Qth_TextBox6.TabIndex = 0
        Me.Qth_TextBox6.Text = "False"
        Me.Qth_TextBox8.Location = New System.Drawing.Point(7, 176)
        Me.Qth_TextBox8.Name = "Qth_TextBox8"
        Me.Qth_TextBox8.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Qth_TextBox8.TabIndex = 3
        Me.Qth_TextBox8.Text = "Yellow"
        Me.Qth_TextBox9.Location = New System.Drawing.Point(7, 199)
        Me.Qth_TextBox9.Name = "Qth_TextBox9"
        Me.Qth_TextBox9.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Qth_TextBox9.TabIndex = 2
        Me.Qth_TextBox9.Text = "Black"
        Me.Qth_TextBox10.Location = New System.Drawing.Point(7, 220)
        Me.Qth_TextBox10.Name = "Qth_TextBox10"
        Me.Qth_TextBox10.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.Qth_TextBox10.TabIndex = 1
        Me.PictureBox47.BackColor = System.Drawing.Color.Blue
        Me.PictureBox47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox47.Location = New System.Drawing.Point(309, 261)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(THW_TEISEI, THW_PTTONOFF)
        Me.PictureBox47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox47.TabIndex = 276
        Me.PictureBox47.TabStop = False
        Me.Timer2.Interval = 1000
        Me.PictureBox48.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureBox48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox48.Location = New System.Drawing.Point(350, 236)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(30, THW_PTTON)
        Me.PictureBox48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox48.TabIndex = 277
        Me.PictureBox48.TabStop = False
        Me.PictureBox49.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureBox49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox49.Location = New System.Drawing.Point(366, 277)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(31, THW_PTTON)
        Me.PictureBox49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox49.TabIndex = 278
        Me.PictureBox49.TabStop = False
        Me.PictureBox50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox50.Location = New System.Drawing.Point(470, 269)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(30, THW_PTTON)
        Me.PictureBox50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox50.TabIndex = 279
        Me.PictureBox50.TabStop = False
        Me.PictureBox52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox52.Location = New System.Drawing.Point(489, 310)
        Me.PictureBox52.Name = "PictureBox52"
        Me.PictureBox52.Size = New System.Drawing.Size(30, THW_PTTON)
        Me.PictureBox52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox52.TabIndex = 281
        Me.PictureBox52.TabStop = False
        Me.PictureBox51.BackColor = System.Drawing.Color.White
        Me.PictureBox51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox51.Location = New System.Drawing.Point(248, 139)
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.Size = New System.Drawing.Size(THW_ALL, THW_PTTONOFF)
        Me.PictureBox51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox51.TabIndex = 284
        Me.PictureBox51.TabStop = False
        Me.PictureBox53.BackColor = System.Drawing.Color.White
        Me.PictureBox53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox53.Location = New System.Drawing.Point(248, 171)
        Me.PictureBox53.Name = "PictureBox53"
        Me.PictureBox53.Size = New System.Drawing.Size(THW_ALL, THW_PTTONOFF)
        Me.PictureBox53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox53.TabIndex = 285
        Me.PictureBox53.TabStop = False
        Me.PictureBox61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox61.Location = New System.Drawing.Point(6, 192)
        Me.PictureBox61.Name = "PictureBox61"
        Me.PictureBox61.Size = New System.Drawing.Size(40, 28)
        Me.PictureBox61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox61.TabIndex = 286
        Me.PictureBox61.TabStop = False
        Me.PictureBox62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox62.Location = New System.Drawing.Point(6, 158)
        Me.PictureBox62.Name = "PictureBox62"
        Me.PictureBox62.Size = New System.Drawing.Size(40, 28)
        Me.PictureBox62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox62.TabIndex = 287
        Me.PictureBox62.TabStop = False
        Me.PictureBox63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox63.Location = New System.Drawing.Point(6, THW_GetPTTOFF)
        Me.PictureBox63.Name = "PictureBox63"
        Me.PictureBox63.Size = New System.Drawing.Size(40, 28)
        Me.PictureBox63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox63.TabIndex = 288
        Me.PictureBox63.TabStop = False
        Me.PictureBox64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox64.Location = New System.Drawing.Point(6, 90)
        Me.PictureBox64.Name = "PictureBox64"
        Me.PictureBox64.Size = New System.Drawing.Size(40, 28)
        Me.PictureBox64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox64.TabIndex = 289
        Me.PictureBox64.TabStop = False
        Me.PictureBox65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox65.Location = New System.Drawing.Point(6, 56)
        Me.PictureBox65.Name = "PictureBox65"
        Me.PictureBox65.Size = New System.Drawing.Size(40, 28)
        Me.PictureBox65.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox65.TabIndex = 290
        Me.PictureBox65.TabStop = False
        Me.PictureBox66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox66.Location = New System.Drawing.Point(6, THW_PTTONOFF)
        Me.PictureBox66.Name = "PictureBox66"
        Me.PictureBox66.Size = New System.Drawing.Size(40, 28)
        Me.PictureBox66.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox66.TabIndex = 291
        Me.PictureBox66.TabStop = False
        Me.PictureBox66.Visible = False
        Me.Timer3.Interval = 1000
        Me.PictureBox21.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox21.Location = New System.Drawing.Point(THW_Get_FREQ, 192)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox21.TabIndex = 248
        Me.PictureBox21.TabStop = False
        Me.PictureBox20.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox20.Location = New System.Drawing.Point(THW_PTTONOFF, 192)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 247
        Me.PictureBox20.TabStop = False
        Me.Timer4.Interval = 1000
        Me.P2_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P2_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.P2_NumericUpDown1.Location = New System.Drawing.Point(388, 236)
        Me.P2_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.P2_NumericUpDown1.Name = "P2_NumericUpDown1"
        Me.P2_NumericUpDown1.Size = New System.Drawing.Size(28, THW_TEISEIDATAUP)
        Me.P2_NumericUpDown1.TabIndex = 327
        Me.P2_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.P2_NumericUpDown1.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.P3_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P3_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.P3_NumericUpDown1.Location = New System.Drawing.Point(403, 277)
        Me.P3_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.P3_NumericUpDown1.Name = "P3_NumericUpDown1"
        Me.P3_NumericUpDown1.Size = New System.Drawing.Size(28, THW_TEISEIDATAUP)
        Me.P3_NumericUpDown1.TabIndex = 328
        Me.P3_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.P3_NumericUpDown1.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(230, 142)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.CheckBox2.TabIndex = 329
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(230, 173)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.CheckBox3.TabIndex = 330
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown1.Location = New System.Drawing.Point(528, 3)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {THW_ALL, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(35, THW_TEISEIDATAUP)
        Me.NumericUpDown1.TabIndex = 332
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Value = New Decimal(New Integer() {THW_QSL, 0, 0, 0})
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(563, 2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(THW_SPOINT, 25)
        Me.Button4.TabIndex = 333
        Me.Button4.Text = "#"
        Me.Button4.UseVisualStyleBackColor = True
        Me.PictureBox33.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox33.Location = New System.Drawing.Point(THW_Get_MODE, 328)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(68, THW_PTTONOFF)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox33.TabIndex = 334
        Me.PictureBox33.TabStop = False
        Me.PictureBox33.Visible = False
        Me.PictureBox36.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox36.Location = New System.Drawing.Point(THW_Get_FREQ, 356)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(69, THW_PTTONOFF)
        Me.PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox36.TabIndex = 335
        Me.PictureBox36.TabStop = False
        Me.PictureBox36.Visible = False
        Me.Timer5.Interval = 1000
        Me.GroupBox10.Controls.Add(Me.TabControl6)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox10.Controls.Add(Me.Qsl_CheckBox1)
        Me.GroupBox10.Controls.Add(Me.Button18)
        Me.GroupBox10.Controls.Add(Me.GroupBox48)
        Me.GroupBox10.Controls.Add(Me.GroupBox12)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(589, 2)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(270, 396)
        Me.GroupBox10.TabIndex = 336
        Me.GroupBox10.TabStop = False
        Me.Button18.BackColor = System.Drawing.Color.Yellow
        Me.Button18.Location = New System.Drawing.Point(163, 358)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(THW_Get_HIS, 31)
        Me.Button18.TabIndex = 330
        Me.Button18.Text = "QSL 画像  LOAD"
        Me.Button18.UseVisualStyleBackColor = False
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.BackColor = System.Drawing.Color.Red
        Me.CheckBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox9.ForeColor = System.Drawing.Color.White
        Me.CheckBox9.Location = New System.Drawing.Point(0, 378)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(82, THW_TEISEI)
        Me.CheckBox9.TabIndex = 337
        Me.CheckBox9.Text = "HamQSL"
        Me.CheckBox9.UseVisualStyleBackColor = False
        Me.GroupBox16.Controls.Add(Me.H1_TextBox1)
        Me.GroupBox16.Controls.Add(Me.H1_TextBox2)
        Me.GroupBox16.Controls.Add(Me.H1_TextBox3)
        Me.GroupBox16.Controls.Add(Me.H1_TextBox4)
        Me.GroupBox16.Controls.Add(Me.H1_TextBox5)
        Me.GroupBox16.Controls.Add(Me.H1_TextBox10)
        Me.GroupBox16.Controls.Add(Me.H1_TextBox6)
        Me.GroupBox16.Controls.Add(Me.H1_TextBox7)
        Me.GroupBox16.Controls.Add(Me.H1_TextBox8)
        Me.GroupBox16.Controls.Add(Me.H1_TextBox9)
        Me.GroupBox16.Location = New System.Drawing.Point(1157, 431)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(38, 255)
        Me.GroupBox16.TabIndex = 338
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "H1"
        Me.GroupBox16.Visible = False
        Me.H1_TextBox1.Location = New System.Drawing.Point(6, THW_ALL)
        Me.H1_TextBox1.Name = "H1_TextBox1"
        Me.H1_TextBox1.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.H1_TextBox1.TabIndex = 9
        Me.H1_TextBox1.Text = "Microsoft Sans Serif"
        Me.H1_TextBox2.Location = New System.Drawing.Point(7, 42)
        Me.H1_TextBox2.Name = "H1_TextBox2"
        Me.H1_TextBox2.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H1_TextBox2.TabIndex = 8
        Me.H1_TextBox2.Text = "18"
        Me.H1_TextBox3.Location = New System.Drawing.Point(7, 66)
        Me.H1_TextBox3.Name = "H1_TextBox3"
        Me.H1_TextBox3.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H1_TextBox3.TabIndex = 7
        Me.H1_TextBox3.Text = "Red"
        Me.H1_TextBox4.Location = New System.Drawing.Point(7, 88)
        Me.H1_TextBox4.Name = "H1_TextBox4"
        Me.H1_TextBox4.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H1_TextBox4.TabIndex = 6
        Me.H1_TextBox4.Text = "True"
        Me.H1_TextBox5.Location = New System.Drawing.Point(7, THW_Get_REMARKS1)
        Me.H1_TextBox5.Name = "H1_TextBox5"
        Me.H1_TextBox5.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H1_TextBox5.TabIndex = 5
        Me.H1_TextBox5.Text = "False"
        Me.H1_TextBox10.Location = New System.Drawing.Point(7, 221)
        Me.H1_TextBox10.Name = "H1_TextBox10"
        Me.H1_TextBox10.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H1_TextBox10.TabIndex = 0
        Me.H1_TextBox6.Location = New System.Drawing.Point(7, 132)
        Me.H1_TextBox6.Name = "H1_TextBox6"
        Me.H1_TextBox6.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H1_TextBox6.TabIndex = 4
        Me.H1_TextBox6.Text = "False"
        Me.H1_TextBox7.Location = New System.Drawing.Point(7, 153)
        Me.H1_TextBox7.Name = "H1_TextBox7"
        Me.H1_TextBox7.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H1_TextBox7.TabIndex = 3
        Me.H1_TextBox7.Text = "Bold"
        Me.H1_TextBox8.Location = New System.Drawing.Point(7, 174)
        Me.H1_TextBox8.Name = "H1_TextBox8"
        Me.H1_TextBox8.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H1_TextBox8.TabIndex = 2
        Me.H1_TextBox8.Text = "Yellow"
        Me.H1_TextBox9.Location = New System.Drawing.Point(7, 195)
        Me.H1_TextBox9.Name = "H1_TextBox9"
        Me.H1_TextBox9.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H1_TextBox9.TabIndex = 1
        Me.H1_TextBox9.Text = "Black"
        Me.GroupBox23.Controls.Add(Me.H2_TextBox1)
        Me.GroupBox23.Controls.Add(Me.H2_TextBox2)
        Me.GroupBox23.Controls.Add(Me.H2_TextBox3)
        Me.GroupBox23.Controls.Add(Me.H2_TextBox4)
        Me.GroupBox23.Controls.Add(Me.H2_TextBox5)
        Me.GroupBox23.Controls.Add(Me.H2_TextBox10)
        Me.GroupBox23.Controls.Add(Me.H2_TextBox6)
        Me.GroupBox23.Controls.Add(Me.H2_TextBox7)
        Me.GroupBox23.Controls.Add(Me.H2_TextBox8)
        Me.GroupBox23.Controls.Add(Me.H2_TextBox9)
        Me.GroupBox23.Location = New System.Drawing.Point(1191, 428)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(38, 255)
        Me.GroupBox23.TabIndex = 339
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "H2"
        Me.GroupBox23.Visible = False
        Me.H2_TextBox1.Location = New System.Drawing.Point(6, THW_ALL)
        Me.H2_TextBox1.Name = "H2_TextBox1"
        Me.H2_TextBox1.Size = New System.Drawing.Size(THW_PTTONOFF, THW_TEISEI)
        Me.H2_TextBox1.TabIndex = 9
        Me.H2_TextBox1.Text = "Microsoft Sans Serif"
        Me.H2_TextBox2.Location = New System.Drawing.Point(7, 42)
        Me.H2_TextBox2.Name = "H2_TextBox2"
        Me.H2_TextBox2.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H2_TextBox2.TabIndex = 8
        Me.H2_TextBox2.Text = "18"
        Me.H2_TextBox3.Location = New System.Drawing.Point(7, 66)
        Me.H2_TextBox3.Name = "H2_TextBox3"
        Me.H2_TextBox3.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H2_TextBox3.TabIndex = 7
        Me.H2_TextBox3.Text = "Red"
        Me.H2_TextBox4.Location = New System.Drawing.Point(7, 88)
        Me.H2_TextBox4.Name = "H2_TextBox4"
        Me.H2_TextBox4.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H2_TextBox4.TabIndex = 6
        Me.H2_TextBox4.Text = "True"
        Me.H2_TextBox5.Location = New System.Drawing.Point(7, THW_Get_REMARKS1)
        Me.H2_TextBox5.Name = "H2_TextBox5"
        Me.H2_TextBox5.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H2_TextBox5.TabIndex = 5
        Me.H2_TextBox5.Text = "False"
        Me.H2_TextBox10.Location = New System.Drawing.Point(7, 221)
        Me.H2_TextBox10.Name = "H2_TextBox10"
        Me.H2_TextBox10.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H2_TextBox10.TabIndex = 0
        Me.H2_TextBox6.Location = New System.Drawing.Point(7, 132)
        Me.H2_TextBox6.Name = "H2_TextBox6"
        Me.H2_TextBox6.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H2_TextBox6.TabIndex = 4
        Me.H2_TextBox6.Text = "False"
        Me.H2_TextBox7.Location = New System.Drawing.Point(7, 153)
        Me.H2_TextBox7.Name = "H2_TextBox7"
        Me.H2_TextBox7.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H2_TextBox7.TabIndex = 3
        Me.H2_TextBox7.Text = "Bold"
        Me.H2_TextBox8.Location = New System.Drawing.Point(7, 174)
        Me.H2_TextBox8.Name = "H2_TextBox8"
        Me.H2_TextBox8.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H2_TextBox8.TabIndex = 2
        Me.H2_TextBox8.Text = "Yellow"
        Me.H2_TextBox9.Location = New System.Drawing.Point(7, 195)
        Me.H2_TextBox9.Name = "H2_TextBox9"
        Me.H2_TextBox9.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.H2_TextBox9.TabIndex = 1
        Me.H2_TextBox9.Text = "Black"
        Me.TabControl6.Controls.Add(Me.TabPage23)
        Me.TabControl6.Controls.Add(Me.TabPage24)
        Me.TabControl6.Location = New System.Drawing.Point(6, 134)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(252, 79)
        Me.TabControl6.TabIndex = 340
        Me.TabPage23.Controls.Add(Me.Button23)
        Me.TabPage23.Controls.Add(Me.Button37)
        Me.TabPage23.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage23.Size = New System.Drawing.Size(244, 53)
        Me.TabPage23.TabIndex = 0
        Me.TabPage23.Text = "Hamlog Data GET"
        Me.TabPage23.UseVisualStyleBackColor = True
        Me.TabPage24.Controls.Add(Me.CheckBox10)
        Me.TabPage24.Controls.Add(Me.CheckBox4)
        Me.TabPage24.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage24.Size = New System.Drawing.Size(244, 53)
        Me.TabPage24.TabIndex = 1
        Me.TabPage24.Text = "QSLp SET"
        Me.TabPage24.UseVisualStyleBackColor = True
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(THW_QTH, 6)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(171, THW_DUP)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Text = "Hamlog Data GET > QRZ.com"
        Me.CheckBox4.UseVisualStyleBackColor = True
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(THW_QTH, 29)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(167, THW_DUP)
        Me.CheckBox10.TabIndex = 1
        Me.CheckBox10.Text = "Email UP > Hamlog / QSL CH"
        Me.CheckBox10.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1304, 749)
        Me.Controls.Add(Me.GroupBox23)
        Me.Controls.Add(Me.GroupBox16)
        Me.Controls.Add(Me.CheckBox9)
        Me.Controls.Add(Me.CheckBox15)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.PictureBox36)
        Me.Controls.Add(Me.PictureBox33)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CheckBox18)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.GroupBox20)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.P3_NumericUpDown1)
        Me.Controls.Add(Me.P3_CheckBox1)
        Me.Controls.Add(Me.P2_NumericUpDown1)
        Me.Controls.Add(Me.P2_CheckBox1)
        Me.Controls.Add(Me.Obi2_NumericUpDown1)
        Me.Controls.Add(Me.Obi2_CheckBox1)
        Me.Controls.Add(Me.Obi1_CheckBox1)
        Me.Controls.Add(Me.Obi1_NumericUpDown1)
        Me.Controls.Add(Me.PictureBox66)
        Me.Controls.Add(Me.PictureBox65)
        Me.Controls.Add(Me.PictureBox64)
        Me.Controls.Add(Me.PictureBox63)
        Me.Controls.Add(Me.PictureBox62)
        Me.Controls.Add(Me.PictureBox61)
        Me.Controls.Add(Me.PictureBox53)
        Me.Controls.Add(Me.PictureBox51)
        Me.Controls.Add(Me.PictureBox52)
        Me.Controls.Add(Me.PictureBox50)
        Me.Controls.Add(Me.PictureBox49)
        Me.Controls.Add(Me.PictureBox48)
        Me.Controls.Add(Me.PictureBox47)
        Me.Controls.Add(Me.GroupBox44)
        Me.Controls.Add(Me.GroupBox43)
        Me.Controls.Add(Me.GroupBox42)
        Me.Controls.Add(Me.PictureBox42)
        Me.Controls.Add(Me.PictureBox40)
        Me.Controls.Add(Me.PictureBox38)
        Me.Controls.Add(Me.PictureBox37)
        Me.Controls.Add(Me.PictureBox35)
        Me.Controls.Add(Me.PictureBox34)
        Me.Controls.Add(Me.GroupBox33)
        Me.Controls.Add(Me.GroupBox32)
        Me.Controls.Add(Me.PictureBox31)
        Me.Controls.Add(Me.PictureBox29)
        Me.Controls.Add(Me.PictureBox28)
        Me.Controls.Add(Me.PictureBox30)
        Me.Controls.Add(Me.PictureBox25)
        Me.Controls.Add(Me.PictureBox27)
        Me.Controls.Add(Me.PictureBox24)
        Me.Controls.Add(Me.PictureBox26)
        Me.Controls.Add(Me.PictureBox23)
        Me.Controls.Add(Me.PictureBox22)
        Me.Controls.Add(Me.PictureBox21)
        Me.Controls.Add(Me.PictureBox20)
        Me.Controls.Add(Me.PictureBox17)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox14)
    End Sub

End Class

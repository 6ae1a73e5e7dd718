Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.CheckBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox18.Location = New System.Drawing.Point(513, 3)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.CheckBox18.TabIndex = 155
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'TextBox212
        '
        Me.TextBox212.BackColor = System.Drawing.Color.White
        Me.TextBox212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox212.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox212.ForeColor = System.Drawing.Color.Black
        Me.TextBox212.Location = New System.Drawing.Point(65, 35)
        Me.TextBox212.Name = "TextBox212"
        Me.TextBox212.ReadOnly = True
        Me.TextBox212.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEIDATAUP)
        Me.TextBox212.TabIndex = 284
        Me.TextBox212.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox211
        '
        Me.TextBox211.BackColor = System.Drawing.Color.White
        Me.TextBox211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox211.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox211.ForeColor = System.Drawing.Color.Black
        Me.TextBox211.Location = New System.Drawing.Point(38, 35)
        Me.TextBox211.Name = "TextBox211"
        Me.TextBox211.ReadOnly = True
        Me.TextBox211.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEIDATAUP)
        Me.TextBox211.TabIndex = 281
        Me.TextBox211.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox210
        '
        Me.TextBox210.BackColor = System.Drawing.Color.White
        Me.TextBox210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox210.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox210.ForeColor = System.Drawing.Color.Black
        Me.TextBox210.Location = New System.Drawing.Point(THW_QTH, 34)
        Me.TextBox210.Name = "TextBox210"
        Me.TextBox210.ReadOnly = True
        Me.TextBox210.Size = New System.Drawing.Size(THW_TEISEI, THW_TEISEIDATAUP)
        Me.TextBox210.TabIndex = 280
        Me.TextBox210.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 57)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(87, THW_REMARKS1)
        Me.Label30.TabIndex = 165
        Me.Label30.Text = "/なしコールサイン"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(6, 31)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(THW_Get_CALL, THW_TEISEI)
        Me.TextBox14.TabIndex = 177
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, THW_DUP)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(95, THW_REMARKS1)
        Me.Label32.TabIndex = 178
        Me.Label32.Text = "FTP UP File Name"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBox19)
        Me.GroupBox4.Controls.Add(Me.TextBox2)
        Me.GroupBox4.Controls.Add(Me.CheckBox29)
        Me.GroupBox4.Controls.Add(Me.CheckBox28)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.TextBox161)
        Me.GroupBox4.Controls.Add(Me.TextBox160)
        Me.GroupBox4.Controls.Add(Me.TextBox266)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.TextBox265)
        Me.GroupBox4.Controls.Add(Me.TextBox222)
        Me.GroupBox4.Controls.Add(Me.GroupBox6)
        Me.GroupBox4.Controls.Add(Me.TextBox20)
        Me.GroupBox4.Controls.Add(Me.TextBox264)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.TextBox263)
        Me.GroupBox4.Controls.Add(Me.Label93)
        Me.GroupBox4.Controls.Add(Me.TextBox262)
        Me.GroupBox4.Controls.Add(Me.TextBox216)
        Me.GroupBox4.Controls.Add(Me.TextBox261)
        Me.GroupBox4.Controls.Add(Me.Label67)
        Me.GroupBox4.Controls.Add(Me.TextBox215)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.TextBox10)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.TextBox214)
        Me.GroupBox4.Controls.Add(Me.GroupBox40)
        Me.GroupBox4.Controls.Add(Me.GroupBox38)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.TextBox166)
        Me.GroupBox4.Controls.Add(Me.Label100)
        Me.GroupBox4.Controls.Add(Me.PictureBox46)
        Me.GroupBox4.Controls.Add(Me.Label80)
        Me.GroupBox4.Controls.Add(Me.TextBox115)
        Me.GroupBox4.Controls.Add(Me.Label79)
        Me.GroupBox4.Controls.Add(Me.Label78)
        Me.GroupBox4.Controls.Add(Me.Label77)
        Me.GroupBox4.Controls.Add(Me.Label76)
        Me.GroupBox4.Controls.Add(Me.TextBox113)
        Me.GroupBox4.Controls.Add(Me.TextBox111)
        Me.GroupBox4.Controls.Add(Me.Label75)
        Me.GroupBox4.Controls.Add(Me.TextBox109)
        Me.GroupBox4.Controls.Add(Me.Label60)
        Me.GroupBox4.Controls.Add(Me.TextBox105)
        Me.GroupBox4.Controls.Add(Me.TextBox103)
        Me.GroupBox4.Controls.Add(Me.TextBox101)
        Me.GroupBox4.Controls.Add(Me.Label59)
        Me.GroupBox4.Controls.Add(Me.Label55)
        Me.GroupBox4.Controls.Add(Me.TextBox122)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Controls.Add(Me.TextBox123)
        Me.GroupBox4.Controls.Add(Me.PictureBox43)
        Me.GroupBox4.Controls.Add(Me.PictureBox41)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.TextBox128)
        Me.GroupBox4.Controls.Add(Me.TextBox127)
        Me.GroupBox4.Controls.Add(Me.TextBox3)
        Me.GroupBox4.Controls.Add(Me.TextBox49)
        Me.GroupBox4.Controls.Add(Me.PictureBox9)
        Me.GroupBox4.Controls.Add(Me.PictureBox8)
        Me.GroupBox4.Controls.Add(Me.PictureBox7)
        Me.GroupBox4.Controls.Add(Me.TextBox29)
        Me.GroupBox4.Controls.Add(Me.Label64)
        Me.GroupBox4.Controls.Add(Me.TextBox18)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.TextBox14)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(THW_REMARKS1, 429)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(760, 289)
        Me.GroupBox4.TabIndex = 181
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(221, 78)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(87, 45)
        Me.TextBox19.TabIndex = 381
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(223, 27)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(87, 45)
        Me.TextBox2.TabIndex = 380
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(601, THW_Get_HIS)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, THW_REMARKS1)
        Me.Label4.TabIndex = 379
        Me.Label4.Text = "ToUrCALL"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(602, 197)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, THW_REMARKS1)
        Me.Label15.TabIndex = 377
        Me.Label15.Text = "QsoDataY"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(602, 153)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, THW_REMARKS1)
        Me.Label14.TabIndex = 376
        Me.Label14.Text = "QsoDataX"
        '
        'TextBox161
        '
        Me.TextBox161.BackColor = System.Drawing.Color.White
        Me.TextBox161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox161.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox161.ForeColor = System.Drawing.Color.Black
        Me.TextBox161.Location = New System.Drawing.Point(605, 215)
        Me.TextBox161.Name = "TextBox161"
        Me.TextBox161.ReadOnly = True
        Me.TextBox161.Size = New System.Drawing.Size(42, THW_TEISEIDATAUP)
        Me.TextBox161.TabIndex = 375
        Me.TextBox161.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox160
        '
        Me.TextBox160.BackColor = System.Drawing.Color.White
        Me.TextBox160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox160.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox160.ForeColor = System.Drawing.Color.Black
        Me.TextBox160.Location = New System.Drawing.Point(603, 169)
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.ReadOnly = True
        Me.TextBox160.Size = New System.Drawing.Size(42, THW_TEISEIDATAUP)
        Me.TextBox160.TabIndex = 374
        Me.TextBox160.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox266
        '
        Me.TextBox266.Location = New System.Drawing.Point(316, 178)
        Me.TextBox266.Name = "TextBox266"
        Me.TextBox266.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.TextBox266.TabIndex = 372
        Me.TextBox266.Text = "A"
        Me.TextBox266.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(314, 35)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(62, THW_REMARKS1)
        Me.Label22.TabIndex = 340
        Me.Label22.Text = "JARL CALL"
        '
        'TextBox265
        '
        Me.TextBox265.Location = New System.Drawing.Point(316, 154)
        Me.TextBox265.Name = "TextBox265"
        Me.TextBox265.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.TextBox265.TabIndex = 371
        Me.TextBox265.Text = "C"
        Me.TextBox265.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox222
        '
        Me.TextBox222.Location = New System.Drawing.Point(6, 129)
        Me.TextBox222.Name = "TextBox222"
        Me.TextBox222.Size = New System.Drawing.Size(82, THW_TEISEI)
        Me.TextBox222.TabIndex = 339
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.TextBox213)
        Me.GroupBox6.Controls.Add(Me.TextBox212)
        Me.GroupBox6.Controls.Add(Me.TextBox211)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.TextBox210)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Location = New System.Drawing.Point(470, 142)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(THW_GetSAVE, 75)
        Me.GroupBox6.TabIndex = 326
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Waku色"
        Me.GroupBox6.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(86, THW_SAVE)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, THW_REMARKS1)
        Me.Label2.TabIndex = 189
        Me.Label2.Text = "Waku"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(65, THW_DUP)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(THW_TEISEI, THW_REMARKS1)
        Me.Label3.TabIndex = 188
        Me.Label3.Text = "P3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(36, THW_SAVE)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(THW_TEISEI, THW_REMARKS1)
        Me.Label9.TabIndex = 185
        Me.Label9.Text = "P2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, THW_TEISEIDATAUP)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, THW_REMARKS1)
        Me.Label12.TabIndex = 184
        Me.Label12.Text = "TOP"
        '
        'TextBox264
        '
        Me.TextBox264.Location = New System.Drawing.Point(316, 129)
        Me.TextBox264.Name = "TextBox264"
        Me.TextBox264.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.TextBox264.TabIndex = 370
        Me.TextBox264.Text = "E"
        Me.TextBox264.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, THW_Get_GL)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(94, THW_REMARKS1)
        Me.Label19.TabIndex = 338
        Me.Label19.Text = "QSLp一時表示用"
        '
        'TextBox263
        '
        Me.TextBox263.Location = New System.Drawing.Point(316, THW_Get_DATE)
        Me.TextBox263.Name = "TextBox263"
        Me.TextBox263.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.TextBox263.TabIndex = 369
        Me.TextBox263.Text = "3"
        Me.TextBox263.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(THW_Get_DX, 59)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(90, THW_REMARKS1)
        Me.Label93.TabIndex = 337
        Me.Label93.Text = "QSLpSave Name"
        '
        'TextBox262
        '
        Me.TextBox262.Location = New System.Drawing.Point(316, 77)
        Me.TextBox262.Name = "TextBox262"
        Me.TextBox262.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.TextBox262.TabIndex = 368
        Me.TextBox262.Text = "H"
        Me.TextBox262.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox216
        '
        Me.TextBox216.Location = New System.Drawing.Point(THW_Get_ALL, WM_COPYDATA)
        Me.TextBox216.Name = "TextBox216"
        Me.TextBox216.Size = New System.Drawing.Size(THW_Get_CALL, THW_TEISEI)
        Me.TextBox216.TabIndex = 336
        '
        'TextBox261
        '
        Me.TextBox261.Location = New System.Drawing.Point(316, 50)
        Me.TextBox261.Name = "TextBox261"
        Me.TextBox261.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.TextBox261.TabIndex = 367
        Me.TextBox261.Text = "J"
        Me.TextBox261.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(222, 150)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(45, THW_REMARKS1)
        Me.Label67.TabIndex = 335
        Me.Label67.Text = "Label67"
        '
        'TextBox215
        '
        Me.TextBox215.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox215.Location = New System.Drawing.Point(631, 241)
        Me.TextBox215.Name = "TextBox215"
        Me.TextBox215.Size = New System.Drawing.Size(THW_TEISEI, THW_PTTONOFF)
        Me.TextBox215.TabIndex = 333
        Me.TextBox215.Text = "F"
        Me.TextBox215.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(471, 249)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(158, THW_REMARKS1)
        Me.Label16.TabIndex = 334
        Me.Label16.Text = "QSO Data Waku A/B/C/D/E/F"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(THW_Get_DX, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, THW_REMARKS1)
        Me.Label13.TabIndex = 331
        Me.Label13.Text = "Email File Name"
        '
        'TextBox214
        '
        Me.TextBox214.Location = New System.Drawing.Point(THW_Get_ALL, 31)
        Me.TextBox214.Name = "TextBox214"
        Me.TextBox214.Size = New System.Drawing.Size(THW_Get_CALL, THW_TEISEI)
        Me.TextBox214.TabIndex = 330
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.Label84)
        Me.GroupBox40.Controls.Add(Me.Label85)
        Me.GroupBox40.Controls.Add(Me.TextBox125)
        Me.GroupBox40.Controls.Add(Me.TextBox130)
        Me.GroupBox40.Controls.Add(Me.Label87)
        Me.GroupBox40.Controls.Add(Me.Label88)
        Me.GroupBox40.Controls.Add(Me.TextBox175)
        Me.GroupBox40.Controls.Add(Me.TextBox176)
        Me.GroupBox40.Location = New System.Drawing.Point(682, THW_SAVE)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(64, 187)
        Me.GroupBox40.TabIndex = 325
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "Form3"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(THW_QSL, 139)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS1)
        Me.Label84.TabIndex = 189
        Me.Label84.Text = "H"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(9, THW_Get_CALL)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(THW_SAVE, THW_REMARKS1)
        Me.Label85.TabIndex = 188
        Me.Label85.Text = "W"
        '
        'TextBox125
        '
        Me.TextBox125.Location = New System.Drawing.Point(9, THW_Get_ALL)
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Size = New System.Drawing.Size(35, THW_TEISEI)
        Me.TextBox125.TabIndex = 187
        Me.TextBox125.Text = "5"
        '
        'TextBox130
        '
        Me.TextBox130.Location = New System.Drawing.Point(THW_QSL, 156)
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Size = New System.Drawing.Size(35, THW_TEISEI)
        Me.TextBox130.TabIndex = 186
        Me.TextBox130.Text = "5"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(7, 60)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(26, THW_REMARKS1)
        Me.Label87.TabIndex = 185
        Me.Label87.Text = "Top"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(6, THW_TEISEIDATAUP)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(25, THW_REMARKS1)
        Me.Label88.TabIndex = 184
        Me.Label88.Text = "Left"
        '
        'TextBox175
        '
        Me.TextBox175.Location = New System.Drawing.Point(6, 75)
        Me.TextBox175.Name = "TextBox175"
        Me.TextBox175.Size = New System.Drawing.Size(35, THW_TEISEI)
        Me.TextBox175.TabIndex = 183
        Me.TextBox175.Text = "10"
        '
        'TextBox176
        '
        Me.TextBox176.Location = New System.Drawing.Point(6, 36)
        Me.TextBox176.Name = "TextBox176"
        Me.TextBox176.Size = New System.Drawing.Size(35, THW_TEISEI)
        Me.TextBox176.TabIndex = 182
        Me.TextBox176.Text = "10"
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.TextBox171)
        Me.GroupBox38.Controls.Add(Me.Label82)
        Me.GroupBox38.Controls.Add(Me.TextBox170)
        Me.GroupBox38.Controls.Add(Me.Label53)
        Me.GroupBox38.Location = New System.Drawing.Point(594, THW_ALL)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(82, 82)
        Me.GroupBox38.TabIndex = 323
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "Form2"
        '
        'TextBox171
        '
        Me.TextBox171.Location = New System.Drawing.Point(36, 50)
        Me.TextBox171.Name = "TextBox171"
        Me.TextBox171.Size = New System.Drawing.Size(36, THW_TEISEI)
        Me.TextBox171.TabIndex = 183
        Me.TextBox171.Text = "10"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(6, 47)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(26, THW_REMARKS1)
        Me.Label82.TabIndex = 182
        Me.Label82.Text = "Top"
        '
        'TextBox170
        '
        Me.TextBox170.Location = New System.Drawing.Point(37, THW_DUP)
        Me.TextBox170.Name = "TextBox170"
        Me.TextBox170.Size = New System.Drawing.Size(35, THW_TEISEI)
        Me.TextBox170.TabIndex = 181
        Me.TextBox170.Text = "10"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(6, THW_TEISEI)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(25, THW_REMARKS1)
        Me.Label53.TabIndex = 180
        Me.Label53.Text = "Left"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(127, 210)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(THW_GetPTTONOFF, THW_QTH)
        Me.Label49.TabIndex = 318
        Me.Label49.Text = "発行済みＱＳＬｐ確認用"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(THW_GetDUP, 161)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(65, THW_REMARKS1)
        Me.Label100.TabIndex = 316
        Me.Label100.Text = "2013/01/23"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(312, 241)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(THW_Get_MY, THW_REMARKS1)
        Me.Label80.TabIndex = 312
        Me.Label80.Text = "予備 QRA用（必要）"
        '
        'TextBox115
        '
        Me.TextBox115.Location = New System.Drawing.Point(5, 182)
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Size = New System.Drawing.Size(83, THW_TEISEI)
        Me.TextBox115.TabIndex = 311
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(315, 213)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(THW_Get_MY, THW_REMARKS1)
        Me.Label79.TabIndex = 310
        Me.Label79.Text = "予備 QTH用（必要）"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(7, 166)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(65, THW_REMARKS1)
        Me.Label78.TabIndex = 309
        Me.Label78.Text = "jarl.com Ch?"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(371, THW_GetSPOINT)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(48, THW_REMARKS1)
        Me.Label77.TabIndex = 308
        Me.Label77.Text = "RemakB"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(371, 92)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(48, THW_REMARKS1)
        Me.Label76.TabIndex = 307
        Me.Label76.Text = "RemakA"
        '
        'TextBox113
        '
        Me.TextBox113.Location = New System.Drawing.Point(423, 150)
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New System.Drawing.Size(40, THW_TEISEI)
        Me.TextBox113.TabIndex = 306
        '
        'TextBox111
        '
        Me.TextBox111.Location = New System.Drawing.Point(419, THW_Get_DX)
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New System.Drawing.Size(40, THW_TEISEI)
        Me.TextBox111.TabIndex = 305
        Me.TextBox111.Text = "Rem B"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(358, 153)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(52, THW_REMARKS1)
        Me.Label75.TabIndex = 304
        Me.Label75.Text = "DX-8JA-0"
        '
        'TextBox109
        '
        Me.TextBox109.Location = New System.Drawing.Point(419, 89)
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New System.Drawing.Size(40, THW_TEISEI)
        Me.TextBox109.TabIndex = 302
        Me.TextBox109.Text = "Rem A"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(381, 62)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(39, THW_REMARKS1)
        Me.Label60.TabIndex = 298
        Me.Label60.Text = "UrQSL"
        '
        'TextBox105
        '
        Me.TextBox105.Location = New System.Drawing.Point(424, 57)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(40, THW_TEISEI)
        Me.TextBox105.TabIndex = 297
        '
        'TextBox103
        '
        Me.TextBox103.Location = New System.Drawing.Point(424, 35)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(39, THW_TEISEI)
        Me.TextBox103.TabIndex = 296
        '
        'TextBox101
        '
        Me.TextBox101.Location = New System.Drawing.Point(424, THW_REMARKS1)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(39, THW_TEISEI)
        Me.TextBox101.TabIndex = 295
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(380, 38)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(39, THW_REMARKS1)
        Me.Label59.TabIndex = 294
        Me.Label59.Text = "UrGL#"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(342, THW_REMARKS1)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(69, THW_REMARKS1)
        Me.Label55.TabIndex = 293
        Me.Label55.Text = "UrJCC/JCG#"
        '
        'TextBox122
        '
        Me.TextBox122.Location = New System.Drawing.Point(506, 226)
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Size = New System.Drawing.Size(44, THW_TEISEI)
        Me.TextBox122.TabIndex = 286
        Me.TextBox122.Text = "QSL#"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(471, 231)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(35, THW_REMARKS1)
        Me.Label40.TabIndex = 279
        Me.Label40.Text = "QSL#"
        '
        'TextBox123
        '
        Me.TextBox123.Location = New System.Drawing.Point(554, 225)
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Size = New System.Drawing.Size(42, THW_TEISEI)
        Me.TextBox123.TabIndex = 278
        Me.TextBox123.Text = "999"
        '
        'PictureBox43
        '
        Me.PictureBox43.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox43.Location = New System.Drawing.Point(504, 77)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(25, 37)
        Me.PictureBox43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox43.TabIndex = 272
        Me.PictureBox43.TabStop = False
        '
        'PictureBox41
        '
        Me.PictureBox41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox41.Location = New System.Drawing.Point(472, 77)
        Me.PictureBox41.Name = "PictureBox41"
        Me.PictureBox41.Size = New System.Drawing.Size(26, 36)
        Me.PictureBox41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox41.TabIndex = 271
        Me.PictureBox41.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(215, 229)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, THW_REMARKS1)
        Me.Label6.TabIndex = 207
        Me.Label6.Text = "Hamlogデータ長さ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 208)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(THW_Get_FREQ, THW_REMARKS1)
        Me.Label5.TabIndex = 206
        Me.Label5.Text = "Hamlogデータコマンド"
        '
        'TextBox128
        '
        Me.TextBox128.Location = New System.Drawing.Point(216, 249)
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.Size = New System.Drawing.Size(THW_Get_CALL, THW_TEISEI)
        Me.TextBox128.TabIndex = 205
        '
        'TextBox127
        '
        Me.TextBox127.Location = New System.Drawing.Point(7, 228)
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Size = New System.Drawing.Size(THW_Get_CALL, THW_TEISEI)
        Me.TextBox127.TabIndex = 204
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(425, 209)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(39, THW_TEISEI)
        Me.TextBox3.TabIndex = 203
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(419, 237)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(45, THW_TEISEI)
        Me.TextBox49.TabIndex = 202
        '
        'PictureBox9
        '
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox9.Location = New System.Drawing.Point(535, 77)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(58, 59)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 201
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Location = New System.Drawing.Point(534, THW_REMARKS2)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(54, 57)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 200
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Location = New System.Drawing.Point(472, THW_REMARKS1)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(56, 57)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 199
        Me.PictureBox7.TabStop = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(THW_Get_DX, THW_GetTEISEI)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(WM_COPYDATA, THW_REMARKS1)
        Me.Label64.TabIndex = 183
        Me.Label64.Text = "Mailアドレス用"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(THW_Get_ALL, 137)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(THW_Get_CALL, THW_TEISEI)
        Me.TextBox18.TabIndex = 181
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox10)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox9)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox8)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox7)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox6)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox5)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox4)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox3)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox2)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox1)
        Me.GroupBox18.Location = New System.Drawing.Point(1112, 430)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(39, 235)
        Me.GroupBox18.TabIndex = 192
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Confirming"
        Me.GroupBox18.Visible = False
        '
        'Conf_TextBox10
        '
        Me.Conf_TextBox10.Location = New System.Drawing.Point(8, 206)
        Me.Conf_TextBox10.Name = "Conf_TextBox10"
        Me.Conf_TextBox10.Size = New System.Drawing.Size(25, THW_TEISEI)
        Me.Conf_TextBox10.TabIndex = 9
        '
        'Conf_TextBox9
        '
        Me.Conf_TextBox9.Location = New System.Drawing.Point(8, 184)
        Me.Conf_TextBox9.Name = "Conf_TextBox9"
        Me.Conf_TextBox9.Size = New System.Drawing.Size(27, THW_TEISEI)
        Me.Conf_TextBox9.TabIndex = 8
        Me.Conf_TextBox9.Text = "Black"
        '
        'Conf_TextBox8
        '
        Me.Conf_TextBox8.Location = New System.Drawing.Point(8, 161)
        Me.Conf_TextBox8.Name = "Conf_TextBox8"
        Me.Conf_TextBox8.Size = New System.Drawing.Size(25, THW_TEISEI)
        Me.Conf_TextBox8.TabIndex = 7
        Me.Conf_TextBox8.Text = "Yellow"
        '
        'Conf_TextBox7
        '
        Me.Conf_TextBox7.Location = New System.Drawing.Point(8, 143)
        Me.Conf_TextBox7.Name = "Conf_TextBox7"
        Me.Conf_TextBox7.Size = New System.Drawing.Size(25, THW_TEISEI)
        Me.Conf_TextBox7.TabIndex = 6
        Me.Conf_TextBox7.Text = "Bold"
        '
        'Conf_TextBox6
        '
        Me.Conf_TextBox6.Location = New System.Drawing.Point(8, THW_GetPTTONOFF)
        Me.Conf_TextBox6.Name = "Conf_TextBox6"
        Me.Conf_TextBox6.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Conf_TextBox6.TabIndex = 5
        Me.Conf_TextBox6.Text = "False"
        '
        'Conf_TextBox5
        '
        Me.Conf_TextBox5.Location = New System.Drawing.Point(7, THW_Get_DATE)
        Me.Conf_TextBox5.Name = "Conf_TextBox5"
        Me.Conf_TextBox5.Size = New System.Drawing.Size(25, THW_TEISEI)
        Me.Conf_TextBox5.TabIndex = 4
        Me.Conf_TextBox5.Text = "False"
        '
        'Conf_TextBox4
        '
        Me.Conf_TextBox4.Location = New System.Drawing.Point(7, 79)
        Me.Conf_TextBox4.Name = "Conf_TextBox4"
        Me.Conf_TextBox4.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Conf_TextBox4.TabIndex = 3
        Me.Conf_TextBox4.Text = "True"
        '
        'Conf_TextBox3
        '
        Me.Conf_TextBox3.Location = New System.Drawing.Point(7, 60)
        Me.Conf_TextBox3.Name = "Conf_TextBox3"
        Me.Conf_TextBox3.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Conf_TextBox3.TabIndex = 2
        Me.Conf_TextBox3.Text = "Red"
        '
        'Conf_TextBox2
        '
        Me.Conf_TextBox2.Location = New System.Drawing.Point(7, 37)
        Me.Conf_TextBox2.Name = "Conf_TextBox2"
        Me.Conf_TextBox2.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Conf_TextBox2.TabIndex = 1
        Me.Conf_TextBox2.Text = "18"
        '
        'Conf_TextBox1
        '
        Me.Conf_TextBox1.Location = New System.Drawing.Point(6, THW_REMARKS2)
        Me.Conf_TextBox1.Name = "Conf_TextBox1"
        Me.Conf_TextBox1.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Conf_TextBox1.TabIndex = 0
        Me.Conf_TextBox1.Text = "Microsoft Sans Serif"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.My_TextBox1)
        Me.GroupBox19.Controls.Add(Me.My_TextBox2)
        Me.GroupBox19.Controls.Add(Me.My_TextBox3)
        Me.GroupBox19.Controls.Add(Me.My_TextBox4)
        Me.GroupBox19.Controls.Add(Me.My_TextBox5)
        Me.GroupBox19.Controls.Add(Me.My_TextBox6)
        Me.GroupBox19.Controls.Add(Me.My_TextBox7)
        Me.GroupBox19.Controls.Add(Me.My_TextBox8)
        Me.GroupBox19.Controls.Add(Me.My_TextBox9)
        Me.GroupBox19.Controls.Add(Me.My_TextBox10)
        Me.GroupBox19.Location = New System.Drawing.Point(1077, 430)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(37, 241)
        Me.GroupBox19.TabIndex = 193
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "My"
        Me.GroupBox19.Visible = False
        '
        'My_TextBox1
        '
        Me.My_TextBox1.Location = New System.Drawing.Point(6, 16)
        Me.My_TextBox1.Name = "My_TextBox1"
        Me.My_TextBox1.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.My_TextBox1.TabIndex = 9
        Me.My_TextBox1.Text = "Microsoft Sans Serif"
        '
        'My_TextBox2
        '
        Me.My_TextBox2.Location = New System.Drawing.Point(6, 37)
        Me.My_TextBox2.Name = "My_TextBox2"
        Me.My_TextBox2.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.My_TextBox2.TabIndex = 8
        Me.My_TextBox2.Text = "36"
        '
        'My_TextBox3
        '
        Me.My_TextBox3.Location = New System.Drawing.Point(6, 55)
        Me.My_TextBox3.Name = "My_TextBox3"
        Me.My_TextBox3.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.My_TextBox3.TabIndex = 7
        Me.My_TextBox3.Text = "Red"
        '
        'My_TextBox4
        '
        Me.My_TextBox4.Location = New System.Drawing.Point(6, 78)
        Me.My_TextBox4.Name = "My_TextBox4"
        Me.My_TextBox4.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.My_TextBox4.TabIndex = 6
        Me.My_TextBox4.Text = "True"
        '
        'My_TextBox5
        '
        Me.My_TextBox5.Location = New System.Drawing.Point(6, THW_Get_CALL)
        Me.My_TextBox5.Name = "My_TextBox5"
        Me.My_TextBox5.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.My_TextBox5.TabIndex = 5
        Me.My_TextBox5.Text = "False"
        '
        'My_TextBox6
        '
        Me.My_TextBox6.Location = New System.Drawing.Point(6, 125)
        Me.My_TextBox6.Name = "My_TextBox6"
        Me.My_TextBox6.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.My_TextBox6.TabIndex = 4
        Me.My_TextBox6.Text = "False"
        '
        'My_TextBox7
        '
        Me.My_TextBox7.Location = New System.Drawing.Point(6, 145)
        Me.My_TextBox7.Name = "My_TextBox7"
        Me.My_TextBox7.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.My_TextBox7.TabIndex = 3
        Me.My_TextBox7.Text = "Bold"
        '
        'My_TextBox8
        '
        Me.My_TextBox8.Location = New System.Drawing.Point(6, 168)
        Me.My_TextBox8.Name = "My_TextBox8"
        Me.My_TextBox8.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.My_TextBox8.TabIndex = 2
        Me.My_TextBox8.Text = "Yellow"
        '
        'My_TextBox9
        '
        Me.My_TextBox9.Location = New System.Drawing.Point(6, 187)
        Me.My_TextBox9.Name = "My_TextBox9"
        Me.My_TextBox9.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.My_TextBox9.TabIndex = 1
        Me.My_TextBox9.Text = "Black"
        '
        'My_TextBox10
        '
        Me.My_TextBox10.Location = New System.Drawing.Point(6, 208)
        Me.My_TextBox10.Name = "My_TextBox10"
        Me.My_TextBox10.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.My_TextBox10.TabIndex = 0
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox1)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox2)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox3)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox4)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox5)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox6)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox7)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox8)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox9)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox10)
        Me.GroupBox20.Location = New System.Drawing.Point(1026, 430)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(45, 238)
        Me.GroupBox20.TabIndex = 194
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "UrCALL"
        Me.GroupBox20.Visible = False
        '
        'Ur_TextBox1
        '
        Me.Ur_TextBox1.Location = New System.Drawing.Point(6, THW_REMARKS2)
        Me.Ur_TextBox1.Name = "Ur_TextBox1"
        Me.Ur_TextBox1.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.Ur_TextBox1.TabIndex = 9
        Me.Ur_TextBox1.Text = "Microsoft Sans Serif"
        '
        'Ur_TextBox2
        '
        Me.Ur_TextBox2.Location = New System.Drawing.Point(6, 35)
        Me.Ur_TextBox2.Name = "Ur_TextBox2"
        Me.Ur_TextBox2.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.Ur_TextBox2.TabIndex = 8
        Me.Ur_TextBox2.Text = "12"
        '
        'Ur_TextBox3
        '
        Me.Ur_TextBox3.Location = New System.Drawing.Point(6, 59)
        Me.Ur_TextBox3.Name = "Ur_TextBox3"
        Me.Ur_TextBox3.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.Ur_TextBox3.TabIndex = 7
        Me.Ur_TextBox3.Text = "Red"
        '
        'Ur_TextBox4
        '
        Me.Ur_TextBox4.Location = New System.Drawing.Point(6, 77)
        Me.Ur_TextBox4.Name = "Ur_TextBox4"
        Me.Ur_TextBox4.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.Ur_TextBox4.TabIndex = 6
        Me.Ur_TextBox4.Text = "True"
        '
        'Ur_TextBox5
        '
        Me.Ur_TextBox5.Location = New System.Drawing.Point(6, 98)
        Me.Ur_TextBox5.Name = "Ur_TextBox5"
        Me.Ur_TextBox5.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.Ur_TextBox5.TabIndex = 5
        Me.Ur_TextBox5.Text = "False"
        '
        'Ur_TextBox6
        '
        Me.Ur_TextBox6.Location = New System.Drawing.Point(6, THW_GetPTTONOFF)
        Me.Ur_TextBox6.Name = "Ur_TextBox6"
        Me.Ur_TextBox6.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.Ur_TextBox6.TabIndex = 4
        Me.Ur_TextBox6.Text = "False"
        '
        'Ur_TextBox7
        '
        Me.Ur_TextBox7.Location = New System.Drawing.Point(6, 143)
        Me.Ur_TextBox7.Name = "Ur_TextBox7"
        Me.Ur_TextBox7.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.Ur_TextBox7.TabIndex = 3
        Me.Ur_TextBox7.Text = "Bold"
        '
        'Ur_TextBox8
        '
        Me.Ur_TextBox8.Location = New System.Drawing.Point(6, 165)
        Me.Ur_TextBox8.Name = "Ur_TextBox8"
        Me.Ur_TextBox8.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.Ur_TextBox8.TabIndex = 2
        Me.Ur_TextBox8.Text = "Yellow"
        '
        'Ur_TextBox9
        '
        Me.Ur_TextBox9.Location = New System.Drawing.Point(6, 184)
        Me.Ur_TextBox9.Name = "Ur_TextBox9"
        Me.Ur_TextBox9.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.Ur_TextBox9.TabIndex = 1
        Me.Ur_TextBox9.Text = "Black"
        '
        'Ur_TextBox10
        '
        Me.Ur_TextBox10.Location = New System.Drawing.Point(6, 207)
        Me.Ur_TextBox10.Name = "Ur_TextBox10"
        Me.Ur_TextBox10.Size = New System.Drawing.Size(THW_PTTON, THW_TEISEI)
        Me.Ur_TextBox10.TabIndex = 0
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox1)
        Me.GroupBox22.Controls.Add(Me.Rem_TextBox2)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox2)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox4)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox5)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox6)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox7)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox8)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox9)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox10)
        Me.GroupBox22.Location = New System.Drawing.Point(986, 424)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(34, 234)
        Me.GroupBox22.TabIndex = 229
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "ALL Text"
        Me.GroupBox22.Visible = False
        '
        'ALL_TextBox1
        '
        Me.ALL_TextBox1.Location = New System.Drawing.Point(6, THW_REMARKS1)
        Me.ALL_TextBox1.Name = "ALL_TextBox1"
        Me.ALL_TextBox1.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.ALL_TextBox1.TabIndex = 9
        Me.ALL_TextBox1.Text = "Microsoft Sans Serif"
        '
        'Rem_TextBox2
        '
        Me.Rem_TextBox2.Location = New System.Drawing.Point(6, 52)
        Me.Rem_TextBox2.Name = "Rem_TextBox2"
        Me.Rem_TextBox2.Size = New System.Drawing.Size(THW_PTTOFF, THW_TEISEI)
        Me.Rem_TextBox2.TabIndex = 8
        Me.Rem_TextBox2.Text = "12"
        '
        'ALL_TextBox2
        '
        Me.ALL_TextBox2.Location = New System.Drawing.Point(6, 34)
        Me.ALL_TextBox2.Name = "ALL_TextBox2"
        Me.ALL_TextBox2.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.ALL_TextBox2.TabIndex = 8
        Me.ALL_TextBox2.Text = "12"
        '
        'ALL_TextBox4
        '
        Me.ALL_TextBox4.Location = New System.Drawing.Point(6, WM_COPYDATA)
        Me.ALL_TextBox4.Name = "ALL_TextBox4"
        Me.ALL_TextBox4.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.ALL_TextBox4.TabIndex = 6
        Me.ALL_TextBox4.Text = "True"
        '
        'ALL_TextBox5
        '
        Me.ALL_TextBox5.Location = New System.Drawing.Point(6, 94)
        Me.ALL_TextBox5.Name = "ALL_TextBox5"
        Me.ALL_TextBox5.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.ALL_TextBox5.TabIndex = 5
        Me.ALL_TextBox5.Text = "False"
        '
        'ALL_TextBox6
        '
        Me.ALL_TextBox6.Location = New System.Drawing.Point(6, THW_GetSAVE)
        Me.ALL_TextBox6.Name = "ALL_TextBox6"
        Me.ALL_TextBox6.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.ALL_TextBox6.TabIndex = 4
        Me.ALL_TextBox6.Text = "False"
        '
        'ALL_TextBox7
        '
        Me.ALL_TextBox7.Location = New System.Drawing.Point(6, 138)
        Me.ALL_TextBox7.Name = "ALL_TextBox7"
        Me.ALL_TextBox7.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.ALL_TextBox7.TabIndex = 3
        Me.ALL_TextBox7.Text = "Bold"
        '
        'ALL_TextBox8
        '
        Me.ALL_TextBox8.Location = New System.Drawing.Point(6, 159)
        Me.ALL_TextBox8.Name = "ALL_TextBox8"
        Me.ALL_TextBox8.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.ALL_TextBox8.TabIndex = 2
        Me.ALL_TextBox8.Text = "Yellow"
        '
        'ALL_TextBox9
        '
        Me.ALL_TextBox9.Location = New System.Drawing.Point(6, 180)
        Me.ALL_TextBox9.Name = "ALL_TextBox9"
        Me.ALL_TextBox9.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.ALL_TextBox9.TabIndex = 1
        Me.ALL_TextBox9.Text = "Black"
        '
        'ALL_TextBox10
        '
        Me.ALL_TextBox10.Location = New System.Drawing.Point(6, 204)
        Me.ALL_TextBox10.Name = "ALL_TextBox10"
        Me.ALL_TextBox10.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.ALL_TextBox10.TabIndex = 0
        '
        'ALL_TextBox3
        '
        Me.ALL_TextBox3.Location = New System.Drawing.Point(THW_QSL, 37)
        Me.ALL_TextBox3.Name = "ALL_TextBox3"
        Me.ALL_TextBox3.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEI)
        Me.ALL_TextBox3.TabIndex = 7
        Me.ALL_TextBox3.Text = "Red"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(583, 398)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 230
        Me.PictureBox1.TabStop = False
        '
        'PictureBox37
        '
        Me.PictureBox37.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox37.Location = New System.Drawing.Point(476, 217)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox37.TabIndex = 264
        Me.PictureBox37.TabStop = False
        Me.PictureBox37.Visible = False
        '
        'PictureBox35
        '
        Me.PictureBox35.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox35.Location = New System.Drawing.Point(492, 159)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox35.TabIndex = 262
        Me.PictureBox35.TabStop = False
        Me.PictureBox35.Visible = False
        '
        'PictureBox34
        '
        Me.PictureBox34.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox34.Location = New System.Drawing.Point(407, 158)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox34.TabIndex = 261
        Me.PictureBox34.TabStop = False
        Me.PictureBox34.Visible = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox29.Location = New System.Drawing.Point(317, 173)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox29.TabIndex = 256
        Me.PictureBox29.TabStop = False
        Me.PictureBox29.Visible = False
        '
        'PictureBox31
        '
        Me.PictureBox31.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox31.Location = New System.Drawing.Point(492, THW_Get_MODE)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox31.TabIndex = 258
        Me.PictureBox31.TabStop = False
        Me.PictureBox31.Visible = False
        '
        'PictureBox30
        '
        Me.PictureBox30.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox30.Location = New System.Drawing.Point(407, THW_Get_MODE)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 257
        Me.PictureBox30.TabStop = False
        Me.PictureBox30.Visible = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox28.Location = New System.Drawing.Point(266, 173)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(48, THW_PTTONOFF)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox28.TabIndex = 255
        Me.PictureBox28.TabStop = False
        Me.PictureBox28.Visible = False
        '
        'PictureBox27
        '
        Me.PictureBox27.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox27.Location = New System.Drawing.Point(317, 139)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox27.TabIndex = 254
        Me.PictureBox27.TabStop = False
        Me.PictureBox27.Visible = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox26.Location = New System.Drawing.Point(266, 139)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(48, THW_PTTONOFF)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox26.TabIndex = 253
        Me.PictureBox26.TabStop = False
        Me.PictureBox26.Visible = False
        '
        'PictureBox25
        '
        Me.PictureBox25.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox25.Location = New System.Drawing.Point(THW_Get_FREQ, 276)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 252
        Me.PictureBox25.TabStop = False
        '
        'PictureBox24
        '
        Me.PictureBox24.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox24.Location = New System.Drawing.Point(THW_TEISEI, 274)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox24.TabIndex = 251
        Me.PictureBox24.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox23.Location = New System.Drawing.Point(THW_Get_FREQ, 248)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox23.TabIndex = 250
        Me.PictureBox23.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox22.Location = New System.Drawing.Point(THW_TEISEI, 246)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 249
        Me.PictureBox22.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox17.Location = New System.Drawing.Point(THW_Get_FREQ, 164)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 244
        Me.PictureBox17.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox16.Location = New System.Drawing.Point(THW_TEISEI, 164)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 243
        Me.PictureBox16.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox15.Location = New System.Drawing.Point(THW_Get_FREQ, 135)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 242
        Me.PictureBox15.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox14.Location = New System.Drawing.Point(THW_TEISEI, 135)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 241
        Me.PictureBox14.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox13.Location = New System.Drawing.Point(THW_Get_FREQ, THW_Get_MODE)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 240
        Me.PictureBox13.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.Location = New System.Drawing.Point(THW_PTTON, THW_Get_CODE)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 239
        Me.PictureBox12.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.Location = New System.Drawing.Point(THW_Get_FREQ, 79)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(96, THW_PTTONOFF)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 238
        Me.PictureBox11.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Location = New System.Drawing.Point(THW_TEISEI, 79)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(80, THW_PTTONOFF)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 237
        Me.PictureBox10.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Location = New System.Drawing.Point(52, THW_PTTONOFF)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(182, 26)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 236
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Location = New System.Drawing.Point(258, THW_QTH)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(258, 31)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 232
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Location = New System.Drawing.Point(271, 306)
    End Sub

End Class

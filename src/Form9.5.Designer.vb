Partial Class Form9
    Inherits System.Windows.Forms.Form

    '  メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.TextBox47.Location = New System.Drawing.Point(339, 240)
        Me.TextBox47.Multiline = True
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.ReadOnly = True
        Me.TextBox47.Size = New System.Drawing.Size(80, 21)
        Me.TextBox47.TabIndex = 272
        Me.TextBox47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox48
        '
        Me.TextBox48.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox48.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox48.Location = New System.Drawing.Point(419, 240)
        Me.TextBox48.Multiline = True
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(70, 21)
        Me.TextBox48.TabIndex = 271
        Me.TextBox48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox49
        '
        Me.TextBox49.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox49.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox49.Location = New System.Drawing.Point(489, 240)
        Me.TextBox49.Multiline = True
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(70, 21)
        Me.TextBox49.TabIndex = 270
        Me.TextBox49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox50
        '
        Me.TextBox50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox50.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox50.Location = New System.Drawing.Point(49, 261)
        Me.TextBox50.Multiline = True
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.ReadOnly = True
        Me.TextBox50.Size = New System.Drawing.Size(66, 21)
        Me.TextBox50.TabIndex = 283
        Me.TextBox50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox51
        '
        Me.TextBox51.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox51.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox51.Location = New System.Drawing.Point(115, 261)
        Me.TextBox51.Multiline = True
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.ReadOnly = True
        Me.TextBox51.Size = New System.Drawing.Size(72, 21)
        Me.TextBox51.TabIndex = 282
        Me.TextBox51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox52
        '
        Me.TextBox52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox52.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox52.Location = New System.Drawing.Point(187, 261)
        Me.TextBox52.Multiline = True
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.ReadOnly = True
        Me.TextBox52.Size = New System.Drawing.Size(72, 21)
        Me.TextBox52.TabIndex = 281
        Me.TextBox52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox53
        '
        Me.TextBox53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox53.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox53.Location = New System.Drawing.Point(259, 261)
        Me.TextBox53.Multiline = True
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.ReadOnly = True
        Me.TextBox53.Size = New System.Drawing.Size(80, 21)
        Me.TextBox53.TabIndex = 280
        Me.TextBox53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox54
        '
        Me.TextBox54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox54.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox54.Location = New System.Drawing.Point(339, 261)
        Me.TextBox54.Multiline = True
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.ReadOnly = True
        Me.TextBox54.Size = New System.Drawing.Size(80, 21)
        Me.TextBox54.TabIndex = 279
        Me.TextBox54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox55
        '
        Me.TextBox55.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox55.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox55.Location = New System.Drawing.Point(419, 261)
        Me.TextBox55.Multiline = True
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(70, 21)
        Me.TextBox55.TabIndex = 278
        Me.TextBox55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox56
        '
        Me.TextBox56.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox56.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox56.Location = New System.Drawing.Point(489, 261)
        Me.TextBox56.Multiline = True
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(70, 21)
        Me.TextBox56.TabIndex = 277
        Me.TextBox56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox57
        '
        Me.TextBox57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox57.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox57.Location = New System.Drawing.Point(49, 282)
        Me.TextBox57.Multiline = True
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ReadOnly = True
        Me.TextBox57.Size = New System.Drawing.Size(66, 21)
        Me.TextBox57.TabIndex = 290
        Me.TextBox57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox58
        '
        Me.TextBox58.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox58.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox58.Location = New System.Drawing.Point(115, 282)
        Me.TextBox58.Multiline = True
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.ReadOnly = True
        Me.TextBox58.Size = New System.Drawing.Size(72, 21)
        Me.TextBox58.TabIndex = 289
        Me.TextBox58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox59
        '
        Me.TextBox59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox59.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox59.Location = New System.Drawing.Point(187, 282)
        Me.TextBox59.Multiline = True
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.ReadOnly = True
        Me.TextBox59.Size = New System.Drawing.Size(72, 21)
        Me.TextBox59.TabIndex = 288
        Me.TextBox59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox60
        '
        Me.TextBox60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox60.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox60.Location = New System.Drawing.Point(259, 282)
        Me.TextBox60.Multiline = True
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.ReadOnly = True
        Me.TextBox60.Size = New System.Drawing.Size(80, 21)
        Me.TextBox60.TabIndex = 287
        Me.TextBox60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox61
        '
        Me.TextBox61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox61.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox61.Location = New System.Drawing.Point(339, 282)
        Me.TextBox61.Multiline = True
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.ReadOnly = True
        Me.TextBox61.Size = New System.Drawing.Size(80, 21)
        Me.TextBox61.TabIndex = 286
        Me.TextBox61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox62
        '
        Me.TextBox62.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox62.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox62.Location = New System.Drawing.Point(419, 282)
        Me.TextBox62.Multiline = True
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(70, 21)
        Me.TextBox62.TabIndex = 285
        Me.TextBox62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox63
        '
        Me.TextBox63.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox63.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox63.Location = New System.Drawing.Point(489, 282)
        Me.TextBox63.Multiline = True
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(70, 21)
        Me.TextBox63.TabIndex = 284
        Me.TextBox63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox64
        '
        Me.TextBox64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox64.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox64.Location = New System.Drawing.Point(49, 303)
        Me.TextBox64.Multiline = True
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.ReadOnly = True
        Me.TextBox64.Size = New System.Drawing.Size(66, 21)
        Me.TextBox64.TabIndex = 297
        Me.TextBox64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox65
        '
        Me.TextBox65.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox65.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox65.Location = New System.Drawing.Point(115, 303)
        Me.TextBox65.Multiline = True
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.ReadOnly = True
        Me.TextBox65.Size = New System.Drawing.Size(72, 21)
        Me.TextBox65.TabIndex = 296
        Me.TextBox65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox66
        '
        Me.TextBox66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox66.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox66.Location = New System.Drawing.Point(187, 303)
        Me.TextBox66.Multiline = True
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.ReadOnly = True
        Me.TextBox66.Size = New System.Drawing.Size(72, 21)
        Me.TextBox66.TabIndex = 295
        Me.TextBox66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox67
        '
        Me.TextBox67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox67.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox67.Location = New System.Drawing.Point(259, 303)
        Me.TextBox67.Multiline = True
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.ReadOnly = True
        Me.TextBox67.Size = New System.Drawing.Size(80, 21)
        Me.TextBox67.TabIndex = 294
        Me.TextBox67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox68
        '
        Me.TextBox68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox68.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox68.Location = New System.Drawing.Point(339, 303)
        Me.TextBox68.Multiline = True
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.ReadOnly = True
        Me.TextBox68.Size = New System.Drawing.Size(80, 21)
        Me.TextBox68.TabIndex = 293
        Me.TextBox68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox69
        '
        Me.TextBox69.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox69.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox69.Location = New System.Drawing.Point(419, 303)
        Me.TextBox69.Multiline = True
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(70, 21)
        Me.TextBox69.TabIndex = 292
        Me.TextBox69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox70
        '
        Me.TextBox70.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox70.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox70.Location = New System.Drawing.Point(489, 303)
        Me.TextBox70.Multiline = True
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(70, 21)
        Me.TextBox70.TabIndex = 291
        Me.TextBox70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(115, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(444, 24)
        Me.Label13.TabIndex = 321
        Me.Label13.Text = "応力度"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(16, 75)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(850, 487)
        Me.TabControl1.TabIndex = 299
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.TextBox43)
        Me.TabPage1.Controls.Add(Me.TextBox16)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.TextBox15)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.TextBox36)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.TextBox13)
        Me.TabPage1.Controls.Add(Me.TextBox22)
        Me.TabPage1.Controls.Add(Me.TextBox12)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.TextBox23)
        Me.TabPage1.Controls.Add(Me.TextBox11)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.TextBox25)
        Me.TabPage1.Controls.Add(Me.TextBox39)
        Me.TabPage1.Controls.Add(Me.TextBox47)
        Me.TabPage1.Controls.Add(Me.TextBox26)
        Me.TabPage1.Controls.Add(Me.TextBox49)
        Me.TabPage1.Controls.Add(Me.TextBox46)
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.TabPage1.Controls.Add(Me.TextBox10)
        Me.TabPage1.Controls.Add(Me.TextBox45)
        Me.TabPage1.Controls.Add(Me.TextBox57)
        Me.TabPage1.Controls.Add(Me.TextBox9)
        Me.TabPage1.Controls.Add(Me.TextBox44)
        Me.TabPage1.Controls.Add(Me.TextBox58)
        Me.TabPage1.Controls.Add(Me.TextBox50)
        Me.TabPage1.Controls.Add(Me.TextBox41)
        Me.TabPage1.Controls.Add(Me.TextBox37)
        Me.TabPage1.Controls.Add(Me.TextBox28)
        Me.TabPage1.Controls.Add(Me.TextBox56)
        Me.TabPage1.Controls.Add(Me.TextBox6)
        Me.TabPage1.Controls.Add(Me.TextBox69)
        Me.TabPage1.Controls.Add(Me.TextBox61)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.TextBox42)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.TextBox70)
        Me.TabPage1.Controls.Add(Me.Label404)
        Me.TabPage1.Controls.Add(Me.TextBox38)
        Me.TabPage1.Controls.Add(Me.TextBox8)
        Me.TabPage1.Controls.Add(Me.Label402)
        Me.TabPage1.Controls.Add(Me.TextBox64)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.TextBox65)
        Me.TabPage1.Controls.Add(Me.TextBox24)
        Me.TabPage1.Controls.Add(Me.Label405)
        Me.TabPage1.Controls.Add(Me.TextBox66)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.TextBox67)
        Me.TabPage1.Controls.Add(Me.TextBox60)
        Me.TabPage1.Controls.Add(Me.TextBox63)
        Me.TabPage1.Controls.Add(Me.TextBox27)
        Me.TabPage1.Controls.Add(Me.TextBox59)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.TextBox21)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.TextBox20)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.TextBox19)
        Me.TabPage1.Controls.Add(Me.TextBox68)
        Me.TabPage1.Controls.Add(Me.TextBox18)
        Me.TabPage1.Controls.Add(Me.TextBox40)
        Me.TabPage1.Controls.Add(Me.TextBox17)
        Me.TabPage1.Controls.Add(Me.TextBox14)
        Me.TabPage1.Controls.Add(Me.TextBox48)
        Me.TabPage1.Controls.Add(Me.TextBox29)
        Me.TabPage1.Controls.Add(Me.TextBox35)
        Me.TabPage1.Controls.Add(Me.TextBox30)
        Me.TabPage1.Controls.Add(Me.TextBox54)
        Me.TabPage1.Controls.Add(Me.TextBox31)
        Me.TabPage1.Controls.Add(Me.TextBox62)
        Me.TabPage1.Controls.Add(Me.TextBox32)
        Me.TabPage1.Controls.Add(Me.TextBox7)
        Me.TabPage1.Controls.Add(Me.TextBox33)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TextBox34)
        Me.TabPage1.Controls.Add(Me.TextBox51)
        Me.TabPage1.Controls.Add(Me.TextBox55)
        Me.TabPage1.Controls.Add(Me.TextBox52)
        Me.TabPage1.Controls.Add(Me.TextBox53)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(842, 460)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "円形"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label94)
        Me.TabPage2.Controls.Add(Me.Label92)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.TextBox291)
        Me.TabPage2.Controls.Add(Me.Label80)
        Me.TabPage2.Controls.Add(Me.TextBox292)
        Me.TabPage2.Controls.Add(Me.Label81)
        Me.TabPage2.Controls.Add(Me.TextBox293)
        Me.TabPage2.Controls.Add(Me.Label82)
        Me.TabPage2.Controls.Add(Me.TextBox294)
        Me.TabPage2.Controls.Add(Me.Label84)
        Me.TabPage2.Controls.Add(Me.TextBox295)
        Me.TabPage2.Controls.Add(Me.Label86)
        Me.TabPage2.Controls.Add(Me.TextBox296)
        Me.TabPage2.Controls.Add(Me.Label88)
        Me.TabPage2.Controls.Add(Me.TextBox297)
        Me.TabPage2.Controls.Add(Me.Label89)
        Me.TabPage2.Controls.Add(Me.TextBox298)
        Me.TabPage2.Controls.Add(Me.Label90)
        Me.TabPage2.Controls.Add(Me.TextBox299)
        Me.TabPage2.Controls.Add(Me.Label91)
        Me.TabPage2.Controls.Add(Me.TextBox300)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.TextBox170)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.TextBox171)
        Me.TabPage2.Controls.Add(Me.TextBox311)
        Me.TabPage2.Controls.Add(Me.TextBox172)
        Me.TabPage2.Controls.Add(Me.TextBox312)
        Me.TabPage2.Controls.Add(Me.TextBox173)
        Me.TabPage2.Controls.Add(Me.TextBox313)
        Me.TabPage2.Controls.Add(Me.TextBox174)
        Me.TabPage2.Controls.Add(Me.TextBox314)
        Me.TabPage2.Controls.Add(Me.TextBox175)
        Me.TabPage2.Controls.Add(Me.TextBox315)
        Me.TabPage2.Controls.Add(Me.TextBox176)
        Me.TabPage2.Controls.Add(Me.TextBox316)
        Me.TabPage2.Controls.Add(Me.TextBox177)
        Me.TabPage2.Controls.Add(Me.TextBox317)
        Me.TabPage2.Controls.Add(Me.TextBox178)
        Me.TabPage2.Controls.Add(Me.TextBox318)
        Me.TabPage2.Controls.Add(Me.TextBox179)
        Me.TabPage2.Controls.Add(Me.TextBox319)
        Me.TabPage2.Controls.Add(Me.TextBox180)
        Me.TabPage2.Controls.Add(Me.TextBox320)
        Me.TabPage2.Controls.Add(Me.TextBox159)
        Me.TabPage2.Controls.Add(Me.TextBox310)
        Me.TabPage2.Controls.Add(Me.TextBox160)
        Me.TabPage2.Controls.Add(Me.TextBox307)
        Me.TabPage2.Controls.Add(Me.TextBox161)
        Me.TabPage2.Controls.Add(Me.TextBox308)
        Me.TabPage2.Controls.Add(Me.TextBox162)
        Me.TabPage2.Controls.Add(Me.TextBox309)
        Me.TabPage2.Controls.Add(Me.TextBox163)
        Me.TabPage2.Controls.Add(Me.TextBox304)
        Me.TabPage2.Controls.Add(Me.TextBox164)
        Me.TabPage2.Controls.Add(Me.TextBox305)
        Me.TabPage2.Controls.Add(Me.TextBox165)
        Me.TabPage2.Controls.Add(Me.TextBox306)
        Me.TabPage2.Controls.Add(Me.TextBox166)
        Me.TabPage2.Controls.Add(Me.TextBox303)
        Me.TabPage2.Controls.Add(Me.TextBox167)
        Me.TabPage2.Controls.Add(Me.TextBox302)
        Me.TabPage2.Controls.Add(Me.TextBox168)
        Me.TabPage2.Controls.Add(Me.TextBox301)
        Me.TabPage2.Controls.Add(Me.TextBox169)
        Me.TabPage2.Controls.Add(Me.TextBox148)
        Me.TabPage2.Controls.Add(Me.TextBox149)
        Me.TabPage2.Controls.Add(Me.TextBox150)
        Me.TabPage2.Controls.Add(Me.TextBox151)
        Me.TabPage2.Controls.Add(Me.TextBox152)
        Me.TabPage2.Controls.Add(Me.TextBox153)
        Me.TabPage2.Controls.Add(Me.TextBox154)
        Me.TabPage2.Controls.Add(Me.TextBox155)
        Me.TabPage2.Controls.Add(Me.TextBox156)
        Me.TabPage2.Controls.Add(Me.TextBox157)
        Me.TabPage2.Controls.Add(Me.TextBox158)
        Me.TabPage2.Controls.Add(Me.TextBox137)
        Me.TabPage2.Controls.Add(Me.TextBox138)
        Me.TabPage2.Controls.Add(Me.TextBox139)
        Me.TabPage2.Controls.Add(Me.TextBox140)
        Me.TabPage2.Controls.Add(Me.TextBox141)
        Me.TabPage2.Controls.Add(Me.TextBox142)
        Me.TabPage2.Controls.Add(Me.TextBox143)
        Me.TabPage2.Controls.Add(Me.TextBox144)
        Me.TabPage2.Controls.Add(Me.TextBox145)
        Me.TabPage2.Controls.Add(Me.TextBox146)
        Me.TabPage2.Controls.Add(Me.TextBox147)
        Me.TabPage2.Controls.Add(Me.TextBox126)
        Me.TabPage2.Controls.Add(Me.TextBox127)
        Me.TabPage2.Controls.Add(Me.TextBox128)
        Me.TabPage2.Controls.Add(Me.TextBox129)
        Me.TabPage2.Controls.Add(Me.TextBox130)
        Me.TabPage2.Controls.Add(Me.TextBox131)
        Me.TabPage2.Controls.Add(Me.TextBox132)
        Me.TabPage2.Controls.Add(Me.TextBox133)
        Me.TabPage2.Controls.Add(Me.TextBox134)
        Me.TabPage2.Controls.Add(Me.TextBox135)
        Me.TabPage2.Controls.Add(Me.TextBox136)
        Me.TabPage2.Controls.Add(Me.TextBox115)
        Me.TabPage2.Controls.Add(Me.TextBox116)
        Me.TabPage2.Controls.Add(Me.TextBox117)
        Me.TabPage2.Controls.Add(Me.TextBox118)
        Me.TabPage2.Controls.Add(Me.TextBox119)
        Me.TabPage2.Controls.Add(Me.TextBox120)
        Me.TabPage2.Controls.Add(Me.TextBox121)
        Me.TabPage2.Controls.Add(Me.TextBox122)
        Me.TabPage2.Controls.Add(Me.TextBox123)
        Me.TabPage2.Controls.Add(Me.TextBox124)
        Me.TabPage2.Controls.Add(Me.TextBox125)
        Me.TabPage2.Controls.Add(Me.TextBox114)
        Me.TabPage2.Controls.Add(Me.TextBox113)
        Me.TabPage2.Controls.Add(Me.TextBox112)
        Me.TabPage2.Controls.Add(Me.TextBox111)
        Me.TabPage2.Controls.Add(Me.TextBox110)
        Me.TabPage2.Controls.Add(Me.TextBox109)
        Me.TabPage2.Controls.Add(Me.TextBox108)
        Me.TabPage2.Controls.Add(Me.TextBox107)
        Me.TabPage2.Controls.Add(Me.TextBox106)
        Me.TabPage2.Controls.Add(Me.TextBox105)
        Me.TabPage2.Controls.Add(Me.TextBox104)
        Me.TabPage2.Controls.Add(Me.TextBox103)
        Me.TabPage2.Controls.Add(Me.TextBox102)
        Me.TabPage2.Controls.Add(Me.TextBox101)
        Me.TabPage2.Controls.Add(Me.TextBox100)
        Me.TabPage2.Controls.Add(Me.TextBox99)
        Me.TabPage2.Controls.Add(Me.TextBox98)
        Me.TabPage2.Controls.Add(Me.TextBox97)
        Me.TabPage2.Controls.Add(Me.TextBox96)
        Me.TabPage2.Controls.Add(Me.TextBox95)
        Me.TabPage2.Controls.Add(Me.TextBox94)
        Me.TabPage2.Controls.Add(Me.TextBox93)
        Me.TabPage2.Controls.Add(Me.TextBox82)
        Me.TabPage2.Controls.Add(Me.TextBox83)
        Me.TabPage2.Controls.Add(Me.TextBox84)
        Me.TabPage2.Controls.Add(Me.TextBox85)
        Me.TabPage2.Controls.Add(Me.TextBox86)
        Me.TabPage2.Controls.Add(Me.TextBox87)
        Me.TabPage2.Controls.Add(Me.TextBox88)
        Me.TabPage2.Controls.Add(Me.TextBox89)
        Me.TabPage2.Controls.Add(Me.TextBox90)
        Me.TabPage2.Controls.Add(Me.TextBox91)
        Me.TabPage2.Controls.Add(Me.TextBox92)
        Me.TabPage2.Controls.Add(Me.TextBox81)
        Me.TabPage2.Controls.Add(Me.TextBox80)
        Me.TabPage2.Controls.Add(Me.TextBox79)
        Me.TabPage2.Controls.Add(Me.TextBox78)
        Me.TabPage2.Controls.Add(Me.TextBox77)
        Me.TabPage2.Controls.Add(Me.TextBox76)
        Me.TabPage2.Controls.Add(Me.TextBox75)
        Me.TabPage2.Controls.Add(Me.TextBox74)
        Me.TabPage2.Controls.Add(Me.TextBox73)
        Me.TabPage2.Controls.Add(Me.TextBox72)
        Me.TabPage2.Controls.Add(Me.TextBox71)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.Label85)
        Me.TabPage2.Controls.Add(Me.Label87)
        Me.TabPage2.Controls.Add(Me.Label93)
        Me.TabPage2.Controls.Add(Me.Label96)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.Label54)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(842, 461)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "矩形"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label94
        '
        Me.Label94.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label94.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label94.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label94.Location = New System.Drawing.Point(10, 359)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(316, 23)
        Me.Label94.TabIndex = 777
        Me.Label94.Text = "＊矩形断面補強リング継手位置の算定結果"
        '
        'Label92
        '
        Me.Label92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label92.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.Location = New System.Drawing.Point(13, 382)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(102, 21)
        Me.Label92.TabIndex = 776
        Me.Label92.Text = "断面番号"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(505, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 98)
        Me.Label11.TabIndex = 764
        Me.Label11.Text = "補強" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "リング" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "タワミ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "の照査" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(㎜)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(355, 382)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(60, 21)
        Me.Label50.TabIndex = 770
        Me.Label50.Text = "5"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox291
        '
        Me.TextBox291.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox291.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox291.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox291.Location = New System.Drawing.Point(505, 138)
        Me.TextBox291.Multiline = True
        Me.TextBox291.Name = "TextBox291"
        Me.TextBox291.Size = New System.Drawing.Size(60, 21)
        Me.TextBox291.TabIndex = 763
        Me.TextBox291.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.Location = New System.Drawing.Point(475, 382)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(60, 21)
        Me.Label80.TabIndex = 772
        Me.Label80.Text = "7"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox292
        '
        Me.TextBox292.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox292.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox292.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox292.Location = New System.Drawing.Point(505, 159)
        Me.TextBox292.Multiline = True
        Me.TextBox292.Name = "TextBox292"
        Me.TextBox292.Size = New System.Drawing.Size(60, 21)
        Me.TextBox292.TabIndex = 762
        Me.TextBox292.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.Location = New System.Drawing.Point(535, 382)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(60, 21)
        Me.Label81.TabIndex = 773
        Me.Label81.Text = "8"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox293
        '
        Me.TextBox293.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox293.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox293.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox293.Location = New System.Drawing.Point(505, 180)
        Me.TextBox293.Multiline = True
        Me.TextBox293.Name = "TextBox293"
        Me.TextBox293.Size = New System.Drawing.Size(60, 21)
        Me.TextBox293.TabIndex = 761
        Me.TextBox293.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.Location = New System.Drawing.Point(595, 382)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(60, 21)
        Me.Label82.TabIndex = 774
        Me.Label82.Text = "9"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox294
        '
        Me.TextBox294.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox294.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox294.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox294.Location = New System.Drawing.Point(505, 201)
        Me.TextBox294.Multiline = True
        Me.TextBox294.Name = "TextBox294"
        Me.TextBox294.Size = New System.Drawing.Size(60, 21)
        Me.TextBox294.TabIndex = 760
        Me.TextBox294.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label84
        '
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.Location = New System.Drawing.Point(655, 382)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(60, 21)
        Me.Label84.TabIndex = 775
        Me.Label84.Text = "10"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox295
        '
        Me.TextBox295.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox295.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox295.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox295.Location = New System.Drawing.Point(505, 222)
        Me.TextBox295.Multiline = True
        Me.TextBox295.Name = "TextBox295"
        Me.TextBox295.Size = New System.Drawing.Size(60, 21)
        Me.TextBox295.TabIndex = 759
        Me.TextBox295.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label86
        '
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label86.Location = New System.Drawing.Point(235, 382)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(60, 21)
        Me.Label86.TabIndex = 768
        Me.Label86.Text = "3"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox296
        '
        Me.TextBox296.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox296.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox296.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox296.Location = New System.Drawing.Point(505, 243)
        Me.TextBox296.Multiline = True
        Me.TextBox296.Name = "TextBox296"
        Me.TextBox296.Size = New System.Drawing.Size(60, 21)
        Me.TextBox296.TabIndex = 758
        Me.TextBox296.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label88
        '
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label88.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label88.Location = New System.Drawing.Point(295, 382)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(60, 21)
        Me.Label88.TabIndex = 769
        Me.Label88.Text = "4"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox297
        '
        Me.TextBox297.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox297.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox297.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox297.Location = New System.Drawing.Point(505, 264)
        Me.TextBox297.Multiline = True
        Me.TextBox297.Name = "TextBox297"
        Me.TextBox297.Size = New System.Drawing.Size(60, 21)
        Me.TextBox297.TabIndex = 757
        Me.TextBox297.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label89
        '
        Me.Label89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label89.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label89.Location = New System.Drawing.Point(415, 382)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(60, 21)
        Me.Label89.TabIndex = 771
        Me.Label89.Text = "6"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox298
        '
        Me.TextBox298.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox298.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox298.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox298.Location = New System.Drawing.Point(505, 285)
        Me.TextBox298.Multiline = True
        Me.TextBox298.Name = "TextBox298"
        Me.TextBox298.Size = New System.Drawing.Size(60, 21)
        Me.TextBox298.TabIndex = 756
        Me.TextBox298.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label90
        '
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label90.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.Location = New System.Drawing.Point(115, 382)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(60, 21)
        Me.Label90.TabIndex = 766
        Me.Label90.Text = "1"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox299
        '
        Me.TextBox299.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox299.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox299.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox299.Location = New System.Drawing.Point(505, 306)
        Me.TextBox299.Multiline = True
        Me.TextBox299.Name = "TextBox299"
        Me.TextBox299.Size = New System.Drawing.Size(60, 21)
        Me.TextBox299.TabIndex = 755
        Me.TextBox299.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label91
        '
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label91.Location = New System.Drawing.Point(175, 382)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(60, 21)
        Me.Label91.TabIndex = 767
        Me.Label91.Text = "2"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox300
        '
        Me.TextBox300.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox300.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox300.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox300.Location = New System.Drawing.Point(505, 327)
        Me.TextBox300.Multiline = True
        Me.TextBox300.Name = "TextBox300"
        Me.TextBox300.Size = New System.Drawing.Size(60, 21)
        Me.TextBox300.TabIndex = 754
        Me.TextBox300.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(13, 424)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(102, 21)
        Me.Label40.TabIndex = 765
        Me.Label40.Text = "短辺継手位置(m)"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox170
        '
        Me.TextBox170.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox170.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox170.Location = New System.Drawing.Point(49, 327)
        Me.TextBox170.Multiline = True
        Me.TextBox170.Name = "TextBox170"
        Me.TextBox170.ReadOnly = True
        Me.TextBox170.Size = New System.Drawing.Size(66, 21)
        Me.TextBox170.TabIndex = 753
        Me.TextBox170.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(13, 403)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(102, 21)
        Me.Label17.TabIndex = 764
        Me.Label17.Text = "長辺継手位置(m)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox171
        '
        Me.TextBox171.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox171.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox171.Location = New System.Drawing.Point(115, 327)
        Me.TextBox171.Multiline = True
        Me.TextBox171.Name = "TextBox171"
        Me.TextBox171.ReadOnly = True
        Me.TextBox171.Size = New System.Drawing.Size(70, 21)
        Me.TextBox171.TabIndex = 752
        Me.TextBox171.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox311
        '
        Me.TextBox311.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox311.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox311.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox311.Location = New System.Drawing.Point(115, 424)
        Me.TextBox311.Multiline = True
        Me.TextBox311.Name = "TextBox311"
        Me.TextBox311.Size = New System.Drawing.Size(60, 21)
        Me.TextBox311.TabIndex = 763
        Me.TextBox311.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox172
        '
        Me.TextBox172.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox172.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox172.Location = New System.Drawing.Point(185, 327)
        Me.TextBox172.Multiline = True
        Me.TextBox172.Name = "TextBox172"
        Me.TextBox172.ReadOnly = True
        Me.TextBox172.Size = New System.Drawing.Size(80, 21)
        Me.TextBox172.TabIndex = 751
        Me.TextBox172.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox312
        '
        Me.TextBox312.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox312.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox312.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox312.Location = New System.Drawing.Point(175, 424)
        Me.TextBox312.Multiline = True
        Me.TextBox312.Name = "TextBox312"
        Me.TextBox312.Size = New System.Drawing.Size(60, 21)
        Me.TextBox312.TabIndex = 762
        Me.TextBox312.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox173
        '
        Me.TextBox173.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox173.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox173.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox173.Location = New System.Drawing.Point(265, 327)
        Me.TextBox173.Multiline = True
        Me.TextBox173.Name = "TextBox173"
        Me.TextBox173.Size = New System.Drawing.Size(60, 21)
        Me.TextBox173.TabIndex = 750
        Me.TextBox173.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox313
        '
        Me.TextBox313.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox313.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox313.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox313.Location = New System.Drawing.Point(235, 424)
        Me.TextBox313.Multiline = True
        Me.TextBox313.Name = "TextBox313"
        Me.TextBox313.Size = New System.Drawing.Size(60, 21)
        Me.TextBox313.TabIndex = 761
        Me.TextBox313.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox174
        '
        Me.TextBox174.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox174.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox174.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox174.Location = New System.Drawing.Point(325, 327)
        Me.TextBox174.Multiline = True
        Me.TextBox174.Name = "TextBox174"
        Me.TextBox174.Size = New System.Drawing.Size(60, 21)
        Me.TextBox174.TabIndex = 749
        Me.TextBox174.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox314
        '
        Me.TextBox314.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox314.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox314.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox314.Location = New System.Drawing.Point(295, 424)
        Me.TextBox314.Multiline = True
        Me.TextBox314.Name = "TextBox314"
        Me.TextBox314.Size = New System.Drawing.Size(60, 21)
        Me.TextBox314.TabIndex = 760
        Me.TextBox314.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox175
        '
        Me.TextBox175.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox175.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox175.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox175.Location = New System.Drawing.Point(385, 327)
        Me.TextBox175.Multiline = True
        Me.TextBox175.Name = "TextBox175"
        Me.TextBox175.Size = New System.Drawing.Size(60, 21)
        Me.TextBox175.TabIndex = 748
        Me.TextBox175.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox315
        '
        Me.TextBox315.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox315.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox315.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox315.Location = New System.Drawing.Point(355, 424)
        Me.TextBox315.Multiline = True
        Me.TextBox315.Name = "TextBox315"
        Me.TextBox315.Size = New System.Drawing.Size(60, 21)
        Me.TextBox315.TabIndex = 759
        Me.TextBox315.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox176
        '
        Me.TextBox176.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox176.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox176.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox176.Location = New System.Drawing.Point(445, 327)
        Me.TextBox176.Multiline = True
        Me.TextBox176.Name = "TextBox176"
        Me.TextBox176.Size = New System.Drawing.Size(60, 21)
        Me.TextBox176.TabIndex = 747
        Me.TextBox176.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox316
        '
        Me.TextBox316.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox316.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox316.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox316.Location = New System.Drawing.Point(415, 424)
        Me.TextBox316.Multiline = True
        Me.TextBox316.Name = "TextBox316"
        Me.TextBox316.Size = New System.Drawing.Size(60, 21)
        Me.TextBox316.TabIndex = 758
        Me.TextBox316.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox177
        '
        Me.TextBox177.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox177.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox177.Location = New System.Drawing.Point(565, 327)
        Me.TextBox177.Multiline = True
        Me.TextBox177.Name = "TextBox177"
        Me.TextBox177.ReadOnly = True
        Me.TextBox177.Size = New System.Drawing.Size(70, 21)
        Me.TextBox177.TabIndex = 746
        Me.TextBox177.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox317
        '
        Me.TextBox317.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox317.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox317.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox317.Location = New System.Drawing.Point(475, 424)
        Me.TextBox317.Multiline = True
        Me.TextBox317.Name = "TextBox317"
        Me.TextBox317.Size = New System.Drawing.Size(60, 21)
        Me.TextBox317.TabIndex = 757
        Me.TextBox317.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox178
        '
        Me.TextBox178.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox178.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox178.Location = New System.Drawing.Point(635, 327)
        Me.TextBox178.Multiline = True
        Me.TextBox178.Name = "TextBox178"
        Me.TextBox178.ReadOnly = True
        Me.TextBox178.Size = New System.Drawing.Size(80, 21)
        Me.TextBox178.TabIndex = 745
        Me.TextBox178.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox318
        '
        Me.TextBox318.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox318.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox318.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox318.Location = New System.Drawing.Point(535, 424)
        Me.TextBox318.Multiline = True
        Me.TextBox318.Name = "TextBox318"
        Me.TextBox318.Size = New System.Drawing.Size(60, 21)
        Me.TextBox318.TabIndex = 756
        Me.TextBox318.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox179
        '
        Me.TextBox179.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox179.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox179.Location = New System.Drawing.Point(715, 327)
        Me.TextBox179.Multiline = True
        Me.TextBox179.Name = "TextBox179"
        Me.TextBox179.Size = New System.Drawing.Size(60, 21)
        Me.TextBox179.TabIndex = 744
        Me.TextBox179.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox319
        '
        Me.TextBox319.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox319.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox319.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox319.Location = New System.Drawing.Point(595, 424)
        Me.TextBox319.Multiline = True
        Me.TextBox319.Name = "TextBox319"
        Me.TextBox319.Size = New System.Drawing.Size(60, 21)
        Me.TextBox319.TabIndex = 755
        Me.TextBox319.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox180
        '
        Me.TextBox180.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox180.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox180.Location = New System.Drawing.Point(775, 327)
        Me.TextBox180.Multiline = True
        Me.TextBox180.Name = "TextBox180"
        Me.TextBox180.Size = New System.Drawing.Size(60, 21)
        Me.TextBox180.TabIndex = 743
        Me.TextBox180.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox320
        '
        Me.TextBox320.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox320.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox320.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox320.Location = New System.Drawing.Point(655, 424)
        Me.TextBox320.Multiline = True
        Me.TextBox320.Name = "TextBox320"
        Me.TextBox320.Size = New System.Drawing.Size(60, 21)
        Me.TextBox320.TabIndex = 754
        Me.TextBox320.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox159
        '
        Me.TextBox159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox159.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox159.Location = New System.Drawing.Point(49, 306)
        Me.TextBox159.Multiline = True
        Me.TextBox159.Name = "TextBox159"
        Me.TextBox159.ReadOnly = True
        Me.TextBox159.Size = New System.Drawing.Size(66, 21)
        Me.TextBox159.TabIndex = 742
        Me.TextBox159.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox310
        '
        Me.TextBox310.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox310.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox310.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox310.Location = New System.Drawing.Point(655, 403)
        Me.TextBox310.Multiline = True
        Me.TextBox310.Name = "TextBox310"
        Me.TextBox310.Size = New System.Drawing.Size(60, 21)
        Me.TextBox310.TabIndex = 753
        Me.TextBox310.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox160
        '
        Me.TextBox160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox160.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox160.Location = New System.Drawing.Point(115, 306)
        Me.TextBox160.Multiline = True
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.ReadOnly = True
        Me.TextBox160.Size = New System.Drawing.Size(70, 21)
        Me.TextBox160.TabIndex = 741
        Me.TextBox160.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox307
        '
        Me.TextBox307.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox307.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox307.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox307.Location = New System.Drawing.Point(475, 403)
        Me.TextBox307.Multiline = True
        Me.TextBox307.Name = "TextBox307"
        Me.TextBox307.Size = New System.Drawing.Size(60, 21)
        Me.TextBox307.TabIndex = 752
        Me.TextBox307.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox161
        '
        Me.TextBox161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox161.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox161.Location = New System.Drawing.Point(185, 306)
        Me.TextBox161.Multiline = True
        Me.TextBox161.Name = "TextBox161"
        Me.TextBox161.ReadOnly = True
        Me.TextBox161.Size = New System.Drawing.Size(80, 21)
        Me.TextBox161.TabIndex = 740
        Me.TextBox161.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox308
        '
        Me.TextBox308.BackColor = System.Drawing.SystemColors.Control
    End Sub

End Class

Partial Class Form9
    Inherits System.Windows.Forms.Form

    'メモ:  以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Label8.Size = New System.Drawing.Size(270, 24)
        Me.Label8.TabIndex = 462
        Me.Label8.Text = "応力度の照査"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(115, 64)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 24)
        Me.Label29.TabIndex = 371
        Me.Label29.Text = "軸力・曲げﾓｰﾒﾝﾄ"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(265, 64)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(120, 24)
        Me.Label30.TabIndex = 367
        Me.Label30.Text = "応力度の照査"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(13, 222)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(36, 21)
        Me.Label31.TabIndex = 357
        Me.Label31.Text = "5"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(49, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(66, 122)
        Me.Label32.TabIndex = 350
        Me.Label32.Text = "地表面よりの深さ h(m)"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(13, 264)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(36, 21)
        Me.Label33.TabIndex = 359
        Me.Label33.Text = "7"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(13, 285)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(36, 21)
        Me.Label35.TabIndex = 360
        Me.Label35.Text = "8"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(115, 88)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(70, 50)
        Me.Label37.TabIndex = 348
        Me.Label37.Text = "軸 力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(長辺)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "N(kN/m)"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label37.UseWaitCursor = True
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(13, 306)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(36, 21)
        Me.Label39.TabIndex = 361
        Me.Label39.Text = "9"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(185, 88)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(80, 50)
        Me.Label41.TabIndex = 349
        Me.Label41.Text = "曲げﾓｰﾒﾝﾄ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(長辺)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "M(kN・m/m)"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(13, 327)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(36, 21)
        Me.Label42.TabIndex = 362
        Me.Label42.Text = "10"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(13, 180)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(36, 21)
        Me.Label43.TabIndex = 355
        Me.Label43.Text = "3"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label44.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(13, 201)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(36, 21)
        Me.Label44.TabIndex = 356
        Me.Label44.Text = "4"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label45.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(13, 243)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(36, 21)
        Me.Label45.TabIndex = 358
        Me.Label45.Text = "6"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(13, 16)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(36, 122)
        Me.Label46.TabIndex = 352
        Me.Label46.Text = "断面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "番号"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(325, 88)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(60, 50)
        Me.Label47.TabIndex = 368
        Me.Label47.Text = "補強" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "リング"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(13, 138)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(36, 21)
        Me.Label48.TabIndex = 353
        Me.Label48.Text = "1"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(13, 159)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(36, 21)
        Me.Label49.TabIndex = 354
        Me.Label49.Text = "2"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(265, 88)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(60, 50)
        Me.Label54.TabIndex = 369
        Me.Label54.Text = "ﾗｲﾅｰ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ﾌﾟﾚｰﾄ"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TextBox280)
        Me.TabPage3.Controls.Add(Me.TextBox281)
        Me.TabPage3.Controls.Add(Me.TextBox282)
        Me.TabPage3.Controls.Add(Me.TextBox283)
        Me.TabPage3.Controls.Add(Me.TextBox284)
        Me.TabPage3.Controls.Add(Me.TextBox285)
        Me.TabPage3.Controls.Add(Me.TextBox286)
        Me.TabPage3.Controls.Add(Me.TextBox287)
        Me.TabPage3.Controls.Add(Me.TextBox288)
        Me.TabPage3.Controls.Add(Me.TextBox289)
        Me.TabPage3.Controls.Add(Me.TextBox290)
        Me.TabPage3.Controls.Add(Me.TextBox269)
        Me.TabPage3.Controls.Add(Me.TextBox270)
        Me.TabPage3.Controls.Add(Me.TextBox271)
        Me.TabPage3.Controls.Add(Me.TextBox272)
        Me.TabPage3.Controls.Add(Me.TextBox273)
        Me.TabPage3.Controls.Add(Me.TextBox274)
        Me.TabPage3.Controls.Add(Me.TextBox275)
        Me.TabPage3.Controls.Add(Me.TextBox276)
        Me.TabPage3.Controls.Add(Me.TextBox277)
        Me.TabPage3.Controls.Add(Me.TextBox278)
        Me.TabPage3.Controls.Add(Me.TextBox279)
        Me.TabPage3.Controls.Add(Me.TextBox258)
        Me.TabPage3.Controls.Add(Me.TextBox259)
        Me.TabPage3.Controls.Add(Me.TextBox260)
        Me.TabPage3.Controls.Add(Me.TextBox261)
        Me.TabPage3.Controls.Add(Me.TextBox262)
        Me.TabPage3.Controls.Add(Me.TextBox263)
        Me.TabPage3.Controls.Add(Me.TextBox264)
        Me.TabPage3.Controls.Add(Me.TextBox265)
        Me.TabPage3.Controls.Add(Me.TextBox266)
        Me.TabPage3.Controls.Add(Me.TextBox267)
        Me.TabPage3.Controls.Add(Me.TextBox268)
        Me.TabPage3.Controls.Add(Me.TextBox247)
        Me.TabPage3.Controls.Add(Me.TextBox248)
        Me.TabPage3.Controls.Add(Me.TextBox249)
        Me.TabPage3.Controls.Add(Me.TextBox250)
        Me.TabPage3.Controls.Add(Me.TextBox251)
        Me.TabPage3.Controls.Add(Me.TextBox252)
        Me.TabPage3.Controls.Add(Me.TextBox253)
        Me.TabPage3.Controls.Add(Me.TextBox254)
        Me.TabPage3.Controls.Add(Me.TextBox255)
        Me.TabPage3.Controls.Add(Me.TextBox256)
        Me.TabPage3.Controls.Add(Me.TextBox257)
        Me.TabPage3.Controls.Add(Me.TextBox236)
        Me.TabPage3.Controls.Add(Me.TextBox237)
        Me.TabPage3.Controls.Add(Me.TextBox238)
        Me.TabPage3.Controls.Add(Me.TextBox239)
        Me.TabPage3.Controls.Add(Me.TextBox240)
        Me.TabPage3.Controls.Add(Me.TextBox241)
        Me.TabPage3.Controls.Add(Me.TextBox242)
        Me.TabPage3.Controls.Add(Me.TextBox243)
        Me.TabPage3.Controls.Add(Me.TextBox244)
        Me.TabPage3.Controls.Add(Me.TextBox245)
        Me.TabPage3.Controls.Add(Me.TextBox246)
        Me.TabPage3.Controls.Add(Me.TextBox225)
        Me.TabPage3.Controls.Add(Me.TextBox226)
        Me.TabPage3.Controls.Add(Me.TextBox227)
        Me.TabPage3.Controls.Add(Me.TextBox228)
        Me.TabPage3.Controls.Add(Me.TextBox229)
        Me.TabPage3.Controls.Add(Me.TextBox230)
        Me.TabPage3.Controls.Add(Me.TextBox231)
        Me.TabPage3.Controls.Add(Me.TextBox232)
        Me.TabPage3.Controls.Add(Me.TextBox233)
        Me.TabPage3.Controls.Add(Me.TextBox234)
        Me.TabPage3.Controls.Add(Me.TextBox235)
        Me.TabPage3.Controls.Add(Me.TextBox214)
        Me.TabPage3.Controls.Add(Me.TextBox215)
        Me.TabPage3.Controls.Add(Me.TextBox216)
        Me.TabPage3.Controls.Add(Me.TextBox217)
        Me.TabPage3.Controls.Add(Me.TextBox218)
        Me.TabPage3.Controls.Add(Me.TextBox219)
        Me.TabPage3.Controls.Add(Me.TextBox220)
        Me.TabPage3.Controls.Add(Me.TextBox221)
        Me.TabPage3.Controls.Add(Me.TextBox222)
        Me.TabPage3.Controls.Add(Me.TextBox223)
        Me.TabPage3.Controls.Add(Me.TextBox224)
        Me.TabPage3.Controls.Add(Me.TextBox203)
        Me.TabPage3.Controls.Add(Me.TextBox204)
        Me.TabPage3.Controls.Add(Me.TextBox205)
        Me.TabPage3.Controls.Add(Me.TextBox206)
        Me.TabPage3.Controls.Add(Me.TextBox207)
        Me.TabPage3.Controls.Add(Me.TextBox208)
        Me.TabPage3.Controls.Add(Me.TextBox209)
        Me.TabPage3.Controls.Add(Me.TextBox210)
        Me.TabPage3.Controls.Add(Me.TextBox211)
        Me.TabPage3.Controls.Add(Me.TextBox212)
        Me.TabPage3.Controls.Add(Me.TextBox213)
        Me.TabPage3.Controls.Add(Me.TextBox192)
        Me.TabPage3.Controls.Add(Me.TextBox193)
        Me.TabPage3.Controls.Add(Me.TextBox194)
        Me.TabPage3.Controls.Add(Me.TextBox195)
        Me.TabPage3.Controls.Add(Me.TextBox196)
        Me.TabPage3.Controls.Add(Me.TextBox197)
        Me.TabPage3.Controls.Add(Me.TextBox198)
        Me.TabPage3.Controls.Add(Me.TextBox199)
        Me.TabPage3.Controls.Add(Me.TextBox200)
        Me.TabPage3.Controls.Add(Me.TextBox201)
        Me.TabPage3.Controls.Add(Me.TextBox202)
        Me.TabPage3.Controls.Add(Me.TextBox181)
        Me.TabPage3.Controls.Add(Me.TextBox182)
        Me.TabPage3.Controls.Add(Me.TextBox183)
        Me.TabPage3.Controls.Add(Me.TextBox184)
        Me.TabPage3.Controls.Add(Me.TextBox185)
        Me.TabPage3.Controls.Add(Me.TextBox186)
        Me.TabPage3.Controls.Add(Me.TextBox187)
        Me.TabPage3.Controls.Add(Me.TextBox188)
        Me.TabPage3.Controls.Add(Me.TextBox189)
        Me.TabPage3.Controls.Add(Me.TextBox190)
        Me.TabPage3.Controls.Add(Me.TextBox191)
        Me.TabPage3.Controls.Add(Me.Label51)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.Label56)
        Me.TabPage3.Controls.Add(Me.Label69)
        Me.TabPage3.Controls.Add(Me.Label79)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.Controls.Add(Me.Label58)
        Me.TabPage3.Controls.Add(Me.Label59)
        Me.TabPage3.Controls.Add(Me.Label60)
        Me.TabPage3.Controls.Add(Me.Label61)
        Me.TabPage3.Controls.Add(Me.Label62)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.Label64)
        Me.TabPage3.Controls.Add(Me.Label65)
        Me.TabPage3.Controls.Add(Me.Label66)
        Me.TabPage3.Controls.Add(Me.Label67)
        Me.TabPage3.Controls.Add(Me.Label68)
        Me.TabPage3.Controls.Add(Me.Label70)
        Me.TabPage3.Controls.Add(Me.Label71)
        Me.TabPage3.Controls.Add(Me.Label72)
        Me.TabPage3.Controls.Add(Me.Label73)
        Me.TabPage3.Controls.Add(Me.Label74)
        Me.TabPage3.Controls.Add(Me.Label75)
        Me.TabPage3.Controls.Add(Me.Label76)
        Me.TabPage3.Controls.Add(Me.Label77)
        Me.TabPage3.Controls.Add(Me.Label78)
        Me.TabPage3.Controls.Add(Me.Label83)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(842, 461)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "小判形"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TextBox280
        '
        Me.TextBox280.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox280.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox280.Location = New System.Drawing.Point(49, 303)
        Me.TextBox280.Multiline = True
        Me.TextBox280.Name = "TextBox280"
        Me.TextBox280.ReadOnly = True
        Me.TextBox280.Size = New System.Drawing.Size(66, 21)
        Me.TextBox280.TabIndex = 863
        Me.TextBox280.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox281
        '
        Me.TextBox281.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox281.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox281.Location = New System.Drawing.Point(115, 303)
        Me.TextBox281.Multiline = True
        Me.TextBox281.Name = "TextBox281"
        Me.TextBox281.ReadOnly = True
        Me.TextBox281.Size = New System.Drawing.Size(72, 21)
        Me.TextBox281.TabIndex = 862
        Me.TextBox281.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox282
        '
        Me.TextBox282.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox282.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox282.Location = New System.Drawing.Point(187, 303)
        Me.TextBox282.Multiline = True
        Me.TextBox282.Name = "TextBox282"
        Me.TextBox282.ReadOnly = True
        Me.TextBox282.Size = New System.Drawing.Size(72, 21)
        Me.TextBox282.TabIndex = 861
        Me.TextBox282.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox283
        '
        Me.TextBox283.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox283.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox283.Location = New System.Drawing.Point(259, 303)
        Me.TextBox283.Multiline = True
        Me.TextBox283.Name = "TextBox283"
        Me.TextBox283.ReadOnly = True
        Me.TextBox283.Size = New System.Drawing.Size(70, 21)
        Me.TextBox283.TabIndex = 860
        Me.TextBox283.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox284
        '
        Me.TextBox284.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox284.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox284.Location = New System.Drawing.Point(329, 303)
        Me.TextBox284.Multiline = True
        Me.TextBox284.Name = "TextBox284"
        Me.TextBox284.ReadOnly = True
        Me.TextBox284.Size = New System.Drawing.Size(80, 21)
        Me.TextBox284.TabIndex = 859
        Me.TextBox284.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox285
        '
        Me.TextBox285.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox285.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox285.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox285.Location = New System.Drawing.Point(409, 303)
        Me.TextBox285.Multiline = True
        Me.TextBox285.Name = "TextBox285"
        Me.TextBox285.Size = New System.Drawing.Size(70, 21)
        Me.TextBox285.TabIndex = 858
        Me.TextBox285.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox286
        '
        Me.TextBox286.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox286.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox286.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox286.Location = New System.Drawing.Point(479, 303)
        Me.TextBox286.Multiline = True
        Me.TextBox286.Name = "TextBox286"
        Me.TextBox286.Size = New System.Drawing.Size(70, 21)
        Me.TextBox286.TabIndex = 857
        Me.TextBox286.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox287
        '
        Me.TextBox287.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox287.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox287.Location = New System.Drawing.Point(549, 303)
        Me.TextBox287.Multiline = True
        Me.TextBox287.Name = "TextBox287"
        Me.TextBox287.ReadOnly = True
        Me.TextBox287.Size = New System.Drawing.Size(70, 21)
        Me.TextBox287.TabIndex = 856
        Me.TextBox287.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox288
        '
        Me.TextBox288.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox288.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox288.Location = New System.Drawing.Point(619, 303)
        Me.TextBox288.Multiline = True
        Me.TextBox288.Name = "TextBox288"
        Me.TextBox288.ReadOnly = True
        Me.TextBox288.Size = New System.Drawing.Size(80, 21)
        Me.TextBox288.TabIndex = 855
        Me.TextBox288.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox289
        '
        Me.TextBox289.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox289.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox289.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox289.Location = New System.Drawing.Point(699, 303)
        Me.TextBox289.Multiline = True
        Me.TextBox289.Name = "TextBox289"
        Me.TextBox289.Size = New System.Drawing.Size(60, 21)
        Me.TextBox289.TabIndex = 854
        Me.TextBox289.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox290
        '
        Me.TextBox290.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox290.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox290.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox290.Location = New System.Drawing.Point(759, 303)
        Me.TextBox290.Multiline = True
        Me.TextBox290.Name = "TextBox290"
        Me.TextBox290.Size = New System.Drawing.Size(60, 21)
        Me.TextBox290.TabIndex = 853
        Me.TextBox290.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox269
        '
        Me.TextBox269.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox269.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox269.Location = New System.Drawing.Point(49, 282)
        Me.TextBox269.Multiline = True
        Me.TextBox269.Name = "TextBox269"
        Me.TextBox269.ReadOnly = True
        Me.TextBox269.Size = New System.Drawing.Size(66, 21)
        Me.TextBox269.TabIndex = 852
        Me.TextBox269.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox270
        '
        Me.TextBox270.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox270.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox270.Location = New System.Drawing.Point(115, 282)
        Me.TextBox270.Multiline = True
        Me.TextBox270.Name = "TextBox270"
        Me.TextBox270.ReadOnly = True
        Me.TextBox270.Size = New System.Drawing.Size(72, 21)
        Me.TextBox270.TabIndex = 851
        Me.TextBox270.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox271
        '
        Me.TextBox271.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox271.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox271.Location = New System.Drawing.Point(187, 282)
        Me.TextBox271.Multiline = True
        Me.TextBox271.Name = "TextBox271"
        Me.TextBox271.ReadOnly = True
        Me.TextBox271.Size = New System.Drawing.Size(72, 21)
        Me.TextBox271.TabIndex = 850
        Me.TextBox271.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox272
        '
        Me.TextBox272.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox272.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox272.Location = New System.Drawing.Point(259, 282)
        Me.TextBox272.Multiline = True
        Me.TextBox272.Name = "TextBox272"
        Me.TextBox272.ReadOnly = True
        Me.TextBox272.Size = New System.Drawing.Size(70, 21)
        Me.TextBox272.TabIndex = 849
        Me.TextBox272.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox273
        '
        Me.TextBox273.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox273.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox273.Location = New System.Drawing.Point(329, 282)
        Me.TextBox273.Multiline = True
        Me.TextBox273.Name = "TextBox273"
        Me.TextBox273.ReadOnly = True
        Me.TextBox273.Size = New System.Drawing.Size(80, 21)
        Me.TextBox273.TabIndex = 848
        Me.TextBox273.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox274
        '
        Me.TextBox274.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox274.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox274.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox274.Location = New System.Drawing.Point(409, 282)
        Me.TextBox274.Multiline = True
        Me.TextBox274.Name = "TextBox274"
        Me.TextBox274.Size = New System.Drawing.Size(70, 21)
        Me.TextBox274.TabIndex = 847
        Me.TextBox274.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox275
        '
        Me.TextBox275.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox275.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox275.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox275.Location = New System.Drawing.Point(479, 282)
        Me.TextBox275.Multiline = True
        Me.TextBox275.Name = "TextBox275"
        Me.TextBox275.Size = New System.Drawing.Size(70, 21)
        Me.TextBox275.TabIndex = 846
        Me.TextBox275.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox276
        '
        Me.TextBox276.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox276.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox276.Location = New System.Drawing.Point(549, 282)
        Me.TextBox276.Multiline = True
        Me.TextBox276.Name = "TextBox276"
        Me.TextBox276.ReadOnly = True
        Me.TextBox276.Size = New System.Drawing.Size(70, 21)
        Me.TextBox276.TabIndex = 845
        Me.TextBox276.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox277
        '
        Me.TextBox277.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox277.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox277.Location = New System.Drawing.Point(619, 282)
        Me.TextBox277.Multiline = True
        Me.TextBox277.Name = "TextBox277"
        Me.TextBox277.ReadOnly = True
        Me.TextBox277.Size = New System.Drawing.Size(80, 21)
        Me.TextBox277.TabIndex = 844
        Me.TextBox277.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox278
        '
        Me.TextBox278.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox278.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox278.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox278.Location = New System.Drawing.Point(699, 282)
        Me.TextBox278.Multiline = True
        Me.TextBox278.Name = "TextBox278"
        Me.TextBox278.Size = New System.Drawing.Size(60, 21)
        Me.TextBox278.TabIndex = 843
        Me.TextBox278.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox279
        '
        Me.TextBox279.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox279.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox279.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox279.Location = New System.Drawing.Point(759, 282)
        Me.TextBox279.Multiline = True
        Me.TextBox279.Name = "TextBox279"
        Me.TextBox279.Size = New System.Drawing.Size(60, 21)
        Me.TextBox279.TabIndex = 842
        Me.TextBox279.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox258
        '
        Me.TextBox258.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox258.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox258.Location = New System.Drawing.Point(49, 261)
        Me.TextBox258.Multiline = True
        Me.TextBox258.Name = "TextBox258"
        Me.TextBox258.ReadOnly = True
        Me.TextBox258.Size = New System.Drawing.Size(66, 21)
        Me.TextBox258.TabIndex = 841
        Me.TextBox258.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox259
        '
        Me.TextBox259.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox259.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox259.Location = New System.Drawing.Point(115, 261)
        Me.TextBox259.Multiline = True
        Me.TextBox259.Name = "TextBox259"
        Me.TextBox259.ReadOnly = True
        Me.TextBox259.Size = New System.Drawing.Size(72, 21)
        Me.TextBox259.TabIndex = 840
        Me.TextBox259.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox260
        '
        Me.TextBox260.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox260.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox260.Location = New System.Drawing.Point(187, 261)
        Me.TextBox260.Multiline = True
        Me.TextBox260.Name = "TextBox260"
        Me.TextBox260.ReadOnly = True
        Me.TextBox260.Size = New System.Drawing.Size(72, 21)
        Me.TextBox260.TabIndex = 839
        Me.TextBox260.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox261
        '
        Me.TextBox261.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox261.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox261.Location = New System.Drawing.Point(259, 261)
        Me.TextBox261.Multiline = True
        Me.TextBox261.Name = "TextBox261"
        Me.TextBox261.ReadOnly = True
        Me.TextBox261.Size = New System.Drawing.Size(70, 21)
        Me.TextBox261.TabIndex = 838
        Me.TextBox261.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox262
        '
        Me.TextBox262.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox262.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox262.Location = New System.Drawing.Point(329, 261)
        Me.TextBox262.Multiline = True
        Me.TextBox262.Name = "TextBox262"
        Me.TextBox262.ReadOnly = True
        Me.TextBox262.Size = New System.Drawing.Size(80, 21)
        Me.TextBox262.TabIndex = 837
        Me.TextBox262.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox263
        '
        Me.TextBox263.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox263.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox263.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox263.Location = New System.Drawing.Point(409, 261)
        Me.TextBox263.Multiline = True
        Me.TextBox263.Name = "TextBox263"
        Me.TextBox263.Size = New System.Drawing.Size(70, 21)
        Me.TextBox263.TabIndex = 836
        Me.TextBox263.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox264
        '
        Me.TextBox264.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox264.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox264.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox264.Location = New System.Drawing.Point(479, 261)
        Me.TextBox264.Multiline = True
        Me.TextBox264.Name = "TextBox264"
        Me.TextBox264.Size = New System.Drawing.Size(70, 21)
        Me.TextBox264.TabIndex = 835
        Me.TextBox264.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox265
        '
        Me.TextBox265.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox265.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox265.Location = New System.Drawing.Point(549, 261)
        Me.TextBox265.Multiline = True
        Me.TextBox265.Name = "TextBox265"
        Me.TextBox265.ReadOnly = True
        Me.TextBox265.Size = New System.Drawing.Size(70, 21)
        Me.TextBox265.TabIndex = 834
        Me.TextBox265.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox266
        '
        Me.TextBox266.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox266.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox266.Location = New System.Drawing.Point(619, 261)
        Me.TextBox266.Multiline = True
        Me.TextBox266.Name = "TextBox266"
        Me.TextBox266.ReadOnly = True
        Me.TextBox266.Size = New System.Drawing.Size(80, 21)
        Me.TextBox266.TabIndex = 833
        Me.TextBox266.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox267
        '
        Me.TextBox267.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox267.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox267.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox267.Location = New System.Drawing.Point(699, 261)
        Me.TextBox267.Multiline = True
        Me.TextBox267.Name = "TextBox267"
        Me.TextBox267.Size = New System.Drawing.Size(60, 21)
        Me.TextBox267.TabIndex = 832
        Me.TextBox267.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox268
        '
        Me.TextBox268.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox268.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox268.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox268.Location = New System.Drawing.Point(759, 261)
        Me.TextBox268.Multiline = True
        Me.TextBox268.Name = "TextBox268"
        Me.TextBox268.Size = New System.Drawing.Size(60, 21)
        Me.TextBox268.TabIndex = 831
        Me.TextBox268.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox247
        '
        Me.TextBox247.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox247.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox247.Location = New System.Drawing.Point(49, 240)
        Me.TextBox247.Multiline = True
        Me.TextBox247.Name = "TextBox247"
        Me.TextBox247.ReadOnly = True
        Me.TextBox247.Size = New System.Drawing.Size(66, 21)
        Me.TextBox247.TabIndex = 830
        Me.TextBox247.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox248
        '
        Me.TextBox248.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox248.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox248.Location = New System.Drawing.Point(115, 240)
        Me.TextBox248.Multiline = True
        Me.TextBox248.Name = "TextBox248"
        Me.TextBox248.ReadOnly = True
        Me.TextBox248.Size = New System.Drawing.Size(72, 21)
        Me.TextBox248.TabIndex = 829
        Me.TextBox248.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox249
        '
        Me.TextBox249.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox249.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox249.Location = New System.Drawing.Point(187, 240)
        Me.TextBox249.Multiline = True
        Me.TextBox249.Name = "TextBox249"
        Me.TextBox249.ReadOnly = True
        Me.TextBox249.Size = New System.Drawing.Size(72, 21)
        Me.TextBox249.TabIndex = 828
        Me.TextBox249.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox250
        '
        Me.TextBox250.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox250.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox250.Location = New System.Drawing.Point(259, 240)
        Me.TextBox250.Multiline = True
        Me.TextBox250.Name = "TextBox250"
        Me.TextBox250.ReadOnly = True
        Me.TextBox250.Size = New System.Drawing.Size(70, 21)
        Me.TextBox250.TabIndex = 827
        Me.TextBox250.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox251
        '
        Me.TextBox251.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox251.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox251.Location = New System.Drawing.Point(329, 240)
        Me.TextBox251.Multiline = True
        Me.TextBox251.Name = "TextBox251"
        Me.TextBox251.ReadOnly = True
        Me.TextBox251.Size = New System.Drawing.Size(80, 21)
        Me.TextBox251.TabIndex = 826
        Me.TextBox251.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox252
        '
        Me.TextBox252.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox252.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox252.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox252.Location = New System.Drawing.Point(409, 240)
        Me.TextBox252.Multiline = True
        Me.TextBox252.Name = "TextBox252"
        Me.TextBox252.Size = New System.Drawing.Size(70, 21)
        Me.TextBox252.TabIndex = 825
        Me.TextBox252.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox253
        '
        Me.TextBox253.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox253.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox253.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox253.Location = New System.Drawing.Point(479, 240)
        Me.TextBox253.Multiline = True
        Me.TextBox253.Name = "TextBox253"
        Me.TextBox253.Size = New System.Drawing.Size(70, 21)
        Me.TextBox253.TabIndex = 824
        Me.TextBox253.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox254
        '
        Me.TextBox254.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox254.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox254.Location = New System.Drawing.Point(549, 240)
        Me.TextBox254.Multiline = True
        Me.TextBox254.Name = "TextBox254"
        Me.TextBox254.ReadOnly = True
        Me.TextBox254.Size = New System.Drawing.Size(70, 21)
        Me.TextBox254.TabIndex = 823
        Me.TextBox254.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox255
        '
        Me.TextBox255.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox255.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox255.Location = New System.Drawing.Point(619, 240)
        Me.TextBox255.Multiline = True
        Me.TextBox255.Name = "TextBox255"
        Me.TextBox255.ReadOnly = True
        Me.TextBox255.Size = New System.Drawing.Size(80, 21)
        Me.TextBox255.TabIndex = 822
        Me.TextBox255.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox256
        '
        Me.TextBox256.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox256.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox256.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox256.Location = New System.Drawing.Point(699, 240)
        Me.TextBox256.Multiline = True
        Me.TextBox256.Name = "TextBox256"
        Me.TextBox256.Size = New System.Drawing.Size(60, 21)
        Me.TextBox256.TabIndex = 821
        Me.TextBox256.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox257
        '
        Me.TextBox257.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox257.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox257.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox257.Location = New System.Drawing.Point(759, 240)
        Me.TextBox257.Multiline = True
        Me.TextBox257.Name = "TextBox257"
        Me.TextBox257.Size = New System.Drawing.Size(60, 21)
        Me.TextBox257.TabIndex = 820
        Me.TextBox257.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox236
        '
        Me.TextBox236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox236.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox236.Location = New System.Drawing.Point(49, 219)
        Me.TextBox236.Multiline = True
        Me.TextBox236.Name = "TextBox236"
        Me.TextBox236.ReadOnly = True
        Me.TextBox236.Size = New System.Drawing.Size(66, 21)
        Me.TextBox236.TabIndex = 819
        Me.TextBox236.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox237
        '
        Me.TextBox237.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox237.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox237.Location = New System.Drawing.Point(115, 219)
        Me.TextBox237.Multiline = True
        Me.TextBox237.Name = "TextBox237"
        Me.TextBox237.ReadOnly = True
        Me.TextBox237.Size = New System.Drawing.Size(72, 21)
        Me.TextBox237.TabIndex = 818
        Me.TextBox237.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox238
        '
        Me.TextBox238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox238.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox238.Location = New System.Drawing.Point(187, 219)
        Me.TextBox238.Multiline = True
        Me.TextBox238.Name = "TextBox238"
        Me.TextBox238.ReadOnly = True
        Me.TextBox238.Size = New System.Drawing.Size(72, 21)
        Me.TextBox238.TabIndex = 817
        Me.TextBox238.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox239
        '
        Me.TextBox239.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox239.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox239.Location = New System.Drawing.Point(259, 219)
        Me.TextBox239.Multiline = True
        Me.TextBox239.Name = "TextBox239"
        Me.TextBox239.ReadOnly = True
        Me.TextBox239.Size = New System.Drawing.Size(70, 21)
        Me.TextBox239.TabIndex = 816
        Me.TextBox239.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox240
        '
        Me.TextBox240.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox240.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox240.Location = New System.Drawing.Point(329, 219)
        Me.TextBox240.Multiline = True
        Me.TextBox240.Name = "TextBox240"
        Me.TextBox240.ReadOnly = True
        Me.TextBox240.Size = New System.Drawing.Size(80, 21)
        Me.TextBox240.TabIndex = 815
        Me.TextBox240.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox241
        '
        Me.TextBox241.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox241.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox241.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox241.Location = New System.Drawing.Point(409, 219)
        Me.TextBox241.Multiline = True
        Me.TextBox241.Name = "TextBox241"
        Me.TextBox241.Size = New System.Drawing.Size(70, 21)
        Me.TextBox241.TabIndex = 814
        Me.TextBox241.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox242
        '
        Me.TextBox242.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox242.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox242.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox242.Location = New System.Drawing.Point(479, 219)
        Me.TextBox242.Multiline = True
        Me.TextBox242.Name = "TextBox242"
        Me.TextBox242.Size = New System.Drawing.Size(70, 21)
        Me.TextBox242.TabIndex = 813
        Me.TextBox242.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox243
        '
        Me.TextBox243.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox243.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox243.Location = New System.Drawing.Point(549, 219)
        Me.TextBox243.Multiline = True
        Me.TextBox243.Name = "TextBox243"
        Me.TextBox243.ReadOnly = True
        Me.TextBox243.Size = New System.Drawing.Size(70, 21)
        Me.TextBox243.TabIndex = 812
        Me.TextBox243.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox244
        '
        Me.TextBox244.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox244.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox244.Location = New System.Drawing.Point(619, 219)
        Me.TextBox244.Multiline = True
        Me.TextBox244.Name = "TextBox244"
        Me.TextBox244.ReadOnly = True
        Me.TextBox244.Size = New System.Drawing.Size(80, 21)
        Me.TextBox244.TabIndex = 811
        Me.TextBox244.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox245
        '
        Me.TextBox245.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox245.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox245.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox245.Location = New System.Drawing.Point(699, 219)
        Me.TextBox245.Multiline = True
        Me.TextBox245.Name = "TextBox245"
        Me.TextBox245.Size = New System.Drawing.Size(60, 21)
        Me.TextBox245.TabIndex = 810
        Me.TextBox245.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox246
        '
        Me.TextBox246.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox246.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox246.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox246.Location = New System.Drawing.Point(759, 219)
        Me.TextBox246.Multiline = True
        Me.TextBox246.Name = "TextBox246"
        Me.TextBox246.Size = New System.Drawing.Size(60, 21)
        Me.TextBox246.TabIndex = 809
        Me.TextBox246.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox225
        '
        Me.TextBox225.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox225.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox225.Location = New System.Drawing.Point(49, 198)
        Me.TextBox225.Multiline = True
        Me.TextBox225.Name = "TextBox225"
        Me.TextBox225.ReadOnly = True
        Me.TextBox225.Size = New System.Drawing.Size(66, 21)
        Me.TextBox225.TabIndex = 808
        Me.TextBox225.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox226
        '
        Me.TextBox226.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox226.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox226.Location = New System.Drawing.Point(115, 198)
        Me.TextBox226.Multiline = True
        Me.TextBox226.Name = "TextBox226"
        Me.TextBox226.ReadOnly = True
        Me.TextBox226.Size = New System.Drawing.Size(72, 21)
        Me.TextBox226.TabIndex = 807
        Me.TextBox226.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox227
        '
        Me.TextBox227.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox227.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox227.Location = New System.Drawing.Point(187, 198)
        Me.TextBox227.Multiline = True
        Me.TextBox227.Name = "TextBox227"
        Me.TextBox227.ReadOnly = True
        Me.TextBox227.Size = New System.Drawing.Size(72, 21)
        Me.TextBox227.TabIndex = 806
        Me.TextBox227.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox228
        '
        Me.TextBox228.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox228.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox228.Location = New System.Drawing.Point(259, 198)
        Me.TextBox228.Multiline = True
        Me.TextBox228.Name = "TextBox228"
        Me.TextBox228.ReadOnly = True
        Me.TextBox228.Size = New System.Drawing.Size(70, 21)
        Me.TextBox228.TabIndex = 805
        Me.TextBox228.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox229
        '
        Me.TextBox229.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox229.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox229.Location = New System.Drawing.Point(329, 198)
        Me.TextBox229.Multiline = True
        Me.TextBox229.Name = "TextBox229"
        Me.TextBox229.ReadOnly = True
        Me.TextBox229.Size = New System.Drawing.Size(80, 21)
        Me.TextBox229.TabIndex = 804
        Me.TextBox229.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox230
        '
        Me.TextBox230.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox230.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox230.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox230.Location = New System.Drawing.Point(409, 198)
        Me.TextBox230.Multiline = True
        Me.TextBox230.Name = "TextBox230"
        Me.TextBox230.Size = New System.Drawing.Size(70, 21)
        Me.TextBox230.TabIndex = 803
        Me.TextBox230.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox231
        '
        Me.TextBox231.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox231.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox231.Location = New System.Drawing.Point(479, 198)
        Me.TextBox231.Multiline = True
        Me.TextBox231.Name = "TextBox231"
        Me.TextBox231.Size = New System.Drawing.Size(70, 21)
        Me.TextBox231.TabIndex = 802
        Me.TextBox231.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox232
        '
        Me.TextBox232.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox232.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox232.Location = New System.Drawing.Point(549, 198)
        Me.TextBox232.Multiline = True
        Me.TextBox232.Name = "TextBox232"
        Me.TextBox232.ReadOnly = True
        Me.TextBox232.Size = New System.Drawing.Size(70, 21)
        Me.TextBox232.TabIndex = 801
        Me.TextBox232.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox233
        '
        Me.TextBox233.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox233.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox233.Location = New System.Drawing.Point(619, 198)
        Me.TextBox233.Multiline = True
        Me.TextBox233.Name = "TextBox233"
        Me.TextBox233.ReadOnly = True
        Me.TextBox233.Size = New System.Drawing.Size(80, 21)
        Me.TextBox233.TabIndex = 800
        Me.TextBox233.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox234
        '
        Me.TextBox234.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox234.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox234.Location = New System.Drawing.Point(699, 198)
        Me.TextBox234.Multiline = True
        Me.TextBox234.Name = "TextBox234"
        Me.TextBox234.Size = New System.Drawing.Size(60, 21)
        Me.TextBox234.TabIndex = 799
        Me.TextBox234.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox235
        '
        Me.TextBox235.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox235.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox235.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox235.Location = New System.Drawing.Point(759, 198)
        Me.TextBox235.Multiline = True
        Me.TextBox235.Name = "TextBox235"
        Me.TextBox235.Size = New System.Drawing.Size(60, 21)
        Me.TextBox235.TabIndex = 798
        Me.TextBox235.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox214
        '
        Me.TextBox214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox214.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox214.Location = New System.Drawing.Point(49, 177)
        Me.TextBox214.Multiline = True
        Me.TextBox214.Name = "TextBox214"
        Me.TextBox214.ReadOnly = True
        Me.TextBox214.Size = New System.Drawing.Size(66, 21)
        Me.TextBox214.TabIndex = 797
        Me.TextBox214.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox215
        '
        Me.TextBox215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox215.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox215.Location = New System.Drawing.Point(115, 177)
        Me.TextBox215.Multiline = True
        Me.TextBox215.Name = "TextBox215"
        Me.TextBox215.ReadOnly = True
        Me.TextBox215.Size = New System.Drawing.Size(72, 21)
        Me.TextBox215.TabIndex = 796
        Me.TextBox215.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox216
        '
        Me.TextBox216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox216.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox216.Location = New System.Drawing.Point(187, 177)
        Me.TextBox216.Multiline = True
        Me.TextBox216.Name = "TextBox216"
        Me.TextBox216.ReadOnly = True
        Me.TextBox216.Size = New System.Drawing.Size(72, 21)
        Me.TextBox216.TabIndex = 795
        Me.TextBox216.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox217
        '
        Me.TextBox217.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox217.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox217.Location = New System.Drawing.Point(259, 177)
        Me.TextBox217.Multiline = True
        Me.TextBox217.Name = "TextBox217"
        Me.TextBox217.ReadOnly = True
        Me.TextBox217.Size = New System.Drawing.Size(70, 21)
        Me.TextBox217.TabIndex = 794
        Me.TextBox217.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox218
        '
        Me.TextBox218.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox218.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox218.Location = New System.Drawing.Point(329, 177)
        Me.TextBox218.Multiline = True
        Me.TextBox218.Name = "TextBox218"
        Me.TextBox218.ReadOnly = True
        Me.TextBox218.Size = New System.Drawing.Size(80, 21)
        Me.TextBox218.TabIndex = 793
        Me.TextBox218.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox219
        '
        Me.TextBox219.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox219.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox219.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox219.Location = New System.Drawing.Point(409, 177)
        Me.TextBox219.Multiline = True
        Me.TextBox219.Name = "TextBox219"
        Me.TextBox219.Size = New System.Drawing.Size(70, 21)
        Me.TextBox219.TabIndex = 792
        Me.TextBox219.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox220
        '
        Me.TextBox220.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox220.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox220.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox220.Location = New System.Drawing.Point(479, 177)
        Me.TextBox220.Multiline = True
        Me.TextBox220.Name = "TextBox220"
        Me.TextBox220.Size = New System.Drawing.Size(70, 21)
        Me.TextBox220.TabIndex = 791
        Me.TextBox220.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox221
        '
        Me.TextBox221.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox221.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox221.Location = New System.Drawing.Point(549, 177)
        Me.TextBox221.Multiline = True
        Me.TextBox221.Name = "TextBox221"
        Me.TextBox221.ReadOnly = True
        Me.TextBox221.Size = New System.Drawing.Size(70, 21)
        Me.TextBox221.TabIndex = 790
        Me.TextBox221.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox222
        '
        Me.TextBox222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox222.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox222.Location = New System.Drawing.Point(619, 177)
        Me.TextBox222.Multiline = True
        Me.TextBox222.Name = "TextBox222"
        Me.TextBox222.ReadOnly = True
        Me.TextBox222.Size = New System.Drawing.Size(80, 21)
        Me.TextBox222.TabIndex = 789
        Me.TextBox222.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox223
        '
        Me.TextBox223.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox223.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox223.Location = New System.Drawing.Point(699, 177)
        Me.TextBox223.Multiline = True
        Me.TextBox223.Name = "TextBox223"
        Me.TextBox223.Size = New System.Drawing.Size(60, 21)
        Me.TextBox223.TabIndex = 788
        Me.TextBox223.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox224
        '
        Me.TextBox224.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox224.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox224.Location = New System.Drawing.Point(759, 177)
        Me.TextBox224.Multiline = True
        Me.TextBox224.Name = "TextBox224"
        Me.TextBox224.Size = New System.Drawing.Size(60, 21)
        Me.TextBox224.TabIndex = 787
        Me.TextBox224.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox203
        '
        Me.TextBox203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox203.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox203.Location = New System.Drawing.Point(49, 156)
        Me.TextBox203.Multiline = True
        Me.TextBox203.Name = "TextBox203"
        Me.TextBox203.ReadOnly = True
        Me.TextBox203.Size = New System.Drawing.Size(66, 21)
        Me.TextBox203.TabIndex = 786
        Me.TextBox203.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox204
        '
        Me.TextBox204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox204.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox204.Location = New System.Drawing.Point(115, 156)
        Me.TextBox204.Multiline = True
        Me.TextBox204.Name = "TextBox204"
        Me.TextBox204.ReadOnly = True
        Me.TextBox204.Size = New System.Drawing.Size(72, 21)
        Me.TextBox204.TabIndex = 785
        Me.TextBox204.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox205
        '
        Me.TextBox205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    End Sub

End Class

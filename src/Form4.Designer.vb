<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label401 As Label
    Friend WithEvents TextBox401 As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label402 As Label
    Friend WithEvents Label403 As Label
    Friend WithEvents Label404 As Label
    Friend WithEvents Label405 As Label
    Friend WithEvents Label406 As Label
    Friend WithEvents Label407 As Label
    Friend WithEvents Label411 As Label
    Friend WithEvents TextBox411 As TextBox
    Friend WithEvents ComboBox401 As ComboBox
    Friend WithEvents TextBox421 As TextBox
    Friend WithEvents TextBox431 As TextBox
    Friend WithEvents TextBox441 As TextBox
    Friend WithEvents Label412 As Label
    Friend WithEvents TextBox412 As TextBox
    Friend WithEvents ComboBox402 As ComboBox
    Friend WithEvents TextBox422 As TextBox
    Friend WithEvents TextBox432 As TextBox
    Friend WithEvents TextBox442 As TextBox
    Friend WithEvents Label413 As Label
    Friend WithEvents TextBox413 As TextBox
    Friend WithEvents ComboBox403 As ComboBox
    Friend WithEvents TextBox423 As TextBox
    Friend WithEvents TextBox433 As TextBox
    Friend WithEvents TextBox443 As TextBox
    Friend WithEvents Label414 As Label
    Friend WithEvents TextBox414 As TextBox
    Friend WithEvents ComboBox404 As ComboBox
    Friend WithEvents TextBox424 As TextBox
    Friend WithEvents TextBox434 As TextBox
    Friend WithEvents TextBox444 As TextBox
    Friend WithEvents Label415 As Label
    Friend WithEvents TextBox415 As TextBox
    Friend WithEvents ComboBox405 As ComboBox
    Friend WithEvents TextBox425 As TextBox
    Friend WithEvents TextBox435 As TextBox
    Friend WithEvents TextBox445 As TextBox
    Friend WithEvents Label416 As Label
    Friend WithEvents TextBox416 As TextBox
    Friend WithEvents ComboBox406 As ComboBox
    Friend WithEvents TextBox426 As TextBox
    Friend WithEvents TextBox436 As TextBox
    Friend WithEvents TextBox446 As TextBox
    Friend WithEvents Label417 As Label
    Friend WithEvents TextBox417 As TextBox
    Friend WithEvents ComboBox407 As ComboBox
    Friend WithEvents TextBox427 As TextBox
    Friend WithEvents TextBox437 As TextBox
    Friend WithEvents TextBox447 As TextBox
    Friend WithEvents Label418 As Label
    Friend WithEvents TextBox418 As TextBox
    Friend WithEvents ComboBox408 As ComboBox
    Friend WithEvents TextBox428 As TextBox
    Friend WithEvents TextBox438 As TextBox
    Friend WithEvents TextBox448 As TextBox
    Friend WithEvents Label419 As Label
    Friend WithEvents TextBox419 As TextBox
    Friend WithEvents ComboBox409 As ComboBox
    Friend WithEvents TextBox429 As TextBox
    Friend WithEvents TextBox439 As TextBox
    Friend WithEvents TextBox449 As TextBox
    Friend WithEvents Label420 As Label
    Friend WithEvents TextBox420 As TextBox
    Friend WithEvents ComboBox410 As ComboBox
    Friend WithEvents TextBox430 As TextBox
    Friend WithEvents TextBox440 As TextBox
    Friend WithEvents TextBox450 As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label408 As Label
    Friend WithEvents TextBox402 As TextBox
    Friend WithEvents Label409 As Label
    Friend WithEvents TextBox403 As TextBox
    Friend WithEvents Button401 As Button
    Friend WithEvents Button402 As Button

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label401 = New System.Windows.Forms.Label()
        Me.TextBox401 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.Label403 = New System.Windows.Forms.Label()
        Me.Label404 = New System.Windows.Forms.Label()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.Label407 = New System.Windows.Forms.Label()
        Me.Label411 = New System.Windows.Forms.Label()
        Me.TextBox411 = New System.Windows.Forms.TextBox()
        Me.ComboBox401 = New System.Windows.Forms.ComboBox()
        Me.TextBox421 = New System.Windows.Forms.TextBox()
        Me.TextBox431 = New System.Windows.Forms.TextBox()
        Me.TextBox441 = New System.Windows.Forms.TextBox()
        Me.Label412 = New System.Windows.Forms.Label()
        Me.TextBox412 = New System.Windows.Forms.TextBox()
        Me.ComboBox402 = New System.Windows.Forms.ComboBox()
        Me.TextBox422 = New System.Windows.Forms.TextBox()
        Me.TextBox432 = New System.Windows.Forms.TextBox()
        Me.TextBox442 = New System.Windows.Forms.TextBox()
        Me.Label413 = New System.Windows.Forms.Label()
        Me.TextBox413 = New System.Windows.Forms.TextBox()
        Me.ComboBox403 = New System.Windows.Forms.ComboBox()
        Me.TextBox423 = New System.Windows.Forms.TextBox()
        Me.TextBox433 = New System.Windows.Forms.TextBox()
        Me.TextBox443 = New System.Windows.Forms.TextBox()
        Me.Label414 = New System.Windows.Forms.Label()
        Me.TextBox414 = New System.Windows.Forms.TextBox()
        Me.ComboBox404 = New System.Windows.Forms.ComboBox()
        Me.TextBox424 = New System.Windows.Forms.TextBox()
        Me.TextBox434 = New System.Windows.Forms.TextBox()
        Me.TextBox444 = New System.Windows.Forms.TextBox()
        Me.Label415 = New System.Windows.Forms.Label()
        Me.TextBox415 = New System.Windows.Forms.TextBox()
        Me.ComboBox405 = New System.Windows.Forms.ComboBox()
        Me.TextBox425 = New System.Windows.Forms.TextBox()
        Me.TextBox435 = New System.Windows.Forms.TextBox()
        Me.TextBox445 = New System.Windows.Forms.TextBox()
        Me.Label416 = New System.Windows.Forms.Label()
        Me.TextBox416 = New System.Windows.Forms.TextBox()
        Me.ComboBox406 = New System.Windows.Forms.ComboBox()
        Me.TextBox426 = New System.Windows.Forms.TextBox()
        Me.TextBox436 = New System.Windows.Forms.TextBox()
        Me.TextBox446 = New System.Windows.Forms.TextBox()
        Me.Label417 = New System.Windows.Forms.Label()
        Me.TextBox417 = New System.Windows.Forms.TextBox()
        Me.ComboBox407 = New System.Windows.Forms.ComboBox()
        Me.TextBox427 = New System.Windows.Forms.TextBox()
        Me.TextBox437 = New System.Windows.Forms.TextBox()
        Me.TextBox447 = New System.Windows.Forms.TextBox()
        Me.Label418 = New System.Windows.Forms.Label()
        Me.TextBox418 = New System.Windows.Forms.TextBox()
        Me.ComboBox408 = New System.Windows.Forms.ComboBox()
        Me.TextBox428 = New System.Windows.Forms.TextBox()
        Me.TextBox438 = New System.Windows.Forms.TextBox()
        Me.TextBox448 = New System.Windows.Forms.TextBox()
        Me.Label419 = New System.Windows.Forms.Label()
        Me.TextBox419 = New System.Windows.Forms.TextBox()
        Me.ComboBox409 = New System.Windows.Forms.ComboBox()
        Me.TextBox429 = New System.Windows.Forms.TextBox()
        Me.TextBox439 = New System.Windows.Forms.TextBox()
        Me.TextBox449 = New System.Windows.Forms.TextBox()
        Me.Label420 = New System.Windows.Forms.Label()
        Me.TextBox420 = New System.Windows.Forms.TextBox()
        Me.ComboBox410 = New System.Windows.Forms.ComboBox()
        Me.TextBox430 = New System.Windows.Forms.TextBox()
        Me.TextBox440 = New System.Windows.Forms.TextBox()
        Me.TextBox450 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label408 = New System.Windows.Forms.Label()
        Me.TextBox402 = New System.Windows.Forms.TextBox()
        Me.Label409 = New System.Windows.Forms.Label()
        Me.TextBox403 = New System.Windows.Forms.TextBox()
        Me.Button401 = New System.Windows.Forms.Button()
        Me.Button402 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label401
        '
        Me.Label401.Location = New System.Drawing.Point(24, 20)
        Me.Label401.Size = New System.Drawing.Size(200, 20)
        Me.Label401.Text = "層数 (1～10)"
        Me.Label401.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label401.TabIndex = 0
        Me.Label401.Name = "Label401"
        '
        'TextBox401
        '
        Me.TextBox401.Location = New System.Drawing.Point(230, 20)
        Me.TextBox401.Size = New System.Drawing.Size(60, 20)
        Me.TextBox401.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox401.TabIndex = 1
        Me.TextBox401.Name = "TextBox401"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label402)
        Me.GroupBox1.Controls.Add(Me.Label403)
        Me.GroupBox1.Controls.Add(Me.Label404)
        Me.GroupBox1.Controls.Add(Me.Label405)
        Me.GroupBox1.Controls.Add(Me.Label406)
        Me.GroupBox1.Controls.Add(Me.Label407)
        Me.GroupBox1.Controls.Add(Me.Label411)
        Me.GroupBox1.Controls.Add(Me.TextBox411)
        Me.GroupBox1.Controls.Add(Me.ComboBox401)
        Me.GroupBox1.Controls.Add(Me.TextBox421)
        Me.GroupBox1.Controls.Add(Me.TextBox431)
        Me.GroupBox1.Controls.Add(Me.TextBox441)
        Me.GroupBox1.Controls.Add(Me.Label412)
        Me.GroupBox1.Controls.Add(Me.TextBox412)
        Me.GroupBox1.Controls.Add(Me.ComboBox402)
        Me.GroupBox1.Controls.Add(Me.TextBox422)
        Me.GroupBox1.Controls.Add(Me.TextBox432)
        Me.GroupBox1.Controls.Add(Me.TextBox442)
        Me.GroupBox1.Controls.Add(Me.Label413)
        Me.GroupBox1.Controls.Add(Me.TextBox413)
        Me.GroupBox1.Controls.Add(Me.ComboBox403)
        Me.GroupBox1.Controls.Add(Me.TextBox423)
        Me.GroupBox1.Controls.Add(Me.TextBox433)
        Me.GroupBox1.Controls.Add(Me.TextBox443)
        Me.GroupBox1.Controls.Add(Me.Label414)
        Me.GroupBox1.Controls.Add(Me.TextBox414)
        Me.GroupBox1.Controls.Add(Me.ComboBox404)
        Me.GroupBox1.Controls.Add(Me.TextBox424)
        Me.GroupBox1.Controls.Add(Me.TextBox434)
        Me.GroupBox1.Controls.Add(Me.TextBox444)
        Me.GroupBox1.Controls.Add(Me.Label415)
        Me.GroupBox1.Controls.Add(Me.TextBox415)
        Me.GroupBox1.Controls.Add(Me.ComboBox405)
        Me.GroupBox1.Controls.Add(Me.TextBox425)
        Me.GroupBox1.Controls.Add(Me.TextBox435)
        Me.GroupBox1.Controls.Add(Me.TextBox445)
        Me.GroupBox1.Controls.Add(Me.Label416)
        Me.GroupBox1.Controls.Add(Me.TextBox416)
        Me.GroupBox1.Controls.Add(Me.ComboBox406)
        Me.GroupBox1.Controls.Add(Me.TextBox426)
        Me.GroupBox1.Controls.Add(Me.TextBox436)
        Me.GroupBox1.Controls.Add(Me.TextBox446)
        Me.GroupBox1.Controls.Add(Me.Label417)
        Me.GroupBox1.Controls.Add(Me.TextBox417)
        Me.GroupBox1.Controls.Add(Me.ComboBox407)
        Me.GroupBox1.Controls.Add(Me.TextBox427)
        Me.GroupBox1.Controls.Add(Me.TextBox437)
        Me.GroupBox1.Controls.Add(Me.TextBox447)
        Me.GroupBox1.Controls.Add(Me.Label418)
        Me.GroupBox1.Controls.Add(Me.TextBox418)
        Me.GroupBox1.Controls.Add(Me.ComboBox408)
        Me.GroupBox1.Controls.Add(Me.TextBox428)
        Me.GroupBox1.Controls.Add(Me.TextBox438)
        Me.GroupBox1.Controls.Add(Me.TextBox448)
        Me.GroupBox1.Controls.Add(Me.Label419)
        Me.GroupBox1.Controls.Add(Me.TextBox419)
        Me.GroupBox1.Controls.Add(Me.ComboBox409)
        Me.GroupBox1.Controls.Add(Me.TextBox429)
        Me.GroupBox1.Controls.Add(Me.TextBox439)
        Me.GroupBox1.Controls.Add(Me.TextBox449)
        Me.GroupBox1.Controls.Add(Me.Label420)
        Me.GroupBox1.Controls.Add(Me.TextBox420)
        Me.GroupBox1.Controls.Add(Me.ComboBox410)
        Me.GroupBox1.Controls.Add(Me.TextBox430)
        Me.GroupBox1.Controls.Add(Me.TextBox440)
        Me.GroupBox1.Controls.Add(Me.TextBox450)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 52)
        Me.GroupBox1.Size = New System.Drawing.Size(680, 324)
        Me.GroupBox1.Text = "各地層別地質データ"
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.Name = "GroupBox1"
        '
        'Label402
        '
        Me.Label402.Location = New System.Drawing.Point(16, 16)
        Me.Label402.Size = New System.Drawing.Size(60, 34)
        Me.Label402.Text = "層番号"
        Me.Label402.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label402.TabIndex = 3
        Me.Label402.Name = "Label402"
        '
        'Label403
        '
        Me.Label403.Location = New System.Drawing.Point(90, 16)
        Me.Label403.Size = New System.Drawing.Size(98, 34)
        Me.Label403.Text = "層厚" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "hi(ｍ)"
        Me.Label403.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label403.TabIndex = 4
        Me.Label403.Name = "Label403"
        '
        'Label404
        '
        Me.Label404.Location = New System.Drawing.Point(196, 16)
        Me.Label404.Size = New System.Drawing.Size(118, 34)
        Me.Label404.Text = "土質名称"
        Me.Label404.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label404.TabIndex = 5
        Me.Label404.Name = "Label404"
        '
        'Label405
        '
        Me.Label405.Location = New System.Drawing.Point(322, 16)
        Me.Label405.Size = New System.Drawing.Size(108, 34)
        Me.Label405.Text = "単位重量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "γi(kN/m^3)"
        Me.Label405.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label405.TabIndex = 6
        Me.Label405.Name = "Label405"
        '
        'Label406
        '
        Me.Label406.Location = New System.Drawing.Point(438, 16)
        Me.Label406.Size = New System.Drawing.Size(108, 34)
        Me.Label406.Text = "内部摩擦角" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "φi(度)"
        Me.Label406.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label406.TabIndex = 7
        Me.Label406.Name = "Label406"
        '
        'Label407
        '
        Me.Label407.Location = New System.Drawing.Point(554, 16)
        Me.Label407.Size = New System.Drawing.Size(108, 34)
        Me.Label407.Text = "粘着力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ｃi(kN/m^2)"
        Me.Label407.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label407.TabIndex = 8
        Me.Label407.Name = "Label407"
        '
        'Label411
        '
        Me.Label411.Location = New System.Drawing.Point(16, 54)
        Me.Label411.Size = New System.Drawing.Size(60, 20)
        Me.Label411.Text = "第1層"
        Me.Label411.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label411.TabIndex = 9
        Me.Label411.Name = "Label411"
        '
        'TextBox411
        '
        Me.TextBox411.Location = New System.Drawing.Point(90, 54)
        Me.TextBox411.Size = New System.Drawing.Size(90, 20)
        Me.TextBox411.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox411.TabIndex = 10
        Me.TextBox411.Name = "TextBox411"
        '
        'ComboBox401
        '
        Me.ComboBox401.Location = New System.Drawing.Point(196, 54)
        Me.ComboBox401.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox401.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox401.Items.AddRange(New Object() {"砂質土", "粘性土", "軟岩Ｄ", "軟岩CL", "軟岩CM", "軟岩CH", "硬岩Ｂ", "硬岩Ａ"})
        Me.ComboBox401.TabIndex = 11
        Me.ComboBox401.Name = "ComboBox401"
        '
        'TextBox421
        '
        Me.TextBox421.Location = New System.Drawing.Point(322, 54)
        Me.TextBox421.Size = New System.Drawing.Size(100, 20)
        Me.TextBox421.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox421.TabIndex = 12
        Me.TextBox421.Name = "TextBox421"
        '
        'TextBox431
        '
        Me.TextBox431.Location = New System.Drawing.Point(438, 54)
        Me.TextBox431.Size = New System.Drawing.Size(100, 20)
        Me.TextBox431.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox431.TabIndex = 13
        Me.TextBox431.Name = "TextBox431"
        '
        'TextBox441
        '
        Me.TextBox441.Location = New System.Drawing.Point(554, 54)
        Me.TextBox441.Size = New System.Drawing.Size(100, 20)
        Me.TextBox441.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox441.TabIndex = 14
        Me.TextBox441.Name = "TextBox441"
        '
        'Label412
        '
        Me.Label412.Location = New System.Drawing.Point(16, 80)
        Me.Label412.Size = New System.Drawing.Size(60, 20)
        Me.Label412.Text = "第2層"
        Me.Label412.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label412.TabIndex = 15
        Me.Label412.Name = "Label412"
        '
        'TextBox412
        '
        Me.TextBox412.Location = New System.Drawing.Point(90, 80)
        Me.TextBox412.Size = New System.Drawing.Size(90, 20)
        Me.TextBox412.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox412.TabIndex = 16
        Me.TextBox412.Name = "TextBox412"
        '
        'ComboBox402
        '
        Me.ComboBox402.Location = New System.Drawing.Point(196, 80)
        Me.ComboBox402.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox402.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox402.Items.AddRange(New Object() {"砂質土", "粘性土", "軟岩Ｄ", "軟岩CL", "軟岩CM", "軟岩CH", "硬岩Ｂ", "硬岩Ａ"})
        Me.ComboBox402.TabIndex = 17
        Me.ComboBox402.Name = "ComboBox402"
        '
        'TextBox422
        '
        Me.TextBox422.Location = New System.Drawing.Point(322, 80)
        Me.TextBox422.Size = New System.Drawing.Size(100, 20)
        Me.TextBox422.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox422.TabIndex = 18
        Me.TextBox422.Name = "TextBox422"
        '
        'TextBox432
        '
        Me.TextBox432.Location = New System.Drawing.Point(438, 80)
        Me.TextBox432.Size = New System.Drawing.Size(100, 20)
        Me.TextBox432.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox432.TabIndex = 19
        Me.TextBox432.Name = "TextBox432"
        '
        'TextBox442
        '
        Me.TextBox442.Location = New System.Drawing.Point(554, 80)
        Me.TextBox442.Size = New System.Drawing.Size(100, 20)
        Me.TextBox442.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox442.TabIndex = 20
        Me.TextBox442.Name = "TextBox442"
        '
        'Label413
        '
        Me.Label413.Location = New System.Drawing.Point(16, 106)
        Me.Label413.Size = New System.Drawing.Size(60, 20)
        Me.Label413.Text = "第3層"
        Me.Label413.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label413.TabIndex = 21
        Me.Label413.Name = "Label413"
        '
        'TextBox413
        '
        Me.TextBox413.Location = New System.Drawing.Point(90, 106)
        Me.TextBox413.Size = New System.Drawing.Size(90, 20)
        Me.TextBox413.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox413.TabIndex = 22
        Me.TextBox413.Name = "TextBox413"
        '
        'ComboBox403
        '
        Me.ComboBox403.Location = New System.Drawing.Point(196, 106)
        Me.ComboBox403.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox403.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox403.Items.AddRange(New Object() {"砂質土", "粘性土", "軟岩Ｄ", "軟岩CL", "軟岩CM", "軟岩CH", "硬岩Ｂ", "硬岩Ａ"})
        Me.ComboBox403.TabIndex = 23
        Me.ComboBox403.Name = "ComboBox403"
        '
        'TextBox423
        '
        Me.TextBox423.Location = New System.Drawing.Point(322, 106)
        Me.TextBox423.Size = New System.Drawing.Size(100, 20)
        Me.TextBox423.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox423.TabIndex = 24
        Me.TextBox423.Name = "TextBox423"
        '
        'TextBox433
        '
        Me.TextBox433.Location = New System.Drawing.Point(438, 106)
        Me.TextBox433.Size = New System.Drawing.Size(100, 20)
        Me.TextBox433.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox433.TabIndex = 25
        Me.TextBox433.Name = "TextBox433"
        '
        'TextBox443
        '
        Me.TextBox443.Location = New System.Drawing.Point(554, 106)
        Me.TextBox443.Size = New System.Drawing.Size(100, 20)
        Me.TextBox443.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox443.TabIndex = 26
        Me.TextBox443.Name = "TextBox443"
        '
        'Label414
        '
        Me.Label414.Location = New System.Drawing.Point(16, 132)
        Me.Label414.Size = New System.Drawing.Size(60, 20)
        Me.Label414.Text = "第4層"
        Me.Label414.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label414.TabIndex = 27
        Me.Label414.Name = "Label414"
        '
        'TextBox414
        '
        Me.TextBox414.Location = New System.Drawing.Point(90, 132)
        Me.TextBox414.Size = New System.Drawing.Size(90, 20)
        Me.TextBox414.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox414.TabIndex = 28
        Me.TextBox414.Name = "TextBox414"
        '
        'ComboBox404
        '
        Me.ComboBox404.Location = New System.Drawing.Point(196, 132)
        Me.ComboBox404.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox404.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox404.Items.AddRange(New Object() {"砂質土", "粘性土", "軟岩Ｄ", "軟岩CL", "軟岩CM", "軟岩CH", "硬岩Ｂ", "硬岩Ａ"})
        Me.ComboBox404.TabIndex = 29
        Me.ComboBox404.Name = "ComboBox404"
        '
        'TextBox424
        '
        Me.TextBox424.Location = New System.Drawing.Point(322, 132)
        Me.TextBox424.Size = New System.Drawing.Size(100, 20)
        Me.TextBox424.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox424.TabIndex = 30
        Me.TextBox424.Name = "TextBox424"
        '
        'TextBox434
        '
        Me.TextBox434.Location = New System.Drawing.Point(438, 132)
        Me.TextBox434.Size = New System.Drawing.Size(100, 20)
        Me.TextBox434.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox434.TabIndex = 31
        Me.TextBox434.Name = "TextBox434"
        '
        'TextBox444
        '
        Me.TextBox444.Location = New System.Drawing.Point(554, 132)
        Me.TextBox444.Size = New System.Drawing.Size(100, 20)
        Me.TextBox444.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox444.TabIndex = 32
        Me.TextBox444.Name = "TextBox444"
        '
        'Label415
        '
        Me.Label415.Location = New System.Drawing.Point(16, 158)
        Me.Label415.Size = New System.Drawing.Size(60, 20)
        Me.Label415.Text = "第5層"
        Me.Label415.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label415.TabIndex = 33
        Me.Label415.Name = "Label415"
        '
        'TextBox415
        '
        Me.TextBox415.Location = New System.Drawing.Point(90, 158)
        Me.TextBox415.Size = New System.Drawing.Size(90, 20)
        Me.TextBox415.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox415.TabIndex = 34
        Me.TextBox415.Name = "TextBox415"
        '
        'ComboBox405
        '
        Me.ComboBox405.Location = New System.Drawing.Point(196, 158)
        Me.ComboBox405.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox405.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox405.Items.AddRange(New Object() {"砂質土", "粘性土", "軟岩Ｄ", "軟岩CL", "軟岩CM", "軟岩CH", "硬岩Ｂ", "硬岩Ａ"})
        Me.ComboBox405.TabIndex = 35
        Me.ComboBox405.Name = "ComboBox405"
        '
        'TextBox425
        '
        Me.TextBox425.Location = New System.Drawing.Point(322, 158)
        Me.TextBox425.Size = New System.Drawing.Size(100, 20)
        Me.TextBox425.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox425.TabIndex = 36
        Me.TextBox425.Name = "TextBox425"
        '
        'TextBox435
        '
        Me.TextBox435.Location = New System.Drawing.Point(438, 158)
        Me.TextBox435.Size = New System.Drawing.Size(100, 20)
        Me.TextBox435.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox435.TabIndex = 37
        Me.TextBox435.Name = "TextBox435"
        '
        'TextBox445
        '
        Me.TextBox445.Location = New System.Drawing.Point(554, 158)
        Me.TextBox445.Size = New System.Drawing.Size(100, 20)
        Me.TextBox445.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox445.TabIndex = 38
        Me.TextBox445.Name = "TextBox445"
        '
        'Label416
        '
        Me.Label416.Location = New System.Drawing.Point(16, 184)
        Me.Label416.Size = New System.Drawing.Size(60, 20)
        Me.Label416.Text = "第6層"
        Me.Label416.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label416.TabIndex = 39
        Me.Label416.Name = "Label416"
        '
        'TextBox416
        '
        Me.TextBox416.Location = New System.Drawing.Point(90, 184)
        Me.TextBox416.Size = New System.Drawing.Size(90, 20)
        Me.TextBox416.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox416.TabIndex = 40
        Me.TextBox416.Name = "TextBox416"
        '
        'ComboBox406
        '
        Me.ComboBox406.Location = New System.Drawing.Point(196, 184)
        Me.ComboBox406.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox406.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox406.Items.AddRange(New Object() {"砂質土", "粘性土", "軟岩Ｄ", "軟岩CL", "軟岩CM", "軟岩CH", "硬岩Ｂ", "硬岩Ａ"})
        Me.ComboBox406.TabIndex = 41
        Me.ComboBox406.Name = "ComboBox406"
        '
        'TextBox426
        '
        Me.TextBox426.Location = New System.Drawing.Point(322, 184)
        Me.TextBox426.Size = New System.Drawing.Size(100, 20)
        Me.TextBox426.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox426.TabIndex = 42
        Me.TextBox426.Name = "TextBox426"
        '
        'TextBox436
        '
        Me.TextBox436.Location = New System.Drawing.Point(438, 184)
        Me.TextBox436.Size = New System.Drawing.Size(100, 20)
        Me.TextBox436.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox436.TabIndex = 43
        Me.TextBox436.Name = "TextBox436"
        '
        'TextBox446
        '
        Me.TextBox446.Location = New System.Drawing.Point(554, 184)
        Me.TextBox446.Size = New System.Drawing.Size(100, 20)
        Me.TextBox446.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox446.TabIndex = 44
        Me.TextBox446.Name = "TextBox446"
        '
        'Label417
        '
        Me.Label417.Location = New System.Drawing.Point(16, 210)
        Me.Label417.Size = New System.Drawing.Size(60, 20)
        Me.Label417.Text = "第7層"
        Me.Label417.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label417.TabIndex = 45
        Me.Label417.Name = "Label417"
        '
        'TextBox417
        '
        Me.TextBox417.Location = New System.Drawing.Point(90, 210)
        Me.TextBox417.Size = New System.Drawing.Size(90, 20)
        Me.TextBox417.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox417.TabIndex = 46
        Me.TextBox417.Name = "TextBox417"
        '
        'ComboBox407
        '
        Me.ComboBox407.Location = New System.Drawing.Point(196, 210)
        Me.ComboBox407.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox407.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox407.Items.AddRange(New Object() {"砂質土", "粘性土", "軟岩Ｄ", "軟岩CL", "軟岩CM", "軟岩CH", "硬岩Ｂ", "硬岩Ａ"})
        Me.ComboBox407.TabIndex = 47
        Me.ComboBox407.Name = "ComboBox407"
        '
        'TextBox427
        '
        Me.TextBox427.Location = New System.Drawing.Point(322, 210)
        Me.TextBox427.Size = New System.Drawing.Size(100, 20)
        Me.TextBox427.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox427.TabIndex = 48
        Me.TextBox427.Name = "TextBox427"
        '
        'TextBox437
        '
        Me.TextBox437.Location = New System.Drawing.Point(438, 210)
        Me.TextBox437.Size = New System.Drawing.Size(100, 20)
        Me.TextBox437.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox437.TabIndex = 49
        Me.TextBox437.Name = "TextBox437"
        '
        'TextBox447
        '
        Me.TextBox447.Location = New System.Drawing.Point(554, 210)
        Me.TextBox447.Size = New System.Drawing.Size(100, 20)
        Me.TextBox447.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox447.TabIndex = 50
        Me.TextBox447.Name = "TextBox447"
        '
        'Label418
        '
        Me.Label418.Location = New System.Drawing.Point(16, 236)
        Me.Label418.Size = New System.Drawing.Size(60, 20)
        Me.Label418.Text = "第8層"
        Me.Label418.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label418.TabIndex = 51
        Me.Label418.Name = "Label418"
        '
        'TextBox418
        '
        Me.TextBox418.Location = New System.Drawing.Point(90, 236)
        Me.TextBox418.Size = New System.Drawing.Size(90, 20)
        Me.TextBox418.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox418.TabIndex = 52
        Me.TextBox418.Name = "TextBox418"
        '
        'ComboBox408
        '
        Me.ComboBox408.Location = New System.Drawing.Point(196, 236)
        Me.ComboBox408.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox408.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox408.Items.AddRange(New Object() {"砂質土", "粘性土", "軟岩Ｄ", "軟岩CL", "軟岩CM", "軟岩CH", "硬岩Ｂ", "硬岩Ａ"})
        Me.ComboBox408.TabIndex = 53
        Me.ComboBox408.Name = "ComboBox408"
        '
        'TextBox428
        '
        Me.TextBox428.Location = New System.Drawing.Point(322, 236)
        Me.TextBox428.Size = New System.Drawing.Size(100, 20)
        Me.TextBox428.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox428.TabIndex = 54
        Me.TextBox428.Name = "TextBox428"
        '
        'TextBox438
        '
        Me.TextBox438.Location = New System.Drawing.Point(438, 236)
        Me.TextBox438.Size = New System.Drawing.Size(100, 20)
        Me.TextBox438.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox438.TabIndex = 55
        Me.TextBox438.Name = "TextBox438"
        '
        'TextBox448
        '
        Me.TextBox448.Location = New System.Drawing.Point(554, 236)
        Me.TextBox448.Size = New System.Drawing.Size(100, 20)
        Me.TextBox448.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox448.TabIndex = 56
        Me.TextBox448.Name = "TextBox448"
        '
        'Label419
        '
        Me.Label419.Location = New System.Drawing.Point(16, 262)
        Me.Label419.Size = New System.Drawing.Size(60, 20)
        Me.Label419.Text = "第9層"
        Me.Label419.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label419.TabIndex = 57
        Me.Label419.Name = "Label419"
        '
        'TextBox419
        '
        Me.TextBox419.Location = New System.Drawing.Point(90, 262)
        Me.TextBox419.Size = New System.Drawing.Size(90, 20)
        Me.TextBox419.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox419.TabIndex = 58
        Me.TextBox419.Name = "TextBox419"
        '
        'ComboBox409
        '
        Me.ComboBox409.Location = New System.Drawing.Point(196, 262)
        Me.ComboBox409.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox409.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox409.Items.AddRange(New Object() {"砂質土", "粘性土", "軟岩Ｄ", "軟岩CL", "軟岩CM", "軟岩CH", "硬岩Ｂ", "硬岩Ａ"})
        Me.ComboBox409.TabIndex = 59
        Me.ComboBox409.Name = "ComboBox409"
        '
        'TextBox429
        '
        Me.TextBox429.Location = New System.Drawing.Point(322, 262)
        Me.TextBox429.Size = New System.Drawing.Size(100, 20)
        Me.TextBox429.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox429.TabIndex = 60
        Me.TextBox429.Name = "TextBox429"
        '
        'TextBox439
        '
        Me.TextBox439.Location = New System.Drawing.Point(438, 262)
        Me.TextBox439.Size = New System.Drawing.Size(100, 20)
        Me.TextBox439.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox439.TabIndex = 61
        Me.TextBox439.Name = "TextBox439"
        '
        'TextBox449
        '
        Me.TextBox449.Location = New System.Drawing.Point(554, 262)
        Me.TextBox449.Size = New System.Drawing.Size(100, 20)
        Me.TextBox449.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox449.TabIndex = 62
        Me.TextBox449.Name = "TextBox449"
        '
        'Label420
        '
        Me.Label420.Location = New System.Drawing.Point(16, 288)
        Me.Label420.Size = New System.Drawing.Size(60, 20)
        Me.Label420.Text = "第10層"
        Me.Label420.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label420.TabIndex = 63
        Me.Label420.Name = "Label420"
        '
        'TextBox420
        '
        Me.TextBox420.Location = New System.Drawing.Point(90, 288)
        Me.TextBox420.Size = New System.Drawing.Size(90, 20)
        Me.TextBox420.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox420.TabIndex = 64
        Me.TextBox420.Name = "TextBox420"
        '
        'ComboBox410
        '
        Me.ComboBox410.Location = New System.Drawing.Point(196, 288)
        Me.ComboBox410.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox410.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox410.Items.AddRange(New Object() {"砂質土", "粘性土", "軟岩Ｄ", "軟岩CL", "軟岩CM", "軟岩CH", "硬岩Ｂ", "硬岩Ａ"})
        Me.ComboBox410.TabIndex = 65
        Me.ComboBox410.Name = "ComboBox410"
        '
        'TextBox430
        '
        Me.TextBox430.Location = New System.Drawing.Point(322, 288)
        Me.TextBox430.Size = New System.Drawing.Size(100, 20)
        Me.TextBox430.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox430.TabIndex = 66
        Me.TextBox430.Name = "TextBox430"
        '
        'TextBox440
        '
        Me.TextBox440.Location = New System.Drawing.Point(438, 288)
        Me.TextBox440.Size = New System.Drawing.Size(100, 20)
        Me.TextBox440.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox440.TabIndex = 67
        Me.TextBox440.Name = "TextBox440"
        '
        'TextBox450
        '
        Me.TextBox450.Location = New System.Drawing.Point(554, 288)
        Me.TextBox450.Size = New System.Drawing.Size(100, 20)
        Me.TextBox450.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox450.TabIndex = 68
        Me.TextBox450.Name = "TextBox450"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label408)
        Me.GroupBox2.Controls.Add(Me.TextBox402)
        Me.GroupBox2.Controls.Add(Me.Label409)
        Me.GroupBox2.Controls.Add(Me.TextBox403)
        Me.GroupBox2.Location = New System.Drawing.Point(24, 386)
        Me.GroupBox2.Size = New System.Drawing.Size(680, 80)
        Me.GroupBox2.Text = "荷重"
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.TabIndex = 69
        Me.GroupBox2.Name = "GroupBox2"
        '
        'Label408
        '
        Me.Label408.Location = New System.Drawing.Point(16, 24)
        Me.Label408.Size = New System.Drawing.Size(300, 20)
        Me.Label408.Text = "上載荷重：ｑ (kN/m^2)"
        Me.Label408.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label408.TabIndex = 70
        Me.Label408.Name = "Label408"
        '
        'TextBox402
        '
        Me.TextBox402.Location = New System.Drawing.Point(322, 24)
        Me.TextBox402.Size = New System.Drawing.Size(100, 20)
        Me.TextBox402.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox402.TabIndex = 71
        Me.TextBox402.Name = "TextBox402"
        '
        'Label409
        '
        Me.Label409.Location = New System.Drawing.Point(16, 50)
        Me.Label409.Size = New System.Drawing.Size(300, 20)
        Me.Label409.Text = "その他の荷重：ｗ (kN/m^2)"
        Me.Label409.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label409.TabIndex = 72
        Me.Label409.Name = "Label409"
        '
        'TextBox403
        '
        Me.TextBox403.Location = New System.Drawing.Point(322, 50)
        Me.TextBox403.Size = New System.Drawing.Size(100, 20)
        Me.TextBox403.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox403.TabIndex = 73
        Me.TextBox403.Name = "TextBox403"
        '
        'Button401
        '
        Me.Button401.Location = New System.Drawing.Point(724, 20)
        Me.Button401.Size = New System.Drawing.Size(88, 23)
        Me.Button401.Text = "OK"
        Me.Button401.BackColor = System.Drawing.SystemColors.Control
        Me.Button401.UseVisualStyleBackColor = False
        Me.Button401.TabIndex = 74
        Me.Button401.Name = "Button401"
        '
        'Button402
        '
        Me.Button402.Location = New System.Drawing.Point(724, 52)
        Me.Button402.Size = New System.Drawing.Size(88, 23)
        Me.Button402.Text = "キャンセル"
        Me.Button402.BackColor = System.Drawing.SystemColors.Control
        Me.Button402.UseVisualStyleBackColor = False
        Me.Button402.TabIndex = 75
        Me.Button402.Name = "Button402"
        '
        'Form4
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(836, 484)
        Me.Controls.Add(Me.Button402)
        Me.Controls.Add(Me.Button401)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBox401)
        Me.Controls.Add(Me.Label401)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "地盤データ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

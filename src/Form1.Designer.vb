Partial Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    '**** フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。	****
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    '**** Windows フォーム デザイナーで必要です。	****
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Button106 As System.Windows.Forms.Button
    Friend WithEvents Button108 As System.Windows.Forms.Button
    Friend WithEvents GroupBox101 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox102 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox103 As System.Windows.Forms.GroupBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As PageSetupDialog
    Friend WithEvents Process1 As Process
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button105 As System.Windows.Forms.Button
    Friend WithEvents Button107 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Button104 As System.Windows.Forms.Button

    '**** メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。	****
    '**** Windows フォーム デザイナを使用して変更できます。	****
    '**** コード エディタを使って変更しないでください。	****
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button101 = New System.Windows.Forms.Button
        Me.Button102 = New System.Windows.Forms.Button
        Me.Button103 = New System.Windows.Forms.Button
        Me.Button106 = New System.Windows.Forms.Button
        Me.Button108 = New System.Windows.Forms.Button
        Me.GroupBox101 = New System.Windows.Forms.GroupBox
        Me.Button105 = New System.Windows.Forms.Button
        Me.Button104 = New System.Windows.Forms.Button
        Me.GroupBox102 = New System.Windows.Forms.GroupBox
        Me.Button107 = New System.Windows.Forms.Button
        Me.GroupBox103 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.Process1 = New System.Diagnostics.Process
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox101.SuspendLayout()
        Me.GroupBox102.SuspendLayout()
        Me.GroupBox103.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button101
        '
        Me.Button101.BackColor = System.Drawing.SystemColors.Control
        Me.Button101.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button101.Location = New System.Drawing.Point(8, 24)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(232, 23)
        Me.Button101.TabIndex = 3
        Me.Button101.Text = "基本データ"
        Me.Button101.UseVisualStyleBackColor = False
        '
        'Button102
        '
        Me.Button102.BackColor = System.Drawing.SystemColors.Control
        Me.Button102.Location = New System.Drawing.Point(8, 64)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(232, 23)
        Me.Button102.TabIndex = 4
        Me.Button102.Text = "形状・材料"
        Me.Button102.UseVisualStyleBackColor = False
        '
        'Button103
        '
        Me.Button103.BackColor = System.Drawing.SystemColors.Control
        Me.Button103.Location = New System.Drawing.Point(8, 104)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(232, 23)
        Me.Button103.TabIndex = 5
        Me.Button103.Text = "地盤データ"
        Me.Button103.UseVisualStyleBackColor = False
        '
        'Button106
        '
        Me.Button106.BackColor = System.Drawing.SystemColors.Control
        Me.Button106.Location = New System.Drawing.Point(8, 24)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(232, 23)
        Me.Button106.TabIndex = 9
        Me.Button106.Text = "ライナープレート構造計算"
        Me.Button106.UseVisualStyleBackColor = False
        '
        'Button108
        '
        Me.Button108.BackColor = System.Drawing.SystemColors.Control
        Me.Button108.Location = New System.Drawing.Point(8, 104)
        Me.Button108.Name = "Button108"
        Me.Button108.Size = New System.Drawing.Size(232, 23)
        Me.Button108.TabIndex = 10
        Me.Button108.Text = "印　　刷"
        Me.Button108.UseVisualStyleBackColor = False
        '
        'GroupBox101
        '
        Me.GroupBox101.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox101.Controls.Add(Me.Button105)
        Me.GroupBox101.Controls.Add(Me.Button104)
        Me.GroupBox101.Controls.Add(Me.Button101)
        Me.GroupBox101.Controls.Add(Me.Button102)
        Me.GroupBox101.Controls.Add(Me.Button103)
        Me.GroupBox101.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox101.Location = New System.Drawing.Point(269, 81)
        Me.GroupBox101.Name = "GroupBox101"
        Me.GroupBox101.Size = New System.Drawing.Size(248, 217)
        Me.GroupBox101.TabIndex = 11
        Me.GroupBox101.TabStop = False
        Me.GroupBox101.Text = "データ入力"
        '
        'Button105
        '
        Me.Button105.BackColor = System.Drawing.SystemColors.Control
        Me.Button105.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button105.Location = New System.Drawing.Point(8, 184)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(232, 23)
        Me.Button105.TabIndex = 7
        Me.Button105.Text = "小判形断面支保材の設定"
        Me.Button105.UseVisualStyleBackColor = False
        '
        'Button104
        '
        Me.Button104.BackColor = System.Drawing.SystemColors.Control
        Me.Button104.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button104.Location = New System.Drawing.Point(8, 144)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(232, 23)
        Me.Button104.TabIndex = 6
        Me.Button104.Text = "ライナープレート構造の設定"
        Me.Button104.UseVisualStyleBackColor = False
        '
        'GroupBox102
        '
        Me.GroupBox102.Controls.Add(Me.Button107)
        Me.GroupBox102.Controls.Add(Me.Button106)
        Me.GroupBox102.Controls.Add(Me.Button108)
        Me.GroupBox102.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox102.Location = New System.Drawing.Point(269, 304)
        Me.GroupBox102.Name = "GroupBox102"
        Me.GroupBox102.Size = New System.Drawing.Size(248, 135)
        Me.GroupBox102.TabIndex = 12
        Me.GroupBox102.TabStop = False
        Me.GroupBox102.Text = "計算処理・印刷出力"
        '
        'Button107
        '
        Me.Button107.BackColor = System.Drawing.SystemColors.Control
        Me.Button107.Location = New System.Drawing.Point(8, 64)
        Me.Button107.Name = "Button107"
        Me.Button107.Size = New System.Drawing.Size(232, 23)
        Me.Button107.TabIndex = 11
        Me.Button107.Text = "小判形断面支保材構造計算"
        Me.Button107.UseVisualStyleBackColor = False
        '
        'GroupBox103
        '
        Me.GroupBox103.Controls.Add(Me.Label1)
        Me.GroupBox103.Controls.Add(Me.Label101)
        Me.GroupBox103.Controls.Add(Me.Label102)
        Me.GroupBox103.Controls.Add(Me.Label104)
        Me.GroupBox103.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox103.ForeColor = System.Drawing.SystemColors.InfoText
        Me.GroupBox103.Location = New System.Drawing.Point(25, 81)
        Me.GroupBox103.Name = "GroupBox103"
        Me.GroupBox103.Size = New System.Drawing.Size(224, 186)
        Me.GroupBox103.TabIndex = 13
        Me.GroupBox103.TabStop = False
        Me.GroupBox103.Text = "適用条件"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "◎形状：円形・矩形・小判形"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label101.Location = New System.Drawing.Point(8, 24)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(208, 16)
        Me.Label101.TabIndex = 1
        Me.Label101.Text = "◎工法：ライナープレート工法"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(8, 64)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(168, 16)
        Me.Label102.TabIndex = 2
        Me.Label102.Text = "◎地層：土砂～軟岩"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(8, 104)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(192, 16)
        Me.Label104.TabIndex = 4
        Me.Label104.Text = "◎水圧：考慮しない"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("ＭＳ ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label109.Location = New System.Drawing.Point(64, 34)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(400, 32)
        Me.Label109.TabIndex = 14
        Me.Label109.Text = "ライナープレートの設計"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem15})
        Me.MainMenu1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem18, Me.MenuItem4, Me.MenuItem5, Me.MenuItem9, Me.MenuItem6, Me.MenuItem7, Me.MenuItem10, Me.MenuItem12, Me.MenuItem13, Me.MenuItem14})
        Me.MenuItem1.Text = "ファイル(&F)"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "新規作成(&N)"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 1
        Me.MenuItem18.Text = "-"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.Text = "開く(&O)"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 3
        Me.MenuItem5.Text = "閉じる(&C)"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 4
        Me.MenuItem9.Text = "-"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 5
        Me.MenuItem6.Text = "上書き保存(&S)"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 6
        Me.MenuItem7.Text = "名前を付けて保存(&A)"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 7
        Me.MenuItem10.Text = "-"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 8
        Me.MenuItem12.Text = "印刷(&P)"
        Me.MenuItem12.Visible = False
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 9
        Me.MenuItem13.Text = "-"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 10
        Me.MenuItem14.Text = "終了(&E)"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 1
        Me.MenuItem15.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem16, Me.MenuItem17, Me.MenuItem3})
        Me.MenuItem15.Text = "ヘルプ"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 0
        Me.MenuItem16.Text = "LINERPLATEヘルプ"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 1
        Me.MenuItem17.Text = "バージョン情報"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "ユーザー登録情報"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.CheckFileExists = False
        Me.OpenFileDialog1.CheckPathExists = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Process1
        '
        Me.Process1.StartInfo.Domain = ""
        Me.Process1.StartInfo.FileName = "DEEPWELL.CHM"
        Me.Process1.StartInfo.LoadUserProfile = False
        Me.Process1.StartInfo.Password = Nothing
        Me.Process1.StartInfo.StandardErrorEncoding = Nothing
        Me.Process1.StartInfo.StandardOutputEncoding = Nothing
        Me.Process1.StartInfo.UserName = ""
        Me.Process1.StartInfo.UseShellExecute = True
        Me.Process1.SynchronizingObject = Me
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Location = New System.Drawing.Point(25, 275)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(224, 23)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "ログイン画面"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(542, 453)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label109)
        Me.Controls.Add(Me.GroupBox103)
        Me.Controls.Add(Me.GroupBox102)
        Me.Controls.Add(Me.GroupBox101)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ライナープレートの設計"
        Me.TransparencyKey = System.Drawing.Color.LightGray
        AddHandler Me.Load, AddressOf Me.Form1_Load_1
        Me.GroupBox101.ResumeLayout(False)
        Me.GroupBox102.ResumeLayout(False)
        Me.GroupBox103.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

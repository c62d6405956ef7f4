<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label301 As Label
    Friend WithEvents TextBox301 As TextBox
    Friend WithEvents Label302 As Label
    Friend WithEvents TextBox302 As TextBox
    Friend WithEvents Label303 As Label
    Friend WithEvents TextBox303 As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label304 As Label
    Friend WithEvents TextBox304 As TextBox
    Friend WithEvents Label305 As Label
    Friend WithEvents TextBox305 As TextBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents Label306 As Label
    Friend WithEvents TextBox306 As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents Label307 As Label
    Friend WithEvents TextBox307 As TextBox
    Friend WithEvents Label308 As Label
    Friend WithEvents TextBox308 As TextBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents Label309 As Label
    Friend WithEvents TextBox309 As TextBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents ComboBox301 As ComboBox
    Friend WithEvents Label310 As Label
    Friend WithEvents TextBox310 As TextBox
    Friend WithEvents Label311 As Label
    Friend WithEvents TextBox311 As TextBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents RadioButton8 As RadioButton
    Friend WithEvents Label312 As Label
    Friend WithEvents TextBox312 As TextBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Label313 As Label
    Friend WithEvents TextBox313 As TextBox
    Friend WithEvents Button301 As Button
    Friend WithEvents Button302 As Button

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.TextBox301 = New System.Windows.Forms.TextBox()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.TextBox302 = New System.Windows.Forms.TextBox()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.TextBox303 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label304 = New System.Windows.Forms.Label()
        Me.TextBox304 = New System.Windows.Forms.TextBox()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.TextBox305 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label306 = New System.Windows.Forms.Label()
        Me.TextBox306 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.TextBox307 = New System.Windows.Forms.TextBox()
        Me.Label308 = New System.Windows.Forms.Label()
        Me.TextBox308 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.TextBox309 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.ComboBox301 = New System.Windows.Forms.ComboBox()
        Me.Label310 = New System.Windows.Forms.Label()
        Me.TextBox310 = New System.Windows.Forms.TextBox()
        Me.Label311 = New System.Windows.Forms.Label()
        Me.TextBox311 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.TextBox312 = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.TextBox313 = New System.Windows.Forms.TextBox()
        Me.Button301 = New System.Windows.Forms.Button()
        Me.Button302 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label301)
        Me.GroupBox1.Controls.Add(Me.TextBox301)
        Me.GroupBox1.Controls.Add(Me.Label302)
        Me.GroupBox1.Controls.Add(Me.TextBox302)
        Me.GroupBox1.Controls.Add(Me.Label303)
        Me.GroupBox1.Controls.Add(Me.TextBox303)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 16)
        Me.GroupBox1.Size = New System.Drawing.Size(510, 110)
        Me.GroupBox1.Text = "形状寸法"
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Name = "GroupBox1"
        '
        'Label301
        '
        Me.Label301.Location = New System.Drawing.Point(16, 24)
        Me.Label301.Size = New System.Drawing.Size(370, 20)
        Me.Label301.Text = "径：φ (m)"
        Me.Label301.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label301.TabIndex = 1
        Me.Label301.Name = "Label301"
        '
        'TextBox301
        '
        Me.TextBox301.Location = New System.Drawing.Point(392, 24)
        Me.TextBox301.Size = New System.Drawing.Size(100, 20)
        Me.TextBox301.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox301.TabIndex = 2
        Me.TextBox301.Name = "TextBox301"
        '
        'Label302
        '
        Me.Label302.Location = New System.Drawing.Point(16, 50)
        Me.Label302.Size = New System.Drawing.Size(370, 20)
        Me.Label302.Text = "長辺長：ｂ (m)"
        Me.Label302.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label302.TabIndex = 3
        Me.Label302.Name = "Label302"
        '
        'TextBox302
        '
        Me.TextBox302.Location = New System.Drawing.Point(392, 50)
        Me.TextBox302.Size = New System.Drawing.Size(100, 20)
        Me.TextBox302.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox302.TabIndex = 4
        Me.TextBox302.Name = "TextBox302"
        '
        'Label303
        '
        Me.Label303.Location = New System.Drawing.Point(16, 76)
        Me.Label303.Size = New System.Drawing.Size(370, 20)
        Me.Label303.Text = "立坑長：Ｌ (m)"
        Me.Label303.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label303.TabIndex = 5
        Me.Label303.Name = "Label303"
        '
        'TextBox303
        '
        Me.TextBox303.Location = New System.Drawing.Point(392, 76)
        Me.TextBox303.Size = New System.Drawing.Size(100, 20)
        Me.TextBox303.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox303.TabIndex = 6
        Me.TextBox303.Name = "TextBox303"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label304)
        Me.GroupBox2.Controls.Add(Me.TextBox304)
        Me.GroupBox2.Controls.Add(Me.Label305)
        Me.GroupBox2.Controls.Add(Me.TextBox305)
        Me.GroupBox2.Location = New System.Drawing.Point(24, 136)
        Me.GroupBox2.Size = New System.Drawing.Size(510, 84)
        Me.GroupBox2.Text = "標高"
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.Name = "GroupBox2"
        '
        'Label304
        '
        Me.Label304.Location = New System.Drawing.Point(16, 24)
        Me.Label304.Size = New System.Drawing.Size(370, 20)
        Me.Label304.Text = "地盤標高：GH (m)"
        Me.Label304.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label304.TabIndex = 8
        Me.Label304.Name = "Label304"
        '
        'TextBox304
        '
        Me.TextBox304.Location = New System.Drawing.Point(392, 24)
        Me.TextBox304.Size = New System.Drawing.Size(100, 20)
        Me.TextBox304.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox304.TabIndex = 9
        Me.TextBox304.Name = "TextBox304"
        '
        'Label305
        '
        Me.Label305.Location = New System.Drawing.Point(16, 50)
        Me.Label305.Size = New System.Drawing.Size(370, 20)
        Me.Label305.Text = "立坑天端計画高：PH (m)"
        Me.Label305.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label305.TabIndex = 10
        Me.Label305.Name = "Label305"
        '
        'TextBox305
        '
        Me.TextBox305.Location = New System.Drawing.Point(392, 50)
        Me.TextBox305.Size = New System.Drawing.Size(100, 20)
        Me.TextBox305.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox305.TabIndex = 11
        Me.TextBox305.Name = "TextBox305"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton1)
        Me.GroupBox3.Controls.Add(Me.RadioButton2)
        Me.GroupBox3.Controls.Add(Me.Label306)
        Me.GroupBox3.Controls.Add(Me.TextBox306)
        Me.GroupBox3.Location = New System.Drawing.Point(24, 230)
        Me.GroupBox3.Size = New System.Drawing.Size(510, 80)
        Me.GroupBox3.Text = "ライナープレート"
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.Name = "GroupBox3"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton1.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton1.Text = "SS330"
        Me.RadioButton1.TabIndex = 13
        Me.RadioButton1.Name = "RadioButton1"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(140, 20)
        Me.RadioButton2.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton2.Text = "SPHC"
        Me.RadioButton2.TabIndex = 14
        Me.RadioButton2.Name = "RadioButton2"
        '
        'Label306
        '
        Me.Label306.Location = New System.Drawing.Point(16, 50)
        Me.Label306.Size = New System.Drawing.Size(370, 20)
        Me.Label306.Text = "許容引張応力度(長期)：σLa (N/mm^2)"
        Me.Label306.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label306.TabIndex = 15
        Me.Label306.Name = "Label306"
        '
        'TextBox306
        '
        Me.TextBox306.Location = New System.Drawing.Point(392, 50)
        Me.TextBox306.Size = New System.Drawing.Size(100, 20)
        Me.TextBox306.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox306.TabIndex = 16
        Me.TextBox306.Name = "TextBox306"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton3)
        Me.GroupBox4.Controls.Add(Me.RadioButton4)
        Me.GroupBox4.Controls.Add(Me.Label307)
        Me.GroupBox4.Controls.Add(Me.TextBox307)
        Me.GroupBox4.Controls.Add(Me.Label308)
        Me.GroupBox4.Controls.Add(Me.TextBox308)
        Me.GroupBox4.Location = New System.Drawing.Point(24, 320)
        Me.GroupBox4.Size = New System.Drawing.Size(510, 106)
        Me.GroupBox4.Text = "補強リング(H形鋼)"
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.Name = "GroupBox4"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton3.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton3.Text = "SS400"
        Me.RadioButton3.TabIndex = 18
        Me.RadioButton3.Name = "RadioButton3"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(140, 20)
        Me.RadioButton4.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton4.Text = "SM490"
        Me.RadioButton4.TabIndex = 19
        Me.RadioButton4.Name = "RadioButton4"
        '
        'Label307
        '
        Me.Label307.Location = New System.Drawing.Point(16, 50)
        Me.Label307.Size = New System.Drawing.Size(370, 20)
        Me.Label307.Text = "許容引張応力度(長期)：σHa (N/mm^2)"
        Me.Label307.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label307.TabIndex = 20
        Me.Label307.Name = "Label307"
        '
        'TextBox307
        '
        Me.TextBox307.Location = New System.Drawing.Point(392, 50)
        Me.TextBox307.Size = New System.Drawing.Size(100, 20)
        Me.TextBox307.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox307.TabIndex = 21
        Me.TextBox307.Name = "TextBox307"
        '
        'Label308
        '
        Me.Label308.Location = New System.Drawing.Point(16, 76)
        Me.Label308.Size = New System.Drawing.Size(370, 20)
        Me.Label308.Text = "補強リングの許容たわみ(部材長に対する率)：δa (％)"
        Me.Label308.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label308.TabIndex = 22
        Me.Label308.Name = "Label308"
        '
        'TextBox308
        '
        Me.TextBox308.Location = New System.Drawing.Point(392, 76)
        Me.TextBox308.Size = New System.Drawing.Size(100, 20)
        Me.TextBox308.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox308.TabIndex = 23
        Me.TextBox308.Name = "TextBox308"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButton5)
        Me.GroupBox5.Controls.Add(Me.RadioButton6)
        Me.GroupBox5.Controls.Add(Me.Label309)
        Me.GroupBox5.Controls.Add(Me.TextBox309)
        Me.GroupBox5.Location = New System.Drawing.Point(24, 436)
        Me.GroupBox5.Size = New System.Drawing.Size(510, 80)
        Me.GroupBox5.Text = "継手板"
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.TabIndex = 24
        Me.GroupBox5.Name = "GroupBox5"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton5.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton5.Text = "SS400"
        Me.RadioButton5.TabIndex = 25
        Me.RadioButton5.Name = "RadioButton5"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(140, 20)
        Me.RadioButton6.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton6.Text = "SM490"
        Me.RadioButton6.TabIndex = 26
        Me.RadioButton6.Name = "RadioButton6"
        '
        'Label309
        '
        Me.Label309.Location = New System.Drawing.Point(16, 50)
        Me.Label309.Size = New System.Drawing.Size(370, 20)
        Me.Label309.Text = "許容引張応力度(長期)：σsa (N/mm^2)"
        Me.Label309.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label309.TabIndex = 27
        Me.Label309.Name = "Label309"
        '
        'TextBox309
        '
        Me.TextBox309.Location = New System.Drawing.Point(392, 50)
        Me.TextBox309.Size = New System.Drawing.Size(100, 20)
        Me.TextBox309.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox309.TabIndex = 28
        Me.TextBox309.Name = "TextBox309"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ComboBox301)
        Me.GroupBox6.Controls.Add(Me.Label310)
        Me.GroupBox6.Controls.Add(Me.TextBox310)
        Me.GroupBox6.Controls.Add(Me.Label311)
        Me.GroupBox6.Controls.Add(Me.TextBox311)
        Me.GroupBox6.Location = New System.Drawing.Point(550, 16)
        Me.GroupBox6.Size = New System.Drawing.Size(510, 106)
        Me.GroupBox6.Text = "継手ボルト"
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.TabIndex = 29
        Me.GroupBox6.Name = "GroupBox6"
        '
        'ComboBox301
        '
        Me.ComboBox301.Location = New System.Drawing.Point(16, 22)
        Me.ComboBox301.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox301.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox301.TabIndex = 30
        Me.ComboBox301.Items.AddRange(New Object() {"M16", "M18", "M20", "M22", "M24"})
        Me.ComboBox301.Name = "ComboBox301"
        '
        'Label310
        '
        Me.Label310.Location = New System.Drawing.Point(16, 50)
        Me.Label310.Size = New System.Drawing.Size(370, 20)
        Me.Label310.Text = "ボルトの有効断面積：Ａb (mm^2)"
        Me.Label310.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label310.TabIndex = 31
        Me.Label310.Name = "Label310"
        '
        'TextBox310
        '
        Me.TextBox310.Location = New System.Drawing.Point(392, 50)
        Me.TextBox310.Size = New System.Drawing.Size(100, 20)
        Me.TextBox310.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox310.TabIndex = 32
        Me.TextBox310.Name = "TextBox310"
        '
        'Label311
        '
        Me.Label311.Location = New System.Drawing.Point(16, 76)
        Me.Label311.Size = New System.Drawing.Size(370, 20)
        Me.Label311.Text = "ボルトの許容せん断応力度(長期)：σta (N/mm^2)"
        Me.Label311.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label311.TabIndex = 33
        Me.Label311.Name = "Label311"
        '
        'TextBox311
        '
        Me.TextBox311.Location = New System.Drawing.Point(392, 76)
        Me.TextBox311.Size = New System.Drawing.Size(100, 20)
        Me.TextBox311.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox311.TabIndex = 34
        Me.TextBox311.Name = "TextBox311"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton7)
        Me.GroupBox7.Controls.Add(Me.RadioButton8)
        Me.GroupBox7.Controls.Add(Me.Label312)
        Me.GroupBox7.Controls.Add(Me.TextBox312)
        Me.GroupBox7.Location = New System.Drawing.Point(550, 136)
        Me.GroupBox7.Size = New System.Drawing.Size(510, 80)
        Me.GroupBox7.Text = "縦梁・切梁・腹起し"
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.TabIndex = 35
        Me.GroupBox7.Name = "GroupBox7"
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(16, 20)
        Me.RadioButton7.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton7.Text = "SS400"
        Me.RadioButton7.TabIndex = 36
        Me.RadioButton7.Name = "RadioButton7"
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(140, 20)
        Me.RadioButton8.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton8.Text = "SM490"
        Me.RadioButton8.TabIndex = 37
        Me.RadioButton8.Name = "RadioButton8"
        '
        'Label312
        '
        Me.Label312.Location = New System.Drawing.Point(16, 50)
        Me.Label312.Size = New System.Drawing.Size(370, 20)
        Me.Label312.Text = "許容引張応力度(長期)：σsa (N/mm^2)"
        Me.Label312.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label312.TabIndex = 38
        Me.Label312.Name = "Label312"
        '
        'TextBox312
        '
        Me.TextBox312.Location = New System.Drawing.Point(392, 50)
        Me.TextBox312.Size = New System.Drawing.Size(100, 20)
        Me.TextBox312.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox312.TabIndex = 39
        Me.TextBox312.Name = "TextBox312"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label313)
        Me.GroupBox8.Controls.Add(Me.TextBox313)
        Me.GroupBox8.Location = New System.Drawing.Point(550, 230)
        Me.GroupBox8.Size = New System.Drawing.Size(510, 56)
        Me.GroupBox8.Text = "許容応力度の割増し"
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.TabIndex = 40
        Me.GroupBox8.Name = "GroupBox8"
        '
        'Label313
        '
        Me.Label313.Location = New System.Drawing.Point(16, 24)
        Me.Label313.Size = New System.Drawing.Size(370, 20)
        Me.Label313.Text = "割増し係数"
        Me.Label313.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label313.TabIndex = 41
        Me.Label313.Name = "Label313"
        '
        'TextBox313
        '
        Me.TextBox313.Location = New System.Drawing.Point(392, 24)
        Me.TextBox313.Size = New System.Drawing.Size(100, 20)
        Me.TextBox313.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox313.TabIndex = 42
        Me.TextBox313.Name = "TextBox313"
        '
        'Button301
        '
        Me.Button301.Location = New System.Drawing.Point(880, 300)
        Me.Button301.Size = New System.Drawing.Size(88, 23)
        Me.Button301.Text = "OK"
        Me.Button301.BackColor = System.Drawing.SystemColors.Control
        Me.Button301.UseVisualStyleBackColor = False
        Me.Button301.TabIndex = 43
        Me.Button301.Name = "Button301"
        '
        'Button302
        '
        Me.Button302.Location = New System.Drawing.Point(972, 300)
        Me.Button302.Size = New System.Drawing.Size(88, 23)
        Me.Button302.Text = "キャンセル"
        Me.Button302.BackColor = System.Drawing.SystemColors.Control
        Me.Button302.UseVisualStyleBackColor = False
        Me.Button302.TabIndex = 44
        Me.Button302.Name = "Button302"
        '
        'Form3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(1084, 536)
        Me.Controls.Add(Me.Button302)
        Me.Controls.Add(Me.Button301)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "形状・材料"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

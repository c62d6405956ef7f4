<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form16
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

    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxUser04 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUser02 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUser03 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUser01 As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form16))
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TextBoxUser04 = New System.Windows.Forms.TextBox
        Me.TextBoxUser02 = New System.Windows.Forms.TextBox
        Me.TextBoxUser03 = New System.Windows.Forms.TextBox
        Me.TextBoxUser01 = New System.Windows.Forms.TextBox
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(201, 16)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(120, 14)
        Me.TextBox4.TabIndex = 13
        Me.TextBox4.Text = "日です。"
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(147, 16)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(48, 14)
        Me.TextBox3.TabIndex = 12
        Me.TextBox3.Text = "日です。"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Red
        Me.TextBox2.Location = New System.Drawing.Point(123, 16)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(16, 14)
        Me.TextBox2.TabIndex = 11
        Me.TextBox2.Text = "00"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(27, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(80, 14)
        Me.TextBox1.TabIndex = 10
        Me.TextBox1.Text = "試用期間は後"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Location = New System.Drawing.Point(215, 115)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 20)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Cancel"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Location = New System.Drawing.Point(95, 115)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 20)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "O    K"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBoxUser04)
        Me.GroupBox6.Controls.Add(Me.TextBoxUser02)
        Me.GroupBox6.Controls.Add(Me.TextBoxUser03)
        Me.GroupBox6.Controls.Add(Me.TextBoxUser01)
        Me.GroupBox6.Location = New System.Drawing.Point(27, 40)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(294, 69)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "ユーザー情報"
        '
        'TextBoxUser04
        '
        Me.TextBoxUser04.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxUser04.Location = New System.Drawing.Point(90, 38)
        Me.TextBoxUser04.Name = "TextBoxUser04"
        Me.TextBoxUser04.Size = New System.Drawing.Size(198, 21)
        Me.TextBoxUser04.TabIndex = 0
        Me.TextBoxUser04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxUser02
        '
        Me.TextBoxUser02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxUser02.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxUser02.Location = New System.Drawing.Point(90, 18)
        Me.TextBoxUser02.Name = "TextBoxUser02"
        Me.TextBoxUser02.ReadOnly = True
        Me.TextBoxUser02.Size = New System.Drawing.Size(198, 14)
        Me.TextBoxUser02.TabIndex = 4
        Me.TextBoxUser02.Text = "********-*****"
        Me.TextBoxUser02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxUser03
        '
        Me.TextBoxUser03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxUser03.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxUser03.Location = New System.Drawing.Point(2, 43)
        Me.TextBoxUser03.Name = "TextBoxUser03"
        Me.TextBoxUser03.ReadOnly = True
        Me.TextBoxUser03.Size = New System.Drawing.Size(82, 14)
        Me.TextBoxUser03.TabIndex = 3
        Me.TextBoxUser03.Text = "ライセンスキー："
        Me.TextBoxUser03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxUser01
        '
        Me.TextBoxUser01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxUser01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxUser01.Location = New System.Drawing.Point(2, 20)
        Me.TextBoxUser01.Name = "TextBoxUser01"
        Me.TextBoxUser01.ReadOnly = True
        Me.TextBoxUser01.Size = New System.Drawing.Size(82, 13)
        Me.TextBoxUser01.TabIndex = 2
        Me.TextBoxUser01.Text = "ユーザー名　 ："
        Me.TextBoxUser01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Form16
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(345, 150)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form16"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ユーザー登録情報"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

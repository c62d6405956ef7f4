<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form17
    Inherits System.Windows.Forms.Form

    'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxUser04 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUser02 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUser03 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUser01 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxRun02 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRun01 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxApp03 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxApp02 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxApp01 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxMachS02 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMachS04 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMachS05 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMachS12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMachS14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMachS15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMachS06 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMachS07 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMachS16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMachS17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMachS141 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form17))
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBoxUser04 = New System.Windows.Forms.TextBox()
        Me.TextBoxUser02 = New System.Windows.Forms.TextBox()
        Me.TextBoxUser03 = New System.Windows.Forms.TextBox()
        Me.TextBoxUser01 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TextBoxRun02 = New System.Windows.Forms.TextBox()
        Me.TextBoxRun01 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxApp03 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxApp02 = New System.Windows.Forms.TextBox()
        Me.TextBoxApp01 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxMachS02 = New System.Windows.Forms.TextBox()
        Me.TextBoxMachS04 = New System.Windows.Forms.TextBox()
        Me.TextBoxMachS05 = New System.Windows.Forms.TextBox()
        Me.TextBoxMachS12 = New System.Windows.Forms.TextBox()
        Me.TextBoxMachS14 = New System.Windows.Forms.TextBox()
        Me.TextBoxMachS15 = New System.Windows.Forms.TextBox()
        Me.TextBoxMachS06 = New System.Windows.Forms.TextBox()
        Me.TextBoxMachS07 = New System.Windows.Forms.TextBox()
        Me.TextBoxMachS16 = New System.Windows.Forms.TextBox()
        Me.TextBoxMachS17 = New System.Windows.Forms.TextBox()
        Me.TextBoxMachS141 = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Location = New System.Drawing.Point(18, 267)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(129, 20)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "ユーザー登録"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(8, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(416, 192)
        Me.TabControl1.TabIndex = 8
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(408, 166)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Application Infomation"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBoxUser04)
        Me.GroupBox6.Controls.Add(Me.TextBoxUser02)
        Me.GroupBox6.Controls.Add(Me.TextBoxUser03)
        Me.GroupBox6.Controls.Add(Me.TextBoxUser01)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 114)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(392, 48)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "ユーザー情報"
        '
        'TextBoxUser04
        '
        Me.TextBoxUser04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxUser04.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxUser04.Location = New System.Drawing.Point(72, 29)
        Me.TextBoxUser04.Name = "TextBoxUser04"
        Me.TextBoxUser04.ReadOnly = True
        Me.TextBoxUser04.Size = New System.Drawing.Size(312, 14)
        Me.TextBoxUser04.TabIndex = 5
        Me.TextBoxUser04.Text = "********-*****"
        Me.TextBoxUser04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxUser02
        '
        Me.TextBoxUser02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxUser02.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxUser02.Location = New System.Drawing.Point(80, 8)
        Me.TextBoxUser02.Name = "TextBoxUser02"
        Me.TextBoxUser02.ReadOnly = True
        Me.TextBoxUser02.Size = New System.Drawing.Size(296, 14)
        Me.TextBoxUser02.TabIndex = 4
        Me.TextBoxUser02.Text = "********-*****"
        Me.TextBoxUser02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxUser03
        '
        Me.TextBoxUser03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxUser03.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxUser03.Location = New System.Drawing.Point(2, 29)
        Me.TextBoxUser03.Name = "TextBoxUser03"
        Me.TextBoxUser03.ReadOnly = True
        Me.TextBoxUser03.Size = New System.Drawing.Size(62, 14)
        Me.TextBoxUser03.TabIndex = 3
        Me.TextBoxUser03.Text = "License："
        Me.TextBoxUser03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxUser01
        '
        Me.TextBoxUser01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxUser01.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxUser01.Location = New System.Drawing.Point(2, 13)
        Me.TextBoxUser01.Name = "TextBoxUser01"
        Me.TextBoxUser01.ReadOnly = True
        Me.TextBoxUser01.Size = New System.Drawing.Size(62, 14)
        Me.TextBoxUser01.TabIndex = 2
        Me.TextBoxUser01.Text = "UserID："
        Me.TextBoxUser01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.TextBoxRun01)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 78)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(392, 34)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ランタイム情報"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.TextBoxRun02)
        Me.GroupBox5.Location = New System.Drawing.Point(288, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(104, 34)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'TextBoxRun02
        '
        Me.TextBoxRun02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRun02.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxRun02.Location = New System.Drawing.Point(8, 16)
        Me.TextBoxRun02.Name = "TextBoxRun02"
        Me.TextBoxRun02.ReadOnly = True
        Me.TextBoxRun02.Size = New System.Drawing.Size(88, 14)
        Me.TextBoxRun02.TabIndex = 3
        Me.TextBoxRun02.Text = "Ver.1.00"
        Me.TextBoxRun02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxRun01
        '
        Me.TextBoxRun01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxRun01.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxRun01.Location = New System.Drawing.Point(8, 16)
        Me.TextBoxRun01.Name = "TextBoxRun01"
        Me.TextBoxRun01.ReadOnly = True
        Me.TextBoxRun01.Size = New System.Drawing.Size(272, 14)
        Me.TextBoxRun01.TabIndex = 2
        Me.TextBoxRun01.Text = "C:\AAAAAAAAAAAAAA"
        Me.TextBoxRun01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxApp03)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.TextBoxApp01)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(392, 72)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "バージョン情報"
        '
        'TextBoxApp03
        '
        Me.TextBoxApp03.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxApp03.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxApp03.Location = New System.Drawing.Point(8, 48)
        Me.TextBoxApp03.Name = "TextBoxApp03"
        Me.TextBoxApp03.ReadOnly = True
        Me.TextBoxApp03.Size = New System.Drawing.Size(272, 14)
        Me.TextBoxApp03.TabIndex = 4
        Me.TextBoxApp03.Text = "C:\AAAAAAAAAAAAA"
        Me.TextBoxApp03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.TextBoxApp02)
        Me.GroupBox2.Location = New System.Drawing.Point(288, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 32)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'TextBoxApp02
        '
        Me.TextBoxApp02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxApp02.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxApp02.Location = New System.Drawing.Point(8, 16)
        Me.TextBoxApp02.Name = "TextBoxApp02"
        Me.TextBoxApp02.ReadOnly = True
        Me.TextBoxApp02.Size = New System.Drawing.Size(88, 14)
        Me.TextBoxApp02.TabIndex = 3
        Me.TextBoxApp02.Text = "Ver.1.00.00"
        Me.TextBoxApp02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxApp01
        '
        Me.TextBoxApp01.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxApp01.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxApp01.Location = New System.Drawing.Point(37, 20)
        Me.TextBoxApp01.Name = "TextBoxApp01"
        Me.TextBoxApp01.ReadOnly = True
        Me.TextBoxApp01.Size = New System.Drawing.Size(322, 14)
        Me.TextBoxApp01.TabIndex = 2
        Me.TextBoxApp01.Text = "ライナープレートの設計"
        Me.TextBoxApp01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(408, 166)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Machine Infomation"
        Me.TabPage3.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.TextBox3)
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Controls.Add(Me.TextBox5)
        Me.GroupBox3.Controls.Add(Me.TextBox6)
        Me.GroupBox3.Controls.Add(Me.TextBox7)
        Me.GroupBox3.Controls.Add(Me.TextBox8)
        Me.GroupBox3.Controls.Add(Me.TextBox9)
        Me.GroupBox3.Controls.Add(Me.TextBox10)
        Me.GroupBox3.Controls.Add(Me.TextBox11)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(392, 152)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Specification"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(112, 57)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(264, 14)
        Me.TextBox1.TabIndex = 18
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(112, 128)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(264, 14)
        Me.TextBox2.TabIndex = 17
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(112, 104)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(264, 14)
        Me.TextBox3.TabIndex = 16
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(8, 128)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(104, 14)
        Me.TextBox4.TabIndex = 15
        Me.TextBox4.Text = "FileSystem [C] ："
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(8, 104)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(104, 14)
        Me.TextBox5.TabIndex = 14
        Me.TextBox5.Text = "HDD [C] ："
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(112, 80)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(264, 14)
        Me.TextBox6.TabIndex = 13
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(112, 36)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(264, 14)
        Me.TextBox7.TabIndex = 12
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(112, 12)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(264, 14)
        Me.TextBox8.TabIndex = 10
        '
        'TextBox9
        '
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(8, 80)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(104, 14)
        Me.TextBox9.TabIndex = 8
        Me.TextBox9.Text = "Memory ："
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox10
        '
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(8, 36)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(104, 14)
        Me.TextBox10.TabIndex = 7
        Me.TextBox10.Text = "CPU ："
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox11
        '
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(8, 12)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(104, 14)
        Me.TextBox11.TabIndex = 5
        Me.TextBox11.Text = "OS ："
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Location = New System.Drawing.Point(315, 267)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(103, 20)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Cancel"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Location = New System.Drawing.Point(178, 267)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(105, 20)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "O    K"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(282, 231)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Copyright 2024 by TARO"
        '
        'TextBoxMachS02
        '
        Me.TextBoxMachS02.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMachS02.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMachS02.Location = New System.Drawing.Point(8, 12)
        Me.TextBoxMachS02.Name = "TextBoxMachS02"
        Me.TextBoxMachS02.ReadOnly = True
        Me.TextBoxMachS02.Size = New System.Drawing.Size(104, 14)
        Me.TextBoxMachS02.TabIndex = 5
        Me.TextBoxMachS02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxMachS04
        '
        Me.TextBoxMachS04.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMachS04.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMachS04.Location = New System.Drawing.Point(8, 36)
        Me.TextBoxMachS04.Name = "TextBoxMachS04"
        Me.TextBoxMachS04.ReadOnly = True
        Me.TextBoxMachS04.Size = New System.Drawing.Size(104, 14)
        Me.TextBoxMachS04.TabIndex = 7
        Me.TextBoxMachS04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxMachS05
        '
        Me.TextBoxMachS05.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMachS05.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMachS05.Location = New System.Drawing.Point(8, 80)
        Me.TextBoxMachS05.Name = "TextBoxMachS05"
        Me.TextBoxMachS05.ReadOnly = True
        Me.TextBoxMachS05.Size = New System.Drawing.Size(104, 14)
        Me.TextBoxMachS05.TabIndex = 8
        Me.TextBoxMachS05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxMachS12
        '
        Me.TextBoxMachS12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMachS12.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMachS12.Location = New System.Drawing.Point(112, 12)
        Me.TextBoxMachS12.Name = "TextBoxMachS12"
        Me.TextBoxMachS12.ReadOnly = True
        Me.TextBoxMachS12.Size = New System.Drawing.Size(264, 14)
        Me.TextBoxMachS12.TabIndex = 10
        '
        'TextBoxMachS14
        '
        Me.TextBoxMachS14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMachS14.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMachS14.Location = New System.Drawing.Point(112, 36)
        Me.TextBoxMachS14.Name = "TextBoxMachS14"
        Me.TextBoxMachS14.ReadOnly = True
        Me.TextBoxMachS14.Size = New System.Drawing.Size(264, 14)
        Me.TextBoxMachS14.TabIndex = 12
        '
        'TextBoxMachS15
        '
        Me.TextBoxMachS15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMachS15.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMachS15.Location = New System.Drawing.Point(112, 80)
        Me.TextBoxMachS15.Name = "TextBoxMachS15"
        Me.TextBoxMachS15.ReadOnly = True
        Me.TextBoxMachS15.Size = New System.Drawing.Size(264, 14)
        Me.TextBoxMachS15.TabIndex = 13
        '
        'TextBoxMachS06
        '
        Me.TextBoxMachS06.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMachS06.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMachS06.Location = New System.Drawing.Point(8, 104)
        Me.TextBoxMachS06.Name = "TextBoxMachS06"
        Me.TextBoxMachS06.ReadOnly = True
        Me.TextBoxMachS06.Size = New System.Drawing.Size(104, 14)
        Me.TextBoxMachS06.TabIndex = 14
        Me.TextBoxMachS06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxMachS07
        '
        Me.TextBoxMachS07.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMachS07.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMachS07.Location = New System.Drawing.Point(8, 128)
        Me.TextBoxMachS07.Name = "TextBoxMachS07"
        Me.TextBoxMachS07.ReadOnly = True
        Me.TextBoxMachS07.Size = New System.Drawing.Size(104, 14)
        Me.TextBoxMachS07.TabIndex = 15
        Me.TextBoxMachS07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxMachS16
        '
        Me.TextBoxMachS16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMachS16.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMachS16.Location = New System.Drawing.Point(112, 104)
        Me.TextBoxMachS16.Name = "TextBoxMachS16"
        Me.TextBoxMachS16.ReadOnly = True
        Me.TextBoxMachS16.Size = New System.Drawing.Size(264, 14)
        Me.TextBoxMachS16.TabIndex = 16
        '
        'TextBoxMachS17
        '
        Me.TextBoxMachS17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMachS17.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMachS17.Location = New System.Drawing.Point(112, 128)
        Me.TextBoxMachS17.Name = "TextBoxMachS17"
        Me.TextBoxMachS17.ReadOnly = True
        Me.TextBoxMachS17.Size = New System.Drawing.Size(264, 14)
        Me.TextBoxMachS17.TabIndex = 17
        '
        'TextBoxMachS141
        '
        Me.TextBoxMachS141.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxMachS141.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMachS141.Location = New System.Drawing.Point(112, 57)
        Me.TextBoxMachS141.Name = "TextBoxMachS141"
        Me.TextBoxMachS141.ReadOnly = True
        Me.TextBoxMachS141.Size = New System.Drawing.Size(264, 14)
        Me.TextBoxMachS141.TabIndex = 18
        '
        'Form17
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(435, 317)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form17"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "バージョン情報"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

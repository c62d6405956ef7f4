<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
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

    Friend WithEvents Label601 As Label
    Friend WithEvents Label602 As Label
    Friend WithEvents Label603 As Label
    Friend WithEvents Label604 As Label
    Friend WithEvents Label605 As Label
    Friend WithEvents Label606 As Label
    Friend WithEvents Label607 As Label
    Friend WithEvents Label608 As Label
    Friend WithEvents Label609 As Label
    Friend WithEvents Label610 As Label
    Friend WithEvents Label611 As Label
    Friend WithEvents TextBox601 As TextBox
    Friend WithEvents TextBox602 As TextBox
    Friend WithEvents TextBox603 As TextBox
    Friend WithEvents TextBox604 As TextBox
    Friend WithEvents TextBox605 As TextBox
    Friend WithEvents ComboBox601 As ComboBox
    Friend WithEvents Button601 As Button
    Friend WithEvents Button602 As Button

    ' One row per level n = 0 to 9 (第n+1断面): depth KIRI(n,0), strut KIRI(n,1), wale KIRI(n,2),
    ' buckling length KIRI(n,3).
    Friend LabelKIRI(9) As Label
    Friend TextBoxKIRI0(9) As TextBox
    Friend ComboBoxKIRI1(9) As ComboBox
    Friend ComboBoxKIRI2(9) As ComboBox
    Friend TextBoxKIRI3(9) As TextBox

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim N As Integer
        Me.Label601 = New System.Windows.Forms.Label()
        Me.Label602 = New System.Windows.Forms.Label()
        Me.Label603 = New System.Windows.Forms.Label()
        Me.Label604 = New System.Windows.Forms.Label()
        Me.Label605 = New System.Windows.Forms.Label()
        Me.Label606 = New System.Windows.Forms.Label()
        Me.Label607 = New System.Windows.Forms.Label()
        Me.Label608 = New System.Windows.Forms.Label()
        Me.Label609 = New System.Windows.Forms.Label()
        Me.Label610 = New System.Windows.Forms.Label()
        Me.Label611 = New System.Windows.Forms.Label()
        Me.TextBox601 = New System.Windows.Forms.TextBox()
        Me.TextBox602 = New System.Windows.Forms.TextBox()
        Me.TextBox603 = New System.Windows.Forms.TextBox()
        Me.TextBox604 = New System.Windows.Forms.TextBox()
        Me.TextBox605 = New System.Windows.Forms.TextBox()
        Me.ComboBox601 = New System.Windows.Forms.ComboBox()
        Me.Button601 = New System.Windows.Forms.Button()
        Me.Button602 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label601 - Label606, TextBox601 - TextBox605, ComboBox601
        '
        Me.Label601.Location = New System.Drawing.Point(20, 20)
        Me.Label601.Size = New System.Drawing.Size(180, 23)
        Me.Label601.Text = "断面数（1～10）"
        Me.TextBox601.Location = New System.Drawing.Point(200, 20)
        Me.TextBox601.Size = New System.Drawing.Size(80, 20)
        Me.TextBox601.TabIndex = 0
        Me.Label602.Location = New System.Drawing.Point(20, 48)
        Me.Label602.Size = New System.Drawing.Size(180, 23)
        Me.Label602.Text = "縦梁本数（2～7）"
        Me.TextBox602.Location = New System.Drawing.Point(200, 48)
        Me.TextBox602.Size = New System.Drawing.Size(80, 20)
        Me.TextBox602.TabIndex = 1
        Me.Label603.Location = New System.Drawing.Point(20, 76)
        Me.Label603.Size = New System.Drawing.Size(180, 23)
        Me.Label603.Text = "切梁本数"
        Me.TextBox603.Location = New System.Drawing.Point(200, 76)
        Me.TextBox603.Size = New System.Drawing.Size(80, 20)
        Me.TextBox603.TabIndex = 2
        Me.Label604.Location = New System.Drawing.Point(20, 104)
        Me.Label604.Size = New System.Drawing.Size(180, 23)
        Me.Label604.Text = "切梁間隔 λ(ｍ)"
        Me.TextBox604.Location = New System.Drawing.Point(200, 104)
        Me.TextBox604.Size = New System.Drawing.Size(80, 20)
        Me.TextBox604.TabIndex = 3
        Me.Label605.Location = New System.Drawing.Point(20, 132)
        Me.Label605.Size = New System.Drawing.Size(180, 23)
        Me.Label605.Text = "縦梁鋼材寸法"
        Me.ComboBox601.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox601.Location = New System.Drawing.Point(200, 132)
        Me.ComboBox601.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox601.TabIndex = 4
        Me.Label606.Location = New System.Drawing.Point(20, 160)
        Me.Label606.Size = New System.Drawing.Size(180, 23)
        Me.Label606.Text = "温度軸力 Nt(kN)"
        Me.TextBox605.Location = New System.Drawing.Point(200, 160)
        Me.TextBox605.Size = New System.Drawing.Size(80, 20)
        Me.TextBox605.TabIndex = 5
        '
        'Label607 - Label611: headings of the level table
        '
        Me.Label607.Location = New System.Drawing.Point(20, 196)
        Me.Label607.Size = New System.Drawing.Size(88, 36)
        Me.Label607.Text = "断面番号"
        Me.Label608.Location = New System.Drawing.Point(110, 196)
        Me.Label608.Size = New System.Drawing.Size(110, 36)
        Me.Label608.Text = "地表面よりの深さ hi(ｍ)"
        Me.Label609.Location = New System.Drawing.Point(230, 196)
        Me.Label609.Size = New System.Drawing.Size(200, 36)
        Me.Label609.Text = "切梁鋼材寸法"
        Me.Label610.Location = New System.Drawing.Point(440, 196)
        Me.Label610.Size = New System.Drawing.Size(200, 36)
        Me.Label610.Text = "腹起し鋼材寸法"
        Me.Label611.Location = New System.Drawing.Point(650, 196)
        Me.Label611.Size = New System.Drawing.Size(100, 36)
        Me.Label611.Text = "座屈長 l(mm)"
        '
        'Button601
        '
        Me.Button601.Location = New System.Drawing.Point(650, 20)
        Me.Button601.Name = "Button601"
        Me.Button601.Size = New System.Drawing.Size(88, 23)
        Me.Button601.TabIndex = 50
        Me.Button601.Text = "OK"
        '
        'Button602
        '
        Me.Button602.Location = New System.Drawing.Point(650, 52)
        Me.Button602.Name = "Button602"
        Me.Button602.Size = New System.Drawing.Size(88, 23)
        Me.Button602.TabIndex = 51
        Me.Button602.Text = "キャンセル"
        '
        'LabelKIRI, TextBoxKIRI0, ComboBoxKIRI1, ComboBoxKIRI2, TextBoxKIRI3: one row per level
        '
        For N = 0 To 9
            Me.LabelKIRI(N) = New System.Windows.Forms.Label()
            Me.LabelKIRI(N).Location = New System.Drawing.Point(20, 236 + N * 27)
            Me.LabelKIRI(N).Size = New System.Drawing.Size(88, 23)
            Me.LabelKIRI(N).Text = "第" & N + 1 & "断面"
            Me.TextBoxKIRI0(N) = New System.Windows.Forms.TextBox()
            Me.TextBoxKIRI0(N).Location = New System.Drawing.Point(110, 236 + N * 27)
            Me.TextBoxKIRI0(N).Size = New System.Drawing.Size(100, 20)
            Me.TextBoxKIRI0(N).TabIndex = 10 + N * 4
            Me.ComboBoxKIRI1(N) = New System.Windows.Forms.ComboBox()
            Me.ComboBoxKIRI1(N).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.ComboBoxKIRI1(N).Location = New System.Drawing.Point(230, 236 + N * 27)
            Me.ComboBoxKIRI1(N).Size = New System.Drawing.Size(200, 21)
            Me.ComboBoxKIRI1(N).TabIndex = 11 + N * 4
            Me.ComboBoxKIRI2(N) = New System.Windows.Forms.ComboBox()
            Me.ComboBoxKIRI2(N).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.ComboBoxKIRI2(N).Location = New System.Drawing.Point(440, 236 + N * 27)
            Me.ComboBoxKIRI2(N).Size = New System.Drawing.Size(200, 21)
            Me.ComboBoxKIRI2(N).TabIndex = 12 + N * 4
            Me.TextBoxKIRI3(N) = New System.Windows.Forms.TextBox()
            Me.TextBoxKIRI3(N).Location = New System.Drawing.Point(650, 236 + N * 27)
            Me.TextBoxKIRI3(N).Size = New System.Drawing.Size(90, 20)
            Me.TextBoxKIRI3(N).TabIndex = 13 + N * 4
            Me.Controls.AddRange(New Control() {Me.LabelKIRI(N), Me.TextBoxKIRI0(N), Me.ComboBoxKIRI1(N), Me.ComboBoxKIRI2(N), Me.TextBoxKIRI3(N)})
        Next
        '
        'Form6
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 13)
        Me.ClientSize = New System.Drawing.Size(760, 520)
        Me.Controls.AddRange(New Control() {Me.Label601, Me.Label602, Me.Label603, Me.Label604, Me.Label605, Me.Label606,
            Me.Label607, Me.Label608, Me.Label609, Me.Label610, Me.Label611, Me.TextBox601, Me.TextBox602, Me.TextBox603,
            Me.TextBox604, Me.TextBox605, Me.ComboBox601, Me.Button601, Me.Button602})
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "Form6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "小判形断面支保材の設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form10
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

    Friend WithEvents Button1001 As Button
    Friend WithEvents Button1002 As Button
    Friend WithEvents Button1003 As Button
    Friend WithEvents Label1001 As Label
    Friend WithEvents Label1002 As Label
    Friend WithEvents Label1003 As Label

    ' Result boxes: row n = 0 to 9 is level n (第n+1断面), row 10 the top cantilever of the
    ' vertical beam. Columns: 0 depth, 1 pressure, 2-6 vertical beam (load, span, M, σs, σsa),
    ' 7-10 strut (N, l/r, σs, σsa), 11-13 wale (M, σs, σsa).
    Friend TextBoxKEKKA(10, 13) As TextBox
    Friend LabelKEKKA(13) As Label
    Friend LabelDAN(10) As Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim N, K As Integer
        Dim KOMOKU() As String = {"深さ" & vbCrLf & "hi(ｍ)", "土圧" & vbCrLf & "p(kN/m^2)", "荷重" & vbCrLf & "(kN/m)", "支間" & vbCrLf & "L(ｍ)",
            "Ｍ" & vbCrLf & "(kN・m)", "σs" & vbCrLf & "(N/mm^2)", "σsa" & vbCrLf & "(N/mm^2)", "軸力 N" & vbCrLf & "(kN)", "l/r",
            "σs" & vbCrLf & "(N/mm^2)", "σsa" & vbCrLf & "(N/mm^2)", "Ｍ" & vbCrLf & "(kN・m)", "σs" & vbCrLf & "(N/mm^2)", "σsa" & vbCrLf & "(N/mm^2)"}
        Me.Button1001 = New System.Windows.Forms.Button()
        Me.Button1002 = New System.Windows.Forms.Button()
        Me.Button1003 = New System.Windows.Forms.Button()
        Me.Label1001 = New System.Windows.Forms.Label()
        Me.Label1002 = New System.Windows.Forms.Label()
        Me.Label1003 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1001 - Label1003: the member over each group of columns
        '
        Me.Label1001.Location = New System.Drawing.Point(312, 8)
        Me.Label1001.Size = New System.Drawing.Size(370, 22)
        Me.Label1001.Text = "縦梁"
        Me.Label1001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1002.Location = New System.Drawing.Point(682, 8)
        Me.Label1002.Size = New System.Drawing.Size(296, 22)
        Me.Label1002.Text = "切梁"
        Me.Label1002.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1003.Location = New System.Drawing.Point(978, 8)
        Me.Label1003.Size = New System.Drawing.Size(222, 22)
        Me.Label1003.Text = "腹起し"
        Me.Label1003.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'LabelKEKKA, LabelDAN, TextBoxKEKKA: headings, row names and one row of result boxes per level
        '
        For K = 0 To 13
            Me.LabelKEKKA(K) = New System.Windows.Forms.Label()
            Me.LabelKEKKA(K).Location = New System.Drawing.Point(164 + K * 74, 30)
            Me.LabelKEKKA(K).Size = New System.Drawing.Size(74, 42)
            Me.LabelKEKKA(K).Text = KOMOKU(K)
            Me.LabelKEKKA(K).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.Controls.Add(Me.LabelKEKKA(K))
        Next
        For N = 0 To 10
            Me.LabelDAN(N) = New System.Windows.Forms.Label()
            Me.LabelDAN(N).Location = New System.Drawing.Point(8, 74 + N * 24)
            Me.LabelDAN(N).Size = New System.Drawing.Size(156, 21)
            Me.LabelDAN(N).Text = If(N < 10, "第" & N + 1 & "断面", "片持ち部(地表～第1断面)")
            Me.Controls.Add(Me.LabelDAN(N))
            For K = 0 To 13
                Me.TextBoxKEKKA(N, K) = New System.Windows.Forms.TextBox()
                Me.TextBoxKEKKA(N, K).BackColor = System.Drawing.SystemColors.Control
                Me.TextBoxKEKKA(N, K).BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                Me.TextBoxKEKKA(N, K).Location = New System.Drawing.Point(164 + K * 74, 74 + N * 24)
                Me.TextBoxKEKKA(N, K).Size = New System.Drawing.Size(72, 21)
                Me.TextBoxKEKKA(N, K).TextAlign = System.Windows.Forms.HorizontalAlignment.Right
                Me.TextBoxKEKKA(N, K).TabStop = False
                Me.Controls.Add(Me.TextBoxKEKKA(N, K))
            Next
        Next
        '
        'Button1003
        '
        Me.Button1003.Location = New System.Drawing.Point(880, 346)
        Me.Button1003.Name = "Button1003"
        Me.Button1003.Size = New System.Drawing.Size(100, 30)
        Me.Button1003.TabIndex = 0
        Me.Button1003.Text = "計算処理"
        '
        'Button1001
        '
        Me.Button1001.Location = New System.Drawing.Point(990, 346)
        Me.Button1001.Name = "Button1001"
        Me.Button1001.Size = New System.Drawing.Size(100, 30)
        Me.Button1001.TabIndex = 1
        Me.Button1001.Text = "ＯＫ"
        '
        'Button1002
        '
        Me.Button1002.Location = New System.Drawing.Point(1100, 346)
        Me.Button1002.Name = "Button1002"
        Me.Button1002.Size = New System.Drawing.Size(100, 30)
        Me.Button1002.TabIndex = 2
        Me.Button1002.Text = "戻る"
        '
        'Form10
        '
        Me.ClientSize = New System.Drawing.Size(1210, 390)
        Me.Controls.Add(Me.Label1001)
        Me.Controls.Add(Me.Label1002)
        Me.Controls.Add(Me.Label1003)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Controls.Add(Me.Button1003)
        Me.Controls.Add(Me.Button1001)
        Me.Controls.Add(Me.Button1002)
        Me.Name = "Form10"
        Me.Text = "小判形断面支保材構造計算結果"
        Me.ResumeLayout(False)

    End Sub

End Class

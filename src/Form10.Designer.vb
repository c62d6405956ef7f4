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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1001 = New System.Windows.Forms.Button()
        Me.Button1002 = New System.Windows.Forms.Button()
        Me.Button1003 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button1003
        '
        Me.Button1003.Location = New System.Drawing.Point(560, 530)
        Me.Button1003.Name = "Button1003"
        Me.Button1003.Size = New System.Drawing.Size(100, 30)
        Me.Button1003.TabIndex = 0
        Me.Button1003.Text = "計算処理"
        '
        'Button1001
        '
        Me.Button1001.Location = New System.Drawing.Point(670, 530)
        Me.Button1001.Name = "Button1001"
        Me.Button1001.Size = New System.Drawing.Size(100, 30)
        Me.Button1001.TabIndex = 1
        Me.Button1001.Text = "ＯＫ"
        '
        'Button1002
        '
        Me.Button1002.Location = New System.Drawing.Point(780, 530)
        Me.Button1002.Name = "Button1002"
        Me.Button1002.Size = New System.Drawing.Size(100, 30)
        Me.Button1002.TabIndex = 2
        Me.Button1002.Text = "戻る"
        '
        'Form10
        '
        Me.ClientSize = New System.Drawing.Size(900, 580)
        Me.Controls.Add(Me.Button1003)
        Me.Controls.Add(Me.Button1001)
        Me.Controls.Add(Me.Button1002)
        Me.Name = "Form10"
        Me.Text = "小判形断面支保材構造計算結果"
        Me.ResumeLayout(False)

    End Sub

End Class

Public Class Form6
    Inherits System.Windows.Forms.Form

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "小判形断面支保材の設定 (" & FilenameDir & ")"
    End Sub

End Class

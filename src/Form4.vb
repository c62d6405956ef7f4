Public Class Form4
    Inherits System.Windows.Forms.Form

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "地盤データ (" & FilenameDir & ")"
    End Sub

End Class

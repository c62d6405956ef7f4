Public Class Form3
    Inherits System.Windows.Forms.Form

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "形状・材料 (" & FilenameDir & ")"
    End Sub

End Class

Public Class StartTests

    <Fact>
    Public Sub LoginScreenLoadsOnAFreshWorkingFileWithTheTrialMessage()
        Fresh.Start()
        Using answers As New Dialogs("OK", "OK", "OK", Function() KEY_(0)), login As New LoginForm1()
            login.Show()
            Application.DoEvents()
            Assert.True(login.Visible)
            Assert.Contains(answers.Seen, Function(s) s.StartsWith("試用期間内です。試用期間残り:　30 日です"))
            Assert.Equal(KEY_(0), KARIPW)
            ' The key typed when asked stands in the key box, so that ログイン does not ask again.
            Assert.Equal(KEY_(0), login.TextBox2.Text)
        End Using
    End Sub

End Class

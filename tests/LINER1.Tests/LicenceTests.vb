Public Class LicenceTests

    Private Const Trial As String = "Software\Contoso\LINER1"

    Private Shared Function Stored(name As String) As String
        Dim bytes = CType(Registry.CurrentUser.OpenSubKey(Trial).GetValue(name), Byte())
        Return If(bytes Is Nothing, Nothing, Text.Encoding.Unicode.GetString(bytes))
    End Function

    ''' <summary>Logs in on a fresh machine with the provisional key, as every other test begins.</summary>
    Private Shared Sub LogIn()
        Fresh.Start()
        Using answers As New Dialogs("OK", "OK", "OK", Function() KEY_(0)), login As New LoginForm1()
            login.Show()
        End Using
    End Sub

    <Fact>
    Public Sub WrongKeyAtTheFirstStartIsRefusedAndAskedAgain()
        Fresh.Start()
        Using answers As New Dialogs("OK", "OK", "OK", "WRONG-KEY", "OK", Function() KEY_(0)), login As New LoginForm1()
            login.Show()
            Assert.Equal(Today.AddDays(30).ToString("yyyyMMdd"), Stored("Key02"))
            Dim wrong = answers.Seen.IndexOf("ライセンスキーが間違っています")
            Assert.True(wrong > 0)
            Assert.Equal("ライセンスキーを入力してください", answers.Seen(wrong + 1))
            Assert.Equal("仮ライセンスキーが入力されています", answers.Seen(wrong + 2))
            Assert.Equal(KEY_(0), login.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ExpiredTrialOpensTheRegistrationNotTheMainMenu()
        Fresh.Start()
        Registry.CurrentUser.CreateSubKey(Trial).SetValue("Key01", Text.Encoding.Unicode.GetBytes("20200101"))
        Registry.CurrentUser.CreateSubKey(Trial).SetValue("Key02", Text.Encoding.Unicode.GetBytes("20200131"))
        Dim registration As Form16 = Nothing, mainMenuOpen As Boolean
        ' Form16's own buttons end the program (cancel, or any key but the regular one), so the test
        ' closes it from outside once it is shown, to look at what the expired start led to.
        Dim onRegistration = Function()
                                 registration = Application.OpenForms.OfType(Of Form16)().FirstOrDefault()
                                 mainMenuOpen = Application.OpenForms.OfType(Of Form1)().Any()
                                 If registration IsNot Nothing Then AddHandler registration.Shown, Sub() registration.BeginInvoke(New Action(AddressOf registration.Close))
                                 Return "No"
                             End Function
        Using answers As New Dialogs("OK", onRegistration), login As New LoginForm1()
            login.Show()
            Assert.Equal("試用期間が終了しています正規ライセンスキーを入力してください。", answers.Seen(0))
            Assert.NotNull(registration)
            Assert.False(mainMenuOpen)
            Assert.Equal("*", registration.TextBox2.Text)
            registration.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub RegistrationRefusesAWrongKeyAndStoresWhereLoginAndVersionInfoRead()
        LogIn()
        KEY001 = Nothing
        SEIKIPW = Nothing
        ' Form16: keep the user name, the shown key is wrong, asked again the provisional key is
        ' taken, and the closing question is answered Cancel so that the main menu is not opened.
        Using answers As New Dialogs("No", "OK", "OK", Function() KEY_(0), "OK", "Cancel"), registration As New Form16()
            registration.Show()
            registration.TextBoxUser04.Text = "WRONG-KEY"
            registration.Button1.PerformClick()
            Assert.Contains("ライセンスキーが間違っています", answers.Seen)
            Assert.Equal("ライセンス登録を終了します", answers.Seen.Last())
        End Using
        Assert.Equal("*****", Stored("LINER1Key"))
        Using answers As New Dialogs("OK", "OK"), login As New LoginForm1()
            login.Show()
            Assert.Equal("*****", SEIKIPW)
            Assert.Contains(answers.Seen, Function(s) s.StartsWith("試用期間内です"))
        End Using
        Using answers As New Dialogs("OK", "OK", "OK"), info As New Form17()
            info.Show()
            info.Timer1.Start()
            Dim waited = Diagnostics.Stopwatch.StartNew()
            While info.TextBoxUser04.Text <> "*****" AndAlso waited.ElapsedMilliseconds < 5000
                Application.DoEvents()
            End While
            info.Timer1.Stop()
            Assert.Equal("*****", info.TextBoxUser04.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Each says that the program ends, and it ends (in a process of its own): the key left empty
    ''' at the first start, and at ログイン the user name or the re-entered key left empty.
    ''' </summary>
    <Fact>
    Public Sub AnEmptyKeyOrUserNameEndsTheProgram()
        Dim noKey = "ライセンスキーを入力しない選択をしましたので終了します。"
        For Each path In {({"start", "OK", "OK", "OK", ""}, noKey),
                          ({"log in", "OK", "OK", "OK", "KEY0", "OK", "OK", ""}, "ユーザー名を入力しない選択をしましたので終了します。"),
                          ({"log in", "OK", "OK", "OK", "KEY0", "OK", "OK", "taro", "Cancel", ""}, noKey)}
            Fresh.Start()
            Dim printed = Child.Run(path.Item1)
            Assert.DoesNotContain("went on", printed)
            Assert.EndsWith(path.Item2, printed.TrimEnd())
        Next
    End Sub

    <Fact>
    Public Sub VersionInformationShowsAReenteredNameAndKeyInTheirOwnBoxes()
        LogIn()
        Fresh.Store(835, "taro")
        Fresh.Store(837, "OLD-KEY")
        Using answers As New Dialogs("Cancel", "hanako", "Cancel", Function() KEY_(0)), info As New Form17()
            info.Show()
            Application.DoEvents()
            Assert.Equal({"hanako", KEY_(0)}, {info.TextBoxUser02.Text, info.TextBoxUser04.Text})
            Assert.NotEqual("hanako", info.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub InstallerRegistersTheTrialOnceAndKeepsAnExistingOne()
        Fresh.Start()
        Using setup As New Installer1()
            setup.Install(New Collections.Hashtable())
            Assert.Equal(Today.ToString("yyyyMMdd"), Stored("Key01"))
            Assert.Equal(Today.AddDays(30).ToString("yyyyMMdd"), Stored("Key02"))
            Registry.CurrentUser.CreateSubKey(Trial).SetValue("Key02", Text.Encoding.Unicode.GetBytes("20200131"))
            setup.Install(New Collections.Hashtable())
            Assert.Equal("20200131", Stored("Key02"))
        End Using
    End Sub

End Class

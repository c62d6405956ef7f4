''' <summary>
''' The main menu's file jobs (New, Save As, Open, overwrite save) and the basic data screen, through
''' the program's own handlers.
''' </summary>
Public Class FileTests

    ''' <summary>
    ''' Gives each call its own new folder under the temp directory, named from a GUID in "N" form,
    ''' so the A.LIR and B.LIR paths never clash between tests or runs.
    ''' </summary>
    Private Shared Function Project(name As String) As String
        Dim folder = Path.Combine(Path.GetTempPath(), "liner1-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return Path.Combine(folder, name)
    End Function

    <Fact>
    Public Sub NewBasicDataSaveAsOpenAndOverwriteSaveKeepTheProject()
        ' Fresh.Start leaves NEWF at 999, the state with no project open, so New has to be what
        ' moves it.
        Fresh.Start()
        ' Record 835 is set before New so that the check after the later restart and Open has a
        ' known text to compare.
        Fresh.Store(835, "taro")
        Dim first = Project("A.LIR"), second = Project("B.LIR")
        ' The answerer hands A.LIR's path to New, which creates that file.
        Using answers As New Dialogs(first), menu As New Form1()
            menu.Show()
            menu.MenuItem2.PerformClick()                                       ' 新規作成
            Assert.True(File.Exists(first))
            Assert.Equal(NEWF <> 999, True)
            Using basic As New Form2()
                basic.Show()
                basic.TextBox201.Text = "PIT-7"
                basic.RadioButton2.Checked = True                               ' 矩形
                basic.RadioButton6.Checked = True                               ' ランキン
                basic.RadioButton9.Checked = True                               ' 15m以深も増加
                ' OK on the basic data screen writes each chosen option as 2 into records 3, 4 and
                ' 5 (D(0) to D(2)): shape, earth pressure theory and the below-15 m rule.
                basic.Button201.PerformClick()
            End Using
            ' Leaving the basic data screen through OK brings the menu back, which the answerer
            ' records as "(Form1)".
            Assert.Contains("(Form1)", answers.Seen)
            Assert.Equal({2.0, 2.0, 2.0}, {Fresh.Stored(3), Fresh.Stored(4), Fresh.Stored(5)})
            ' Blocks that Save As carries from the working file only: DOATU (800..) and LAB (2820..).
            Fresh.Store(803, 12.5)
            Fresh.Store(2821, 7.25)
        End Using
        Using answers As New Dialogs(second), menu As New Form1()
            menu.Show()
            menu.MenuItem7.PerformClick()                                       ' 名前を付けて保存
        End Using
        Assert.Equal(12.5, Fresh.Stored(803, second))
        Assert.Equal(7.25, Fresh.Stored(2821, second))
        ' Record 3 in B.LIR shows that the basic data reach the new file as well.
        Assert.Equal(2.0, Fresh.Stored(3, second))

        ' A second restart replaces the working file with the shipped one and leaves no project
        ' open, so every value read after Open must come from B.LIR.
        Fresh.Start()
        Fresh.Store(835, "taro")
        Using answers As New Dialogs(second), menu As New Form1()
            menu.Show()
            menu.MenuItem4.PerformClick()                                       ' 開く
            ' The title shows the opened file's name without its extension, "B" for B.LIR.
            Assert.Equal("ライナープレートの設計 (B)", menu.Text)
        End Using
        ' Record 2898 holds the opened project's full path as text.
        Assert.Equal(second, Fresh.StoredText(2898))
        Assert.Equal("taro", Fresh.StoredText(835))
        ' Record 1 holds the name typed into TextBox201 on the basic data screen.
        Assert.Equal("PIT-7", Fresh.StoredText(1))
        Assert.Equal(12.5, Fresh.Stored(803))

        Fresh.Store(803, 30.0)
        ' No answers are given; overwrite save writes to B.LIR, the project opened last, and the
        ' check reads it from there.
        Using answers As New Dialogs(), menu As New Form1()
            menu.Show()
            menu.MenuItem6.PerformClick()                                       ' 上書き保存
        End Using
        Assert.Equal(30.0, Fresh.Stored(803, second))
    End Sub

    <Fact>
    Public Sub NewAndSaveAsMakeTheirFileTheOpenProjectAndACancelledOpenChangesNothing()
        Fresh.Start()
        ' An empty answer cancels the Open dialog, and NEWF stays at 999, still no project.
        Using answers As New Dialogs(""), menu As New Form1()
            menu.Show()
            menu.MenuItem4.PerformClick()                                       ' 開く → キャンセル
            Assert.Equal(999, NEWF)
        End Using
        Dim first = Project("A.LIR"), second = Project("B.LIR")
        ' New takes the first answer and Save As the second, so A.LIR and then B.LIR become the
        ' open project, as the title shows each time.
        Using answers As New Dialogs(first, second), menu As New Form1()
            menu.Show()
            menu.MenuItem2.PerformClick()                                       ' 新規作成
            Assert.Equal("ライナープレートの設計 (A)", menu.Text)
            menu.MenuItem7.PerformClick()                                       ' 名前を付けて保存
            Assert.Equal("ライナープレートの設計 (B)", menu.Text)
        End Using
        Fresh.Store(803, 30.0)
        Using answers As New Dialogs(), menu As New Form1()
            menu.Show()
            menu.MenuItem6.PerformClick()                                       ' 上書き保存
        End Using
        ' A.LIR keeps 0 at record 803 while B.LIR gets 30, so overwrite save follows the file Save
        ' As named last, not the one New created.
        Assert.Equal({0.0, 30.0}, {Fresh.Stored(803, first), Fresh.Stored(803, second)})
    End Sub

    <Fact>
    Public Sub ScreensAskForAProjectFirst()
        Fresh.Start()
        Using answers As New Dialogs(), menu As New Form1()
            menu.Show()
            ' With NEWF still at 999, the menu's Button101 shows only the no-save-file message,
            ' and the menu stays visible.
            menu.Button101.PerformClick()
            Assert.Equal({"保存ファイルの作成・指定が未入力です"}, answers.Seen)
            Assert.True(menu.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub BasicDataRefusesConstantPressureForTerzaghiAndLeavesForTheMenuOnNo()
        Fresh.Start()
        ' Setting NEWF to 99999 moves the test past the no-project state that Fresh.Start leaves.
        NEWF = 99999
        ' "OK" answers the refusal message and "No" answers the data re-entry question.
        Using answers As New Dialogs("OK", "No"), basic As New Form2()
            basic.Show()
            basic.RadioButton1.Checked = True
            basic.RadioButton7.Checked = True                                   ' テルツァギ
            basic.RadioButton8.Checked = True                                   ' 15m以深一定
            ' Terzaghi with constant pressure below 15 m is refused: the screen switches to
            ' RadioButton9 and record 3 stays 0, so nothing was written.
            basic.Button201.PerformClick()
            Assert.True(basic.RadioButton9.Checked)
            Assert.Equal(0.0, Fresh.Stored(3))
            basic.Button202.PerformClick()                                      ' データ再入力 → No
            Assert.Equal({"15m以深を一定としていますが入力不可です！変更します", "データ再入力", "(Form1)"}, answers.Seen)
        End Using
    End Sub

    ''' <summary>
    ''' The menu opened modally, as the login opens it: a screen closed from its title bar, the
    ''' report's 閉じる and the login screen closed from its title bar each leave one visible menu.
    ''' </summary>
    <Fact>
    Public Sub ScreensLeftWithoutTheirOKPathLeaveOneVisibleMenu()
        ' Report.Project(1, False) gives a fresh project of shape 1 with one section that is not
        ' ringed.
        Report.Project(1, False)
        NEWF = 99999
        Dim menus As New List(Of Integer)
        Dim count = Sub() menus.Add(Application.OpenForms.OfType(Of Form1)().Count(Function(f) f.Visible))
        ' Setting DialogResult to OK on the single visible menu ends its modal loop.
        Dim leave = Sub() Application.OpenForms.OfType(Of Form1)().Single(Function(f) f.Visible).DialogResult = DialogResult.OK
        Dim menu As New Form1()
        ' Inside the modal menu, the basic data screen is opened with Button101 and closed from
        ' outside, the visible menus are counted, and then the menu is left.
        Dialogs.ShowDialog(menu, Sub() menu.Button101.PerformClick(), Sub() Application.OpenForms.OfType(Of Form2)().Single().Close(), count, leave)
        menu = New Form1()
        ' The same steps for the report opened by MenuItem12 and left through its Button2.
        Dialogs.ShowDialog(menu, Sub() menu.MenuItem12.PerformClick(), Sub() Application.OpenForms.OfType(Of GOPRI)().Single().Button2.PerformClick(), count, leave)
        ' Each count must be exactly one visible menu.
        Assert.Equal({1, 1}, menus)
        menu = New Form1()
        Dim answers As Dialogs = Nothing
        Dim closeLogin = Function()
                             Dim login = Application.OpenForms.OfType(Of LoginForm1)().Last()
                             ' BeginInvoke queues Close to run after the Shown handlers, so the
                             ' login closes once it is on screen.
                             AddHandler login.Shown, Sub() login.BeginInvoke(New Action(AddressOf login.Close))
                             ' Used as the fourth answer, this hooks the newest login screen and
                             ' answers its prompt with KEY_(0).
                             Return KEY_(0)
                         End Function
        Dialogs.ShowDialog(menu, Sub()
                                     ' The answerer is built inside the modal loop so that it
                                     ' meets the prompts that follow the menu's Button1.
                                     answers = New Dialogs("OK", "OK", "OK", closeLogin)
                                     menu.Button1.PerformClick()
                                 End Sub)
        ' Disposing comes before reading Seen; a last entry of "(Form1)" means closing the login
        ' from its title bar returned to the menu.
        answers.Dispose()
        Assert.Equal("(Form1)", answers.Seen.Last())
    End Sub

    <Fact>
    Public Sub TheMenuClosedFromItsTitleBarAsksAsExitDoes()
        Fresh.Start()
        NEWF = 99999
        Dim menu As New Form1(), answers As Dialogs = Nothing
        Dialogs.ShowDialog(menu, Sub()
                                     ' Cancel answers the exit question that closing the menu from
                                     ' its title bar asks.
                                     answers = New Dialogs("Cancel")
                                     menu.Close()
                                 End Sub)
        answers.Dispose()
        ' Cancel keeps the menu open (the answerer then leaves it with OK); No ends the program.
        Assert.StartsWith("終了時上書き保存しますか", answers.Seen(0))
        Assert.Equal("(Form1)", answers.Seen(1))
        ' "No" ends the program, so it runs in a child process whose printed output must start
        ' with the exit question and never reach "went on".
        Dim printed = Child.Run("close menu", "No")
        Assert.DoesNotContain("went on", printed)
        Assert.StartsWith("終了時上書き保存しますか", printed)
    End Sub

End Class

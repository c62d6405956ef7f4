Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Runs the program's start-up login. On load it reads the user name, the skip-login flag and the
''' key text from a random-access data file in the startup folder, and it checks the per-user
''' registry key for a stored license key and a trial window. From there it opens the main form
''' Form1 directly, opens Form16 once the trial has ended, leaves the login fields for the user, or
''' ends the program. The data file uses record 835 for the user name, 836 for the skip-login flag
''' and 837 for the key text. Button1 runs USERIDCHECK, PASSWORDCHECK and LOGINCHECK in that order,
''' with module-level variables such as UserID, Password, KARIPW, KEY001, PW1, PW2 and Login
''' carrying state between the steps.
''' </summary>
Public Class LoginForm1
    Dim KEY002 As String
    ''' <summary>
    ''' Trial start date parsed from or written to registry value Key01; DateTimeStrZ02 holds the
    ''' end date from Key02.
    ''' </summary>
    Dim DateTimeStrZ01 As Date
    Dim DateTimeStrZ02 As Date
    Dim DateTimeStrZ03 As Date
    Dim DateTimeStrZ04 As Date
    Dim DateTimeStrZ05 As Date
    Dim DateTimeStrZ06 As Date
    Dim LoadingError As Boolean
    Dim TimeOver As Boolean
    Dim ErrorNo00101 As Boolean
    Dim ErrorNo00102 As Boolean
    Dim ErrorNo00103 As Boolean
    Dim ErrorNo00104 As Boolean
    Dim ErrorNo00105 As Boolean

    Dim ErrorNo66601 As Boolean
    Dim ErrorNo66602 As Boolean
    Dim ErrorNo66605 As Boolean
    Dim ErrorNo66606 As Boolean
    Dim CheckError As Boolean
    Dim SecondMake As Boolean
    Dim SecondMakeR As Boolean
    Dim DateTimeStrX00001 As String
    Dim DateTimeStrY00001 As String
    Dim Todaysdate01 As Date
    Dim Todaysdate02 As Date
    Dim DateTimeStr As Date
    Dim TimeDateALPHA As Date

    Private Sub LoginForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Z001 As New LoginForm1

        Z001.Close()

        Me.Show()

        ' Every comparison below treats KEY_(0) as the provisional key and KEY_(5) as the full
        ' license key; no other entry is compared in this class.
        KEY_(0) = "LI9tBFS"
        KEY_(1) = "LI-TD6c5-4RKU7"
        KEY_(2) = "LI-PVWYL-i4NC4"
        KEY_(3) = "LI-7FX7X-8rRW9"
        KEY_(4) = "LI-IQHVI-38vS3"
        KEY_(5) = "LI-Z3HJ2-UF7aJ"
        KEY_(6) = "LI-E9YL3-V75Jn"
        KEY_(7) = "LI-TEEMC-1Yp0G"
        KEY_(8) = "LI-SHMUO-4w4RR"
        KEY_(9) = "LI-7855V-w356W"

        Me.Text = ("ログイン" & "(" & "ライナープレートの設計" & ")")

        Drive = CurDir()(0)
        Folder = CurDir()

        APPATH = Application.StartupPath
        ' savefile is built from the startup folder, not the current directory, so the data file
        ' is found wherever the program was launched from.
        savefile = APPATH & "\" & "LINER1DAT" & ".LIR"
        filenum = FreeFile()
        'User IDデータの読み込み
        FileOpen(filenum, savefile, OpenMode.Random)
        ' Random mode addresses records by number; the 0 argument reads the string as variable
        ' length. Record 837 is then overwritten with an empty string before any key check.
        FileGet(filenum, UserID, 835, 0)
        FileGet(filenum, Login, 836)
        Password = ""
        FilePut(filenum, Password, 837, 0)      'パスワードの初期化
        FileClose(filenum)

        KARIPW = KEY_(0)
        TextBox1.Enabled = True
        TextBox2.Enabled = True
        CheckBox1.AutoCheck = True

        Dim regkey22 As Microsoft.Win32.RegistryKey
        ' キーを開く
        regkey22 = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(
                                    "Software\Contoso\LINER1", False)

        'もしキーが存在しなかったとき 
        If IsNothing(regkey22) Then
            StartEndDate()

            TextBox1.Text = ""
            TextBox2.Text = ""
            CheckBox1.Checked = False
        Else
            Drive = CurDir()(0)
            Folder = CurDir()

            APPATH = Application.StartupPath
            savefile = APPATH & "\" & "LINER1DAT" & ".LIR"
            filenum = FreeFile()
            'User IDデータの読み込み
            FileOpen(filenum, savefile, OpenMode.Random)
            FileGet(filenum, UserID, 835, 0)
            FileGet(filenum, Login, 836)
            Password = KEY_(0)
            FilePut(filenum, Password, 837, 0)      'パスワードの初期化
            FileClose(filenum)
            ' RegReadPASS sets PW2 to 0 only when the stored registry license equals KEY_(5); that
            ' case skips the trial check and jumps to label 10.
            RegReadPASS()
            If PW2 = 0 Then
                TextBox1.Text = UserID
                TextBox2.Text = KEY001
                If Login = 1 Then
                    CheckBox1.Checked = True
                Else
                    CheckBox1.Checked = False
                End If

                MsgBox("正規ライセンスで起動します。")

                KARIPW = KEY_(0)

                Drive = CurDir()(0)
                Folder = CurDir()
                APPATH = Application.StartupPath
                savefile = APPATH & "\" & "LINER1DAT" & ".LIR"

                filenum = FreeFile()

                FileOpen(filenum, savefile, OpenMode.Random)
                FilePut(filenum, KARIPW, 837, 0)      'パスワードの入力
                FileClose(filenum)

                regkey22.Close()
                GoTo 10

            Else
                ' Otherwise the stored start and end dates are loaded; the end date is read again
                ' from Key02 below.
                RegReadDATE()
            End If
        End If

        If Not regkey22 Is Nothing Then
            regkey22.Close()
        End If

        DateTimeStr = Today.Date

        Dim bytes0202() As Byte
        ' The registry key exists here in both branches, because StartEndDate created it when it
        ' was missing; Key02 is decoded from UTF-16 bytes and parsed strictly as yyyyMMdd.
        bytes0202 = CType(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(
            "Software\Contoso\LINER1", False).GetValue("Key02"), Byte())
        EndDate = System.Text.Encoding.Unicode.GetString(bytes0202)
        DateTimeStrZ02 = DateTime.ParseExact(EndDate, "yyyyMMdd", System.Globalization.DateTimeFormatInfo.InvariantInfo, System.Globalization.DateTimeStyles.None)

        ' Both values count whole days from today to the end date. An end date ten days ahead
        ' gives 10, and the day after the end date gives -1, which is the only case treated as
        ' expired. On the end date itself the count is 0 and the trial still runs.
        DAYS = DateDiff("d", DateTimeStr, DateTimeStrZ02)
        DAYSFor = (DateTimeStrZ02.Date - DateTimeStr.Date).TotalDays

        If DAYSFor < 0.0 Then
            ' Style 1 is OK/Cancel, returning 1 for OK and 2 for Cancel; OK opens Form16 modally,
            ' and Cancel ends the program outright.
            Msg = MsgBox("試用期間が終了しています正規ライセンスキーを入力してください。", 1)
            If Msg = 1 Then
                Me.DialogResult = DialogResult.OK
                Dim fm16 As New Form16
                fm16.ShowDialog()
                Me.Hide()
            Else
                MsgBox("当プログラムの試用期間が終了しました。試用頂きありがとうございました。")
                End
            End If
        Else
            Msg = MsgBox("試用期間内です。試用期間残り:　" & DAYS & " 日です", 0)
            ' DataGet loads the stored key from record 837 into KARIPW for the fill-in below.
            DataGet()
        End If

        TextBox1.Enabled = True
        TextBox2.Enabled = True
        CheckBox1.AutoCheck = True
        ' Login is the skip-login flag from record 836. The comparisons use Password, which
        ' earlier in this method was set to empty when the registry key was missing or to KEY_(0)
        ' when it existed.
        If Login = 1 Then       'データ省略
            PW1 = String.Compare(Password, KEY_(0))
            PW2 = String.Compare(Password, KEY_(5))
            If PW1 = 0 Then '仮パスワード
                TextBox1.Text = UserID
                TextBox2.Text = KARIPW

                If Login = 1 Then
                    CheckBox1.Checked = True
                Else
                    CheckBox1.Checked = False
                End If

                MsgBox("仮ライセンスで起動します")

                ' A provisional key jumps to label 20, which only shows this form and leaves the
                ' user to press Button1.
                GoTo 20

            ElseIf PW2 = 0 Then
                MsgBox("正規ライセンスで起動します")
                Drive = CurDir()(0)
                Folder = CurDir()

                APPATH = Application.StartupPath
                savefile = APPATH & "\" & "LINER1DAT" & ".LIR"
                filenum = FreeFile()

                FileOpen(filenum, savefile, OpenMode.Random)
                ' All three records are rewritten, with KEY_(0) going into 837, before the jump to
                ' label 10 opens Form1.
                FilePut(filenum, UserID, 835, 0)
                FilePut(filenum, Login, 836)

                FilePut(filenum, KEY_(0), 837, False)      'パスワードの入力
                FileClose(filenum)

                TextBox1.Text = UserID
                TextBox2.Text = KEY001
                If Login = 1 Then
                    CheckBox1.Checked = True
                Else
                    CheckBox1.Checked = False
                End If

                MsgBox("正規ライセンスで起動します")
                GoTo 10

            Else
                MsgBox("ライセンスを確認して下さい")

                ' The entered key is kept only in Password; execution then falls through to label
                ' 20 and the login form.
                Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面")
                If Password = "" Then
                    MsgBox("ライセンスを入力しない選択をしましたので終了します。")
                    End

                Else
                End If

            End If

        Else        '非データ省略　初回
            MsgBox("ユーザー名・ライセンスキー・スイッチの入力")

            PW1 = String.Compare(Password, KEY_(0))

            If PW1 = 0 Then
                TextBox1.Text = UserID
                TextBox2.Text = KARIPW

                If Login = 1 Then
                    CheckBox1.Checked = True
                Else
                    CheckBox1.Checked = False
                End If

                MsgBox("仮ライセンスで起動します")

            Else
                ' KARIPASS accepts only KEY_(0) and keeps prompting until that key is entered or
                ' the user gives up, which ends the program.
                KARIPASS()

            End If

        End If

        GoTo 20

10:
        ' Label 10 is the full-license path, shared by the registry check and the skip-login
        ' check. The fields are locked and Form1 is shown modally, so this method does not finish
        ' until Form1 closes.
        TextBox1.Text = UserID
        TextBox2.Text = KEY001
        CheckBox1.Checked = True

        TextBox1.Enabled = False
        TextBox2.Enabled = False
        CheckBox1.AutoCheck = False
        Me.Show()
        MsgBox("ログイン画面を省略し正規ライセンスで起動します", , "ログイン画面")

        Me.Hide()
        Me.DialogResult = DialogResult.OK
        Dim fm As New Form1
        fm.ShowDialog()
20:
        ' Label 20, and the end of label 10, both leave this form visible.
        Me.Show()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Order matters: USERIDCHECK settles the user name, PASSWORDCHECK sets KARIPW or KEY001
        ' and writes record 837, and LOGINCHECK stores the checkbox state. Each of them may end
        ' the program if the user gives up at a prompt.
        USERIDCHECK()
        PASSWORDCHECK()
        LOGINCHECK()
        Me.Hide()
        Me.DialogResult = DialogResult.OK
        Dim fm As New Form1
        fm.ShowDialog()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Only the fields are cleared; nothing is written to the data file or the registry.
        TextBox1.Text = ""
        TextBox2.Text = ""
        CheckBox1.Checked = False

    End Sub

    Private Sub LOGINCHECK()

        ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate, so only a
        ' plain check counts as skip-login.
        Login = CInt(CheckBox1.CheckState)
        If Login = 1 Then
            ' On this OK/Cancel box, Cancel (2) unchecks the box; whatever Login holds is what
            ' gets written to record 836.
            Msg = MsgBox("ログインデータ省略が選択されています", 1, "データ入力省略の確認")

            If Msg = 2 Then CheckBox1.Checked = False

        End If

        filenum = FreeFile()

        ' savefile is not rebuilt here; it relies on the path set during load or in USERIDCHECK.
        FileOpen(filenum, savefile, OpenMode.Random)
        FilePut(filenum, Login, 836)

        FileClose(filenum)

    End Sub

    Private Sub USERIDCHECK()

        APPATH = Application.StartupPath
        savefile = APPATH & "\" & "LINER1DAT" & ".LIR"
        filenum = FreeFile()

        FileOpen(filenum, savefile, OpenMode.Random)
        ' The user name comes from record 835, not TextBox1. The file stays open across the
        ' prompts, and the result is written back at the end.
        FileGet(filenum, UserID, 835, 0)


        If UserID = "" Then
            ' Style 0 has only an OK button, so Msg is always 1 and the prompt always follows; an
            ' empty answer ends the program.
            Msg = MsgBox("ユーザ名が入力されていません", 0, "ユーザ名入力の確認")
            If Msg = 1 Then
                UserID = InputBox("ユーザー名を入力してください", "ユーザー名入力画面")
                TextBox1.Text = UserID
                If UserID = "" Then

                    MsgBox("ユーザー名を入力しない選択をしましたので終了します。")
                    End

                End If

            End If

        Else
            ' Cancel on this confirmation asks for a new name; OK keeps the stored one.
            Msg = MsgBox("ユーザ名は" & UserID & "です", 1, "ユーザ名の確認")

            If Msg = 2 Then
                UserID = InputBox("ユーザー名を入力してください", "ユーザー名入力画面")
                If UserID = "" Then
                    MsgBox("ユーザー名を入力しない選択をしましたので終了します。")

                    End
                End If
                TextBox1.Text = UserID

            End If

        End If

        FilePut(filenum, UserID, 835, 0)
        FileClose(filenum)

    End Sub

    Private Sub PASSWORDCHECK()

        ' The key is taken from TextBox2. An empty box, or Cancel on the confirmation, leads to an
        ' input prompt, and an empty answer there ends the program.
        Password = TextBox2.Text
        If Password = "" Then
            Msg = MsgBox("ライセンスキーが入力されていません", 0, "ライセンスキー入力の確認")
            If Msg = 1 Then

                Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面")
                If Password = "" Then
                    MsgBox("ライセンスキーを入力しない選択をしましたので終了します。")

                    End

                End If

            End If
        Else
            Msg = MsgBox("ライセンスキーは" & Password & "です", 1, "ライセンスキーの確認")
            If Msg = 2 Then
                Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面")
                If Password = "" Then
                    MsgBox("ライセンスキーを入力しない選択をしましたので終了します。")

                    End

                End If

                TextBox2.Text = Password

            End If
        End If

10:
        ' Retry point: a wrong key re-prompts and loops back here until the key matches KEY_(0) or
        ' KEY_(5). An empty answer jumps to label 20 and leaves record 837 untouched.
        PW1 = String.Compare(Password, KEY_(0))
        PW2 = String.Compare(Password, KEY_(5))

        If PW1 = 0 Then
            Msg = MsgBox("仮ライセンスキーが入力されています", 0, "仮ライセンスキー入力確認")
            If Msg = 1 Then
                ' Msg is always 1 with style 0, so this assignment always runs. A KEY_(0) match
                ' goes to KARIPW and a KEY_(5) match goes to KEY001, but only KARIPW is written to
                ' record 837 below.
                KARIPW = Password
            End If


        ElseIf PW2 = 0 Then
            Msg = MsgBox("正規ライセンスキーが入力されています", 0, "正規ライセンスキー入力確認")
            If Msg = 1 Then
                KEY001 = Password
            End If

        Else
            Msg = MsgBox("ライセンスキーが間違っています", 0, "入力ライセンスキーの確認")
            If Msg = 1 Then
                Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面")
                If Password = "" Then
                    GoTo 20
                End If
                TextBox2.Text = Password
                GoTo 10

            End If
        End If

        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FilePut(filenum, KARIPW, 837, 0)      'パスワードの入力
        FileClose(filenum)

20:
    End Sub

    Private Sub KARIPASS()
        'ライセンスキー入力パスワードの確認
        KARIPW = TextBox2.Text
        ' Prompting here matches PASSWORDCHECK, but it works on KARIPW and accepts only KEY_(0).
        If KARIPW = "" Then
            Msg = MsgBox("ライセンスキーが入力されていません", 0, "ライセンスキー入力の確認")
            If Msg = 1 Then


                KARIPW = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面")
                If KARIPW = "" Then
                    Msg = MsgBox("ライセンスキーを入力しない選択をしましたので終了します。")

                    End

                End If
                TextBox2.Text = KARIPW

            End If
        Else
            Msg = MsgBox("ライセンスキーは" & KARIPW & "です", 1, "ライセンスキーの確認")
            If Msg = 2 Then

                KARIPW = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面")
                If KARIPW = "" Then
                    Msg = MsgBox("ライセンスキーを入力しない選択をしましたので終了します。")

                    End

                End If
                TextBox2.Text = KARIPW

            End If
        End If

10:

        ' Retry point: a mismatch re-prompts and loops back here, and an empty answer ends the
        ' program rather than returning.
        PW1 = String.Compare(KARIPW, KEY_(0))

        If PW1 = 0 Then
            Msg = MsgBox("仮ライセンスキーが入力されています", 0, "仮ライセンスキー入力確認")
            If Msg = 1 Then

            End If


        Else


            Msg = MsgBox("ライセンスキーが間違っています", 0, "入力ライセンスキーの確認")


            If Msg = 1 Then
                ' These flags are reset on each wrong entry; PW2 = 1 is non-zero, which the checks
                ' in this form read as not matching KEY_(5).
                PW4 = 2
                PW2 = 1
                PW3 = 0



                KARIPW = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面")
                If KARIPW = "" Then
                    MsgBox("ライセンスキーを入力しない選択をしましたので終了します。")
                    End
                Else
                End If

                TextBox2.Text = KARIPW
                GoTo 10

            End If
        End If

        Drive = CurDir()(0)
        Folder = CurDir()
        APPATH = Application.StartupPath
        savefile = APPATH & "\" & "LINER1DAT" & ".LIR"

        filenum = FreeFile()

        FileOpen(filenum, savefile, OpenMode.Random)
        ' The accepted provisional key is stored in record 837.
        FilePut(filenum, KARIPW, 837, 0)      'パスワードの入力
        FileClose(filenum)

    End Sub

    Private Sub RegReadPASS()

        '----------------------------------------------------
        'レジストリの キー:KEY001のデータを読む
        '----------------------------------------------------
        ' キーを開く
        Dim bytes As Byte()
        ' This is called only on the load path where the registry key exists, so OpenSubKey
        ' returns a key. A missing LINER1Key value yields Nothing, and KEY001 gets asterisks,
        ' which do not equal KEY_(5). The "Unicode" encoding is UTF-16 little-endian, matching
        ' RegWritePASS.
        bytes = CType(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(
            "Software\Contoso\LINER1", False).GetValue("LINER1Key"), Byte())
        If bytes Is Nothing Then
            KEY001 = "*****"
        Else
            KEY001 = System.Text.Encoding.GetEncoding("Unicode").GetString(bytes)
            SEIKIPW = KEY001
        End If
        ' PW2 is 0 only when the two strings compare equal.
        PW2 = String.Compare(KEY001, KEY_(5))
    End Sub

    Private Sub RegReadDATE()

        ' キーを開く
        Dim regkey As Microsoft.Win32.RegistryKey =
        Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Contoso\LINER1", False)

        ' Key01 の値を取得
        Dim bytes01() As Byte
        Dim bytes02() As Byte
        ' Both values must exist and decode to exactly eight digits in yyyyMMdd form; otherwise
        ' GetString or ParseExact throws.
        bytes01 = CType(regkey.GetValue("Key01"), Byte())
        bytes02 = CType(regkey.GetValue("Key02"), Byte())
        StartDate = System.Text.Encoding.GetEncoding("Unicode").GetString(bytes01)
        EndDate = System.Text.Encoding.GetEncoding("Unicode").GetString(bytes02)

        DateTimeStrZ01 = DateTime.ParseExact(StartDate, "yyyyMMdd", System.Globalization.DateTimeFormatInfo.InvariantInfo, System.Globalization.DateTimeStyles.None)
        DateTimeStrZ02 = DateTime.ParseExact(EndDate, "yyyyMMdd", System.Globalization.DateTimeFormatInfo.InvariantInfo, System.Globalization.DateTimeStyles.None)

        regkey.Close()

    End Sub

    Private Sub RegWritePASS()

        ' キーを開く
        Dim regkey As _
     Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Contoso\LINER1")
        ' KEY001 の値を取得
        Dim bytes() As Byte = System.Text.Encoding.GetEncoding("Unicode").GetBytes(KEY001)
        ' キーの値を書き込み
        regkey.SetValue("LINER1Key", bytes)
        regkey.Close()

    End Sub

    Private Sub StartEndDate()
        DateTimeStrZ01 = CDate(Today.Date)
        ' The window is 30 days: a start on day N gives an end on day N+30. Each 8-character date
        ' string becomes 16 bytes in UTF-16.
        DateTimeStrZ02 = DateAdd("d", 30, DateTimeStrZ01)
        StartDate = DateTimeStrZ01.ToString("yyyyMMdd")
        EndDate = DateTimeStrZ02.ToString("yyyyMMdd")

        ' 日付文字列をバイト配列へ変換
        Dim bytes01() As Byte = System.Text.Encoding.GetEncoding("Unicode").GetBytes(StartDate)
        Dim bytes02() As Byte = System.Text.Encoding.GetEncoding("Unicode").GetBytes(EndDate)

        Dim regkey As Microsoft.Win32.RegistryKey =
       Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Contoso\LINER1")

        ' キーの値を書き込み
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Contoso\LINER1",
                                        "Key01", bytes01)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CONTOSO\LINER1",
                                         "Key02", bytes02)
        regkey.Close()

    End Sub

    Private Sub DataGet()
        Drive = CurDir()(0)
        Folder = CurDir()
        APPATH = Application.StartupPath
        savefile = APPATH & "\" & "LINER1DAT" & ".LIR"
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' These are the same three records DataPut writes: 835 the user name, 836 the skip-login
        ' flag, and 837 the stored key, read into KARIPW.
        FileGet(filenum, UserID, 835, 0)        'User ID取得

        FileGet(filenum, Login, 836)        'ログイン取得
        FileGet(filenum, KARIPW, 837, 0)        'パスワード取得

        FileClose(filenum)

    End Sub

    Private Sub DataPut()
        Drive = CurDir()(0)
        Folder = CurDir()
        APPATH = Application.StartupPath
        savefile = APPATH & "\" & "LINER1DAT" & ".LIR"
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)

        FilePut(filenum, UserID, 835, 0)
        FilePut(filenum, Login, 836)
        FilePut(filenum, KARIPW, 837, 0)

        FileClose(filenum)

    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress

        ' Enter moves focus from the user field to the key field, and from there to the checkbox,
        ' so the form can be filled in with the keyboard.
        If e.KeyChar = ChrW(Keys.Return) Then
            '入力されたキーがエンターキーだった時
            TextBox2.Focus()
        End If


    End Sub

    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox2.KeyPress

        If e.KeyChar = ChrW(Keys.Return) Then
            '入力されたキーがエンターキーだった時
            CheckBox1.Focus()
        End If

    End Sub

End Class

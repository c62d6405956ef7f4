' Collects and confirms a user name and a license key, storing them in a random-access data file
' beside the executable and in a per-user registry value. Loading reads the user ID, a login flag
' and a stored trial key from records 835–837, fills the text boxes and immediately offers to
' change the user name. The OK button repeats the key check until a key is accepted. It then saves
' a trial key to record 837, or a regular key to KEY001 and the registry, and opens Form1 modally.
' Several paths use End, which stops the whole program.
Imports Microsoft.Win32
Imports System.Text

Public Class Form16
    Private Sub Form16_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Drive = CurDir()(0)   'カレントドライブ
        Folder = CurDir()     'カレントディレクトリ
        APPATH = Application.StartupPath
        savefile = APPATH & "\" & "LINER1DAT.LIR"      ' ファイル名
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        ' In Random mode records are addressed by number: 835, 836 and 837 are the same slots that
        ' USERIDCHECK and Button1_Click use.
        FileGet(filenum, UserID, 835)      'ユーザーID
        FileGet(filenum, Login, 836)      'ログインON
        FileGet(filenum, KARIPW, 837)
        FileClose(filenum)
        TextBox2.Text = DAYSFor
        ' A missing or negative day count is shown as "*"; for example, DAYSFor "-3" gives CDbl -3
        ' < 0, so the box shows "*".
        If TextBox2.Text = "" Or CDbl(DAYSFor) < 0 Then
            TextBox2.Text = "*"
        End If
        TextBox4.Text = "[ ～ " & EndDate & " ]"
        TextBoxUser02.Text = UserID
        ' KEY001 is offered only when it already equals the regular key KEY_(5); otherwise the
        ' trial key read from record 837 pre-fills the box.
        If KEY001 = KEY_(5) Then
            TextBoxUser04.Text = KEY001
        Else
            TextBoxUser04.Text = KARIPW
        End If
        ' Runs after the boxes are filled, so a changed name overwrites TextBoxUser02 and is saved
        ' before the form is shown.
        USERIDCHECK()
    End Sub

    'ボタンがクリックされたときに呼び出される ルーチン
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The loop repeats only while Password is still empty, showing the warning again on each
        ' pass.
        Do
            'パスワード登録
            Call PASSWORDCHECK()
            ' Writes KEY001, or "*****" when it is Nothing, on every pass, before the user
            ' confirms the finish dialog.
            Call RegWritePASS()
            If Password = "" Then
                Msg = MsgBox("ライセンス登録を完了していません", , "ライセンス登録の確認")
            Else : Exit Do
            End If
        Loop
        Msg = MsgBox("ライセンス登録を終了します", MsgBoxStyle.OkCancel, "ライセンス登録の終了")
        If Msg = vbOK Then
            ' The key is compared again because PASSWORDCHECK can accept the regular key from its
            ' expired-trial prompt without setting KEY001; 0 means the strings compare equal.
            PW1 = String.Compare(Password, KEY_(0))
            PW2 = String.Compare(Password, KEY_(5))
            If PW1 = 0 Then
                KARIPW = Password
                Drive = CurDir()(0)   'カレントドライブ
                Folder = CurDir()     'カレントディレクトリ
                APPATH = Application.StartupPath
                savefile = APPATH & "\" & "LINER1DAT.LIR"      ' ファイル名
                filenum = FreeFile()
                FileOpen(filenum, savefile, OpenMode.Random)
                ' Only a trial-key match is saved to record 837, so the next load can pre-fill it;
                ' the file is reopened because USERIDCHECK closed its handle.
                FilePut(filenum, KARIPW, 837, False)
                FileClose(filenum)
            ElseIf PW2 = 0 Then
                KEY001 = Password
                ' The registry now holds the accepted key instead of the placeholder.
                RegWritePASS()
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
            ' ShowDialog blocks, so this form is hidden only after Form1 closes.
            Dim f1 As New Form1()
            f1.ShowDialog()
            Me.Hide()
        End If
    End Sub


    ' Cancel ボタンがクリックされたときに呼び出されるルーチン
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Yes ends the whole application, not just this form.
        Msg = MsgBox("ユーザー登録をキャンセルします", MsgBoxStyle.YesNo, "ユーザー登録のキャンセル")
        If Msg = vbYes Then
            MsgBox("ユーザーを入力しない選択をしましたので終了します。")
            End
        End If
    End Sub

    Private Sub USERIDCHECK()
        Drive = CurDir()(0)   'カレントドライブ
        Folder = CurDir()     'カレントディレクトリ
        APPATH = Application.StartupPath
        savefile = APPATH & "\" & "LINER1DAT.LIR"      ' ファイル名
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, UserID, 835, False) 'ユーザーＩＤ
        Msg = MsgBox("ユーザ名は" & UserID & "です変更しますか", MsgBoxStyle.YesNo, "ユーザ名の変更")
        If Msg = vbYes Then
            UserID = InputBox("ユーザー名を入力してください", "ユーザー名入力画面")
            TextBoxUser02.Enabled = True
            TextBoxUser02.BackColor = Color.FromKnownColor(KnownColor.Window)
            TextBoxUser02.Text = UserID
        End If
        ' Record 835 is rewritten even when the user answers No, which stores back the value just
        ' read.
        FilePut(filenum, UserID, 835, False)      ' ユーザーＩＤ書き込み
        FileClose(filenum)
    End Sub

    'ライセンスキー登録
    Private Sub PASSWORDCHECK()
        ' An empty box, or Cancel on the confirmation, leads to an InputBox whose result replaces
        ' both Password and the box text.
        Password = TextBoxUser04.Text 'パスワード
        If Password = "" Then           'パスワードが無い時
            Msg = MsgBox("ライセンスキーが入力されていません", , "ライセンスキー入力の確認")    ' ライセンスの確認
            If Msg = vbOK Then
                Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面")
                If Password = "" Then
                    MsgBox("ライセンスを入力しない選択をされましたので終了します。")
                    Me.Close()
                End If
                TextBoxUser04.Text = Password
            End If
        Else
            Msg = MsgBox("ライセンスキーは" & Password & "です", MsgBoxStyle.OkCancel, "ライセンスキーの確認")
            If Msg = vbCancel Then
                Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面")
                If Password = "" Then
                    MsgBox("ライセンスを入力しない選択をされましたので終了します。")
                    Me.Close()
                End If
                TextBoxUser04.Text = Password
            End If
        End If
        ' Each pass classifies Password: a KEY_(0) match is a trial key checked against DAYSFor, a
        ' KEY_(5) match is the regular key, and anything else asks again or ends the program.
        Do
            PW1 = String.Compare(Password, KEY_(0))
            PW2 = String.Compare(Password, KEY_(5))
            If PW1 = 0 Or PW2 = 0 Then
                If PW1 = 0 Then
                    ' An expired trial can continue only with the regular key; OK retries after
                    ' each wrong entry, and Cancel on either prompt ends the program.
                    If CDbl(DAYSFor) < 0 Then
                        Msg = MsgBox("試用期間が終了しています正規ライセンスキーを入力してください。", MsgBoxStyle.OkCancel)
                        If Msg = vbOK Then
                            Do
                                Password = InputBox("正規ライセンスキーを入力してください", "正規ライセンスキー入力画面")
                                PW3 = String.Compare(Password, KEY_(5))
                                If PW3 = 0 Then
                                    Exit Sub
                                End If
                                Msg = MsgBox("正規ライセンスキーが間違っています", MsgBoxStyle.OkCancel, "正規入力ライセンスキーの確認")
                            Loop While Msg = vbOK
                            MsgBox("ライセンス入力をキャンセルされましたので終了します。試用頂きありがとうございました。")
                            End
                        Else
                            MsgBox("当プログラムの試用期間が終了しました。試用頂きありがとうございました。")
                            End
                        End If                                                           'キャンセル時の処理
                    Else
                        ' Within the trial period, the days left in DAYS are shown and the method
                        ' returns without touching KEY001.
                        Msg = MsgBox("試用期間内です。試用期間残り:　" & DAYS & " 日です")
                        Exit Sub
                    End If
                End If
                ' Reached only when PW1 is not 0, because every trial branch above returns or
                ' ends; KEY001 is set only on an OK result.
                If PW2 = 0 Then
                    Msg = MsgBox("正規ライセンスキーが入力されています", , "正規ライセンスキー入力確認")    ' ライセンスの確認
                    If Msg = vbOK Then
                        KEY001 = Password
                        Exit Sub
                    End If
                End If
                Exit Sub
            Else
                Msg = MsgBox("ライセンスキーが間違っています", MsgBoxStyle.OkCancel, "入力ライセンスキーの確認")
                If Msg = vbCancel Then           ' Cancelがクリックされたとき
                    MsgBox("ライセンス入力をキャンセルされましたので終了します。試用頂きありがとうございました。")
                    End
                ElseIf Msg = vbOK Then
                    ' The new entry is checked on the next loop pass; an empty entry counts as
                    ' wrong like any other mismatch.
                    Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面")
                    TextBoxUser04.Text = Password
                End If                                                           'キャンセル時の処理
            End If
        Loop
    End Sub


    'パスワードをレジストリに書き込む
    Private Sub RegWritePASS()
        'レジストリへの書き込み
        'キーを開く
        Dim regkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Contoso\LINER1")
        '開くキーがない場合は新しく作られる
        '正規キー未登録のときは LoginForm1.RegReadPASS と同じ "*****"
        If KEY001 Is Nothing Then KEY001 = "*****"
        'Stringをbyte配列に変換
        Dim bs As Byte() = System.Text.Encoding.GetEncoding("Unicode").GetBytes(KEY001)
        '（4）値を書き込む
        regkey.SetValue("LINER1Key", bs)
        '（5）閉じる
        regkey.Close()
    End Sub

    'FORM16のcloseing
    Private Sub Form16_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Sets the shared flag MFO9 on every close, including the Me.Close calls in PASSWORDCHECK.
        MFO9 = True
    End Sub

    'システムメニュー無効
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As Message)
        'WM_SYSCOMMRNDメッセージを無視する
        'mはホストから受け取ったメッセージ
        If m.Msg = &H112 AndAlso (m.WParam.ToInt64 And &HFFF0) = &HF060 Then
            'もし閉じるボタンが押されたとき
        Else
            ' All other messages pass through. WParam is masked with &HFFF0 because Windows uses
            ' its low four bits internally, so &HF061 still matches the close command &HF060,
            ' which is dropped.
            MyBase.WndProc(m)
        End If
    End Sub

End Class

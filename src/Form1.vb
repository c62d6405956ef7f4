''' <summary>
''' Runs the main menu of the liner plate design program. It keeps each input, calculation and print
''' screen behind project-state flags, and moves project data between .LIR project files and one
''' working file, LINER1DAT.LIR, in the program folder. Both kinds of file are Visual Basic
''' random-access files addressed by record number: the title is in record 1, PONP in record 2,
''' numeric data starts at record 3, the file name is at 834, registration is at 835 to 837, and the
''' path and names are at 2898 to 2900. Open copies a chosen project into the working file, and
''' overwrite-save copies the working file back to the path kept in record 2898. New and Save As
''' write fresh project files from the working file and the arrays in memory. The NEWF and NEW1 to
''' NEW7 flags record which of these ran, and each screen opens modally with the menu hidden while
''' ShowAgain decides whether a fresh menu follows.
''' </summary>
Public Class Form1

    '**** コンストラクタ	****
    Public Sub New()
        MyBase.New()

        ' Prisetting is the object MenuItem8_Click hands to the page setup dialog, so settings
        ' chosen there last for the life of this menu instance. A menu re-created by ShowAgain
        ' runs this constructor again and starts with fresh settings.
        Prisetting = New System.Drawing.Printing.PageSettings()
        PriFont = New Font("MS UI Gothic", 11)
        '*** Windows フォーム デザイナ サポートに必須 ***
        InitializeComponent()

    End Sub

    Dim Prisetting As System.Drawing.Printing.PageSettings
    Dim Strings As String ' 印字文字列
    Dim PriFont As Font

    ''' <summary>
    ''' Shared by every Form1 instance, so the print form held here survives when ShowAgain replaces
    ''' the menu with a new Form1. Only the Instance property assigns it.
    ''' </summary>
    Shared _instance As GOPRI

    Dim KEY002 As String   '' 起動メッセージ用

    Private DateTimeStrZ01 As DateTime
    Private DateTimeStrZ02 As DateTime
    Private DateTimeStrZ03 As DateTime
    Private DateTimeStrZ04 As DateTime
    Private DateTimeStrZ05 As DateTime
    Private DateTimeStrZ06 As DateTime

    Private LoadingError As Boolean     '// 印刷デバイスエラー
    Private TimeOver As Boolean         '// 印刷時間オーバフラグ
    Private ErrorNo00101 As Boolean
    Private ErrorNo00102 As Boolean
    Private ErrorNo00103 As Boolean
    Private ErrorNo00104 As Boolean
    Private ErrorNo00105 As Boolean
    Private ErrorNo66601 As Boolean
    Private ErrorNo66602 As Boolean
    Private ErrorNo66605 As Boolean
    Private ErrorNo66606 As Boolean

    ''' <summary>
    ''' Fills entries 0 to 9 of KEY_ with fixed key strings and checks nothing itself. KEY_ must
    ''' allow at least ten entries.
    ''' </summary>
    Private Sub PassWordCheck()

        '**************************************
        '*****  プロダクトキー 登録  **********
        '**************************************

        'プロダクトキーの定義
        KEY_(0) = "<PRODUCT_KEY_0>"
        KEY_(1) = "<PRODUCT_KEY_1>"
        KEY_(2) = "<PRODUCT_KEY_2>"
        KEY_(3) = "<PRODUCT_KEY_3>"
        KEY_(4) = "<PRODUCT_KEY_4>"
        KEY_(5) = "<PRODUCT_KEY_5>"
        KEY_(6) = "<PRODUCT_KEY_6>"
        KEY_(7) = "<PRODUCT_KEY_7>"
        KEY_(8) = "<PRODUCT_KEY_8>"
        KEY_(9) = "<PRODUCT_KEY_9>"

    End Sub

    ''' <summary>
    ''' Runs for every menu instance, including each one ShowAgain creates. The title, screen size,
    ''' folders and registration values are therefore read again each time the menu reappears.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'タイトルの設定

        SAVEINI = Application.StartupPath & "\Setting.ini"

        ' FilenameDir holds the name from the last Named call, if any, so a re-created menu keeps
        ' the open project in its title.
        Me.Text = "ライナープレートの設計" & " (" & FilenameDir & ")"

        ' Full primary-screen bounds in pixels, taskbar included. This method only stores them.
        HPIC = Screen.PrimaryScreen.Bounds.Height    '' モニタの高さ
        WPIC = Screen.PrimaryScreen.Bounds.Width     '' モニタの幅

        '*******************************************
        'カレントドライブとフォルダを取得
        '*******************************************

        Drive = CurDir()(0)
        Folder = CurDir()
        ' APPATH is the executable's folder, not the current directory read just above, so
        ' savefile names the same working file however the program was started.
        APPATH = Application.StartupPath
        savefile = APPATH + "\" + "LINER1DAT.LIR"
        ' FreeFile returns the lowest file number not in use. The handlers share the one filenum
        ' variable, so it is fetched fresh before every FileOpen.
        filenum = FreeFile()

        ' Random mode with the default record length. FileOpen creates the file if it does not
        ' exist.
        FileOpen(filenum, savefile, OpenMode.Random, , )
        ' Records 835 to 837 carry the registration ID, login state and KARIPW. False reads the
        ' strings in variable-length form, the same form the save paths write with False, so both
        ' sides must keep that argument in step.
        FileGet(filenum, UserID, 835, False)           'ユーザー登録情報（１）：ＩＤナンバー
        FileGet(filenum, Login, 836)           'ユーザー登録情報（２）：ログイン状態
        FileGet(filenum, KARIPW, 837, False)
        FileClose(filenum)   'ファイルを閉じる

    End Sub

    Private Sub GroupBox101_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox101.Enter

    End Sub

    Private Sub GroupBox102_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox102.Enter

    End Sub

    ''' <summary>
    ''' Opens the first data input screen. Unlike buttons 102 to 107 it checks only NEWF, so it can
    ''' be reached right after New, while NEW2 is still 999.
    ''' </summary>
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        'データ入力画面(1ラインプレート）

        '2002.9.3
        '保存ファイルの作成確認

        If NEWF = 999 Then
            ' A MsgBox with only the Exclamation style shows an OK button alone, so Msg is always
            ' OK and the handler returns here whenever NEWF is exactly 999. Any other value,
            ' including the 999999 set by New, passes.
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", MsgBoxStyle.Exclamation, "保存ファイル作成・指定")
            If Msg = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        ' Setting the result to OK before hiding makes Form1_FormClosing skip the exit question
        ' for this instance. That handler acts only on a visible menu whose result is not OK.
        DialogResult = DialogResult.OK
        Me.Visible = False
        Dim form2 As New Form2()
        ' ShowDialog blocks until Form2 closes. ShowAgain then shows a new menu only for a result
        ' other than OK, and because that menu is modal too, this handler finishes only after it
        ' closes.
        form2.ShowDialog()
        ShowAgain(form2)
    End Sub

    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        'データ入力画面（形状・材料）
        '保存ファイルの作成確認

        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", MsgBoxStyle.Exclamation, "保存ファイル作成・指定")
            If Msg = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If


        ' New sets NEW2 to 999, and Open and Save As set it to 9999. These screens therefore open
        ' only after a project has been opened or saved under a name.
        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", MsgBoxStyle.Exclamation, "データ入力不足")
            If Msg = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        DialogResult = DialogResult.OK
        Me.Visible = False
        Dim Form3 As New Form3()
        Form3.ShowDialog()
        ShowAgain(Form3)

    End Sub

    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        'データ入力画面（地盤データ）

        '保存ファイルの作成確認

        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", MsgBoxStyle.Exclamation, "保存ファイル作成・指定")
            If Msg = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If


        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", MsgBoxStyle.Exclamation, "データ入力不足")
            If Msg = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        DialogResult = DialogResult.OK
        Me.Visible = False
        Dim Form4 As New Form4()
        Form4.ShowDialog()
        ShowAgain(Form4)
    End Sub

    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        ''データ入力（ライナープレート構造の設定）

        '保存ファイルの作成確認

        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", MsgBoxStyle.Exclamation, "保存ファイル作成・指定")
            If Msg = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If


        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", MsgBoxStyle.Exclamation, "データ入力不足")
            If Msg = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        '*****************************************
        '*****  形状のチェック  ******************
        '*****************************************

        filenum = FreeFile()
        ' Reloads D(0) from record 3, the record New and Save As fill from D(0). This handler does
        ' not test the value; it only refreshes D(0) before Form5 opens.
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, D(0), 3)
        FileClose(filenum)

        DialogResult = DialogResult.OK
        Me.Visible = False
        Dim Form5 As New Form5()
        Form5.ShowDialog()
        ShowAgain(Form5)

    End Sub

    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        ''データ入力（小判形支保材の設定）

        '保存ファイルの作成確認

        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", MsgBoxStyle.Exclamation, "保存ファイル作成・指定")
            If Msg = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", MsgBoxStyle.Exclamation, "データ入力不足")
            If Msg = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        '*****************************************
        '*****  形状のチェック  ******************
        '*****************************************

        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, D(0), 3)
        FileClose(filenum)

        ' D(0) values 1 and 2 end the click without a message, and the test comes before the menu
        ' is hidden, so the menu stays as it was. For example, D(0) = 3 opens Form6, while D(0) =
        ' 2 does nothing.
        If D(0) = 1 Then
            Exit Sub
        End If
        If D(0) = 2 Then
            Exit Sub
        End If

        DialogResult = DialogResult.OK
        Me.Visible = False
        Dim Form6 As New Form6()
        Form6.ShowDialog()
        ShowAgain(Form6)

    End Sub

    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        'ライナープレート構造計算

        '保存ファイルの作成確認

        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", MsgBoxStyle.Exclamation, "保存ファイル作成・指定")
            If Msg = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", MsgBoxStyle.Exclamation, "データ入力不足")
            If Msg = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        '*****************************************
        '*****  形状のチェック  ******************
        '*****************************************

        filenum = FreeFile()
        ' As in Button104, D(0) is only refreshed. Unlike Button107, this calculation screen opens
        ' whatever shape value record 3 holds.
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, D(0), 3)
        FileClose(filenum)

        DialogResult = DialogResult.OK
        Me.Visible = False
        Dim Form9 As New Form9()
        Form9.ShowDialog()
        ShowAgain(Form9)

    End Sub

    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click
        'ライナープレート構造計算（小判形）

        '保存ファイルの作成確認

        If NEWF = 999 Then
            Msg = MsgBox("保存ファイルの作成・指定が未入力です", MsgBoxStyle.Exclamation, "保存ファイル作成・指定")
            If Msg = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        If NEW2 = 999 Then
            Msg = MsgBox("基本データが未入力です", MsgBoxStyle.Exclamation, "データ入力不足")
            If Msg = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        '*****************************************
        '*****  形状のチェック  ******************
        '*****************************************

        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, D(0), 3)
        FileClose(filenum)

        ' Same shape test as Button105: values 1 and 2 return silently, before the menu is hidden.
        If D(0) = 1 Then
            Exit Sub
        End If
        If D(0) = 2 Then
            Exit Sub
        End If

        DialogResult = DialogResult.OK
        Me.Visible = False
        Dim Form10 As New Form10()
        Form10.ShowDialog()
        ShowAgain(Form10)


    End Sub

    Private Sub Button108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button108.Click
        ''印刷処理

        If NEWF = 999 Then
            ' Printing needs only a project file; NEW2 is not checked.
            Msg = MsgBox("印刷データがありません", MsgBoxStyle.Exclamation, "印刷データのファイルを指定")
            If Msg = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If

        ' A new print form is made on each click and shown modelessly, so the menu stays visible
        ' and usable and repeated clicks open several print forms. As an owned form it stays above
        ' the menu and is minimized and closed with it.
        Dim GOPRI As New GOPRI()
        Me.AddOwnedForm(GOPRI)
        GOPRI.Show()

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

    End Sub


    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        'ファイル新規作成
        ' ファイルを初期化し、入力モードに移行する
        ' ファイル名、フォルダ名を作成する
        TITLE = "LINERPLATE"
        ComName = ""

        ' Clears R(0) to R(2900) so every data record written below starts from zero. R must allow
        ' index 2900.
        For I = 0 To 2900
            R(I) = 0
        Next I

        ' This local dialog shadows the form's SaveFileDialog1 control of the same name.
        Dim SaveFileDialog1 As New System.Windows.Forms.SaveFileDialog()
        SaveFileDialog1.Filter = "data files (*.LIR)|*.LIR"

        ' Save the path the user specified.
        SaveFileDialog1.RestoreDirectory = True
        ' The dialog result is not checked. A cancelled dialog shows only as an empty FileName,
        ' which the If below tests.
        SaveFileDialog1.ShowDialog()

        ' When no name is chosen, no project file is written. The working file is still rewritten
        ' below with the cleared data, and the flags are still reset.
        If SaveFileDialog1.FileName = "" Then
        Else
            filenum = FreeFile()
            filename = SaveFileDialog1.FileName
            ' Named sets FilenameDir1 and FilenameDir from the chosen path and updates the title
            ' before any record is written, so record 2900 gets the new name.
            Named()

            FileOpen(filenum, filename, OpenMode.Random)

            FilePut(filenum, TITLE, 1) 'プロジェクトタイトルの保存
            FilePut(filenum, PONP, 2) 'PONPの保存

            ' R(0) to R(830) go to records 3 to 833, shifted by three past the title and PONP
            ' records. Records 834 to 837 are not written to the new project file.
            For I = 0 To 830
                J = I + 3
                FilePut(filenum, R(I), J) 'データの保存
            Next
            For I = 838 To 2897
                FilePut(filenum, R(I), I) 'データの保存
            Next

            FilePut(filenum, FilenameDir, 2900, False)

        End If

        FileClose(filenum)

        filenum = FreeFile()
        ' The working file is then reset from the same cleared arrays, so later reads of it, such
        ' as the buttons' D(0) check, see the new project's values.
        FileOpen(filenum, savefile, OpenMode.Random)

        FilePut(filenum, TITLE, 1) 'プロジェクトタイトルの保存
        FilePut(filenum, PONP, 2) 'PONPの保存

        ' R(I) and D(I) both go to record I+3, and the D write comes second. Records 3 to 49
        ' therefore end up holding D(0) to D(46); for example, record 23 takes D(20).
        For I = 0 To 46
            J = I + 3
            FilePut(filenum, R(I), J) 'データの保存
            FilePut(filenum, D(I), J) 'データの保存
        Next
        ' The chosen path goes to both 834 and 2898. FileS later copies the working file to the
        ' path it reads from 2898.
        FilePut(filenum, filename, 834, False)       'ファイル名称
        FilePut(filenum, UserID, 835, False)       'ユーザー登録情報（１）：ＩＤナンバー
        FilePut(filenum, Login, 836)       'ユーザー登録情報（２）：ログイン状態
        FilePut(filenum, KARIPW, 837, False)
        FilePut(filenum, filename, 2898, False)       'ファイル名称
        FilePut(filenum, FilenameDir1, 2899, False)       'ファイル名称
        FilePut(filenum, FilenameDir, 2900, False)       'ファイル名称

        ' DATA resets the material constants and the L and SX tables after the loop above wrote D.
        ' The three puts that follow therefore rewrite records 23, 26 and 27 with the values DATA
        ' has just set in D(20), D(23) and D(24).
        DATA()

        'プレート材質の保存
        FilePut(filenum, D(20), 23)
        FilePut(filenum, D(23), 26)
        FilePut(filenum, D(24), 27)
        'プレート機械的性質 IYB
        J = 50
        For I = 0 To 10
            FilePut(filenum, L(I, 0), J)
            FilePut(filenum, L(I, 1), J + 1)
            FilePut(filenum, L(I, 2), J + 2)
            J = J + 3
        Next
        '最大圧縮力 IX
        J = 1590
        For I = 0 To 15
            For I1 = 0 To 11
                FilePut(filenum, SX(I, I1), J + I1)
            Next
            J = J + 12
        Next


        FileClose(filenum)

        ' After New, NEWF is no longer 999, so Button101, printing and the exit question are
        ' available. NEW1 to NEW7 at 999 keep buttons 102 to 107 refused until Open or Save As.
        NEWF = 999999
        NEW1 = 999
        NEW2 = 999
        NEW3 = 999
        NEW4 = 999
        NEW5 = 999
        NEW6 = 999
        NEW7 = 999

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        '既設ファイルを開く

        OpenFileDialog1.Filter = "ファイル (*.LIR)|*.LIR"
        ' Cancelling returns before the flags at Last are touched, so the project state stays as
        ' it was.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        If OpenFileDialog1.FileName = "" Then
        Else

            Try

                filenum = FreeFile() 'ファイル番号の取得
                filename = OpenFileDialog1.FileName
                MsgBox("OPEN コピー元" + filename + vbLf + "コピー先" + savefile)
                ' Named runs before the file is opened, so the title and name variables change
                ' even if the read below fails.
                Named()

                MsgBox("開くファイル名" + FilenameDir1)

                ' The chosen project file is opened for reading and writing, and the puts below
                ' change it on disk before anything is read.
                FileOpen(filenum, filename, OpenMode.Random)

                BSE1 = "ファイル (*.LIR)|*.LIR"
                BSE2 = BSE1
                ' The names are written first, so the gets below read back the values just
                ' written. FilenameDir, FilenameDir1 and filename therefore end up derived from
                ' the chosen path, not from what the file held.
                FilePut(filenum, FilenameDir, 2900, False)       'ファイル名称
                FilePut(filenum, FilenameDir1, 2899, False)       'ファイル名称
                FilePut(filenum, filename, 2898, False)       'ファイル名称
                FilePut(filenum, filename, 834, False)       'ファイル名称
                ' The registration values of this machine go with the copy into the working file.
                FilePut(filenum, UserID, 835, False)
                FilePut(filenum, Login, 836)
                FilePut(filenum, KARIPW, 837, False)

                MsgBox("書き込みファイル名" + filename)

                ' TITLE and PONP are the first values taken from the file that were not just
                ' written into it.
                FileGet(filenum, TITLE, 1, False) 'プロジェクト名の読み込み
                FileGet(filenum, PONP, 2, False) 'PONPの読み込み
                FileGet(filenum, filename, 834, False)       'ファイル名称
                FileGet(filenum, UserID, 835, False)       'ユーザー登録情報（１）：ＩＤナンバー
                FileGet(filenum, Login, 836)       'ユーザー登録情報（２）：ログイン状態
                FileGet(filenum, KARIPW, 837, False)
                FileGet(filenum, FilenameDir, 2900, False)       'ファイル名称
                FileGet(filenum, FilenameDir1, 2899, False)       'ファイル名称
                FileGet(filenum, filename, 2898, False)       'ファイル名称

                '基本データ
                For I = 0 To 46
                    ' D(0) to D(46) come from records 3 to 49, the range New and Save As fill from
                    ' D.
                    J = I + 3
                    FileGet(filenum, D(I), J) 'データの読み込み
                Next

                'プレート機械的性質 IYB
                J = 50
                For I = 0 To 10
                    FileGet(filenum, L(I, 0), J)
                    FileGet(filenum, L(I, 1), J + 1)
                    FileGet(filenum, L(I, 2), J + 2)
                    J = J + 3
                Next
                '最大圧縮力 IX
                J = 1590
                For I = 0 To 15
                    For I1 = 0 To 11
                        FileGet(filenum, SX(I, I1), J + I1)
                    Next
                    J = J + 12
                Next

                '支保材種類
                DATA()

                '鋼矢板データ
                J = 110
                For I = 0 To 9
                    For I1 = 0 To 9
                        FileGet(filenum, DT(I, I1), J + I1)
                    Next
                    J = J + 10
                Next
                'トレーニング数
                J = 220
                ' HS(0) to HS(9) are at records 220 to 229.
                For I = 0 To 9
                    FileGet(filenum, HS(I), J + I)
                Next

                '設計ひずみ

                J = 240
                For I = 0 To 9
                    For I1 = 0 To 19
                        FileGet(filenum, H(I, I1), J + I1)
                    Next
                    J = J + 20
                Next

                '断面積

                J = 440
                ' SL has 10 rows of 35, records 440 to 789.
                For I = 0 To 9
                    For I1 = 0 To 34
                        FileGet(filenum, SL(I, I1), J + I1)
                    Next
                    J = J + 35
                Next

                '切梁の種類

                J = 840
                For I = 0 To 9
                    FileGet(filenum, SN(I), J + I)
                Next

                '切梁断面積
                J = 850
                ' SB takes eleven records, 850 to 860, and HARANO follows at 862 to 867.
                For I = 0 To 10
                    FileGet(filenum, SB(I), J + I)
                Next

                '層番号
                J = 862
                For I = 0 To 5
                    FileGet(filenum, HARANO(I), J + I)

                Next

                '腹起し断面寸法

                J = 870
                ' AIZ has 10 rows of 20, records 870 to 1069.
                For I = 0 To 9
                    For I1 = 0 To 19
                        FileGet(filenum, AIZ(I, I1), J + I1)
                    Next
                    J = J + 20
                Next

                '腹起し断面積

                J = 1080
                ' MN has 10 rows of 50, records 1080 to 1579, ending ten records before the SX
                ' block at 1590.
                For I = 0 To 9
                    For I1 = 0 To 49
                        FileGet(filenum, MN(I, I1), J + I1)
                    Next
                    J = J + 50
                Next

                'PONP篇の切梁断面積

                J = 1790
                ' KIRI takes records 1790 to 1889, after the SX block that ends at 1781.
                For I = 0 To 9
                    For I1 = 0 To 9
                        FileGet(filenum, KIRI(I, I1), J + I1)
                    Next
                    J = J + 10
                Next

                '"設定切梁座屈長"

                J = 1900
                For I = 0 To 14
                    FileGet(filenum, TATE(I), J + I)
                Next

                '"座屈長データ"

                J = 1915
                ' LB has 10 rows of 4, records 1915 to 1954.
                For I = 0 To 9
                    For I1 = 0 To 3
                        FileGet(filenum, LB(I, I1), J + I1)
                    Next
                    J = J + 4
                Next

                '支保工規格
                J = 1960
                ' SIHO has 12 rows of 71, so it runs from 1960 to 2811 (1960 + 11*71 + 70).
                For I = 0 To 11
                    For I1 = 0 To 70
                        FileGet(filenum, SIHO(I, I1), J + I1)
                    Next
                    J = J + 71
                Next

                ' LAB has 4 rows of 10, records 2820 to 2859. FileA writes this range only through
                ' R, not from LAB.
                J = 2820
                For I = 0 To 3
                    For I1 = 0 To 9
                        FileGet(filenum, LAB(I, I1), J + I1)
                    Next
                    J = J + 10
                Next

                'ばねB及びA'の値

                J = 2857
                ' RA has 10 rows of 4, records 2857 to 2896, the last block before the name
                ' records at 2898 to 2900.
                For I = 0 To 9
                    For I1 = 0 To 3
                        FileGet(filenum, RA(I, I1), J + I1)
                    Next
                    J = J + 4
                Next

                FileClose(filenum)
                ' The working file becomes a copy of the project, names included.
                FileCopy(filename, savefile)

            Catch

                'メッセージの表示
                DAT1 = DAT1 & CHP & " = " & ErrorToString() & ControlChars.CrLf
                ' Each failure appends CHP and the error text to what DAT1 already holds, so the
                ' message grows across failures.
                MsgBox(DAT1, , "エラー関数")

                MsgBox("ファイルのオープンに失敗しました。" + vbCrLf + "データの種類違いかデータ数の不足です。", MsgBoxStyle.Exclamation)

                ' GoTo Last leaves the Catch, and the Finally block still closes the file first.
                ' Arrays filled before the failure keep their new values, and the chosen file
                ' keeps the names and registration already written into it.
                GoTo Last

            Finally
                FileClose(filenum)
            End Try
        End If
' Execution reaches here after a successful read and after a failed read. In both cases the flags
' are set to values other than 999.
Last:
        NEWF = 99999
        NEW1 = 9999
        NEW2 = 9999
        NEW3 = 9999
        NEW4 = 9999
        NEW5 = 9999
        NEW6 = 9999
        NEW7 = 9999


    End Sub
    ''' <summary>
    ''' FileClose with no arguments closes every file opened through FileOpen. The project and the
    ''' flags are left as they are.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        '閉じる
        '**** ファイルを閉じる	****
        FileClose()

    End Sub
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        '上書き保存
        FileS()

        ' NEWF becomes 9999 even when FileS was cancelled at either of its questions.
        NEWF = 9999

    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        '名前をつけて保存

        FileA()  '' ファイル名称指定（名前を付けて保存）

        ' These values are set whether or not a name was chosen in FileA, so afterwards NEW2 no
        ' longer keeps the input screens closed.
        NEWF = 9999999

        NEW1 = 9999
        NEW2 = 9999
        NEW3 = 9999
        NEW4 = 9999
        NEW5 = 9999
        NEW6 = 9999
        NEW7 = 9999

    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'ページ設定

        Try
            ' Any exception from the dialog is shown as a message instead of leaving the handler.
            PageSetupDialog1.PageSettings = Prisetting
            PageSetupDialog1.ShowDialog()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try


    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        '印刷
        '印刷作業領域

        If NEWF = 999 Then

            Msg = MsgBox("印刷データがありません", MsgBoxStyle.Exclamation, "印刷データのファイルを指定")
            If Msg = MsgBoxResult.Ok Then

                Exit Sub

            End If

        End If

        ' The report shows itself as it builds its first page, so it opens beside the menu as the
        ' 印刷 button opens it.
        Dim Prnt As New GOPRI()
        Me.AddOwnedForm(Prnt)
        Prnt.Show()

    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        '終了

        If NEWF = 999 Then
            End
        End If

        ' With NEWF at 999 the program has already ended above, with no question. Yes saves
        ' through FileS and then ends, No ends without saving, and Cancel returns so the program
        ' keeps running. FileS asks its own questions, so cancelling there still leads to End.
        Msg = MsgBox("終了時上書き保存しますか" + vbCrLf + filename, MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "終了時ファイル保存の確認")
        If Msg = MsgBoxResult.Yes Then
            FileS()
        ElseIf Msg = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        End

    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk

    End Sub

    ''' <summary>
    ''' A screen left without its OK or back path (closed from its title bar) returns to a new
    ''' menu, as its OK path does.
    ''' </summary>
    Private Sub ShowAgain(ByVal screen As Form)
        ' A screen that closes with OK gets no new menu from here, and this menu stays hidden.
        ' Otherwise the new menu is shown modally, so the caller waits until it closes as well.
        If screen.DialogResult <> DialogResult.OK Then
            Me.Visible = False
            Dim menu As New Form1()
            menu.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The menu closed from its title bar ends the program as 終了 does; cancelling its question
    ''' keeps the menu.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' A menu hidden for another screen, or one that set OK before hiding, closes without the
        ' question. MenuItem14_Click returns only when Cancel was chosen, so setting e.Cancel
        ' afterwards keeps the menu open in that case.
        If e.CloseReason = CloseReason.UserClosing AndAlso DialogResult <> DialogResult.OK AndAlso Me.Visible Then
            MenuItem14_Click(sender, e)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Reads the current directory's drive letter and full path, the same two steps Form1_Load
    ''' performs.
    ''' </summary>
    Private Sub CurDrv()
        Drive = CurDir()(0)
        Folder = CurDir()
    End Sub

    Private Sub FileS()
        'ファイル上書き保存

        Msg = MsgBox("上書き保存しますか" + vbCrLf + filename, MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "上書き保存の確認")
        ' Cancel at either question leaves both files unchanged.
        If Msg = MsgBoxResult.Cancel Then

        Else

            '*****************************************************
            filenum = FreeFile() 'ファイル番号の取得
            ' filename is set from the open dialog here, but the read from record 2898 below
            ' replaces it. The copy target is therefore the path stored by New, Open or Save As.
            filename = OpenFileDialog1.FileName
            FilenameDir1 = System.IO.Path.GetFileName(filename)

            filenum = FreeFile() 'ファイル番号の取得
            FileOpen(filenum, savefile, OpenMode.Random)
            FileGet(filenum, filename, 2898, False) 'ファイル名称の読み込み
            FileClose(filenum)

            Dim Source As String = savefile
            Dim Destination As String = filename

            Msg = MsgBox("コピー元：" & Source + vbCrLf + "上書き保存先：" & Destination, MsgBoxStyle.OkCancel)
            If Msg = MsgBoxResult.Cancel Then
            Else

                ' Copying the whole working file carries every record into the project file,
                ' registration at 835 to 837 included, and overwrites what was there.
                System.IO.File.Copy(Source, Destination, True)

                MsgBox("上書き保存先：" & Destination & "にコピーしました。")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets OK and hides the menu as the screen buttons do, then opens LoginForm1 modally. The
    ''' local name Form1 refers to that login form, not to this class.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DialogResult = DialogResult.OK
        Me.Visible = False
        Dim Form1 As New LoginForm1()
        Form1.ShowDialog()
        ShowAgain(Form1)
    End Sub
    Private Sub Form1_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub FileA()

        'ファイル名称設定して保存する

        DATA()

        '***** 計算条件のデータのセーブ処理*****************
        '***************************************************

        filenum = FreeFile() 'ファイル番号の取得
        ' DATA has already reset D(20), D(23), D(24), L and SX before this read. The saved file
        ' therefore gets the built-in values of those entries, written from memory below.
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, TITLE, 1, False) 'プロジェクト名の読み込み
        FileGet(filenum, PONP, 2, False) 'PONPの読み込み

        I = 0
        J = 3

        '基本データ
        For I = 3 To 833
            ' R(I) receives record I, as it does from record 838 onward.
            FileGet(filenum, R(I), I) 'データの読み込み
        Next

        ' The registration values are read into memory, but FileA does not write records 834 to
        ' 837 to the new file.
        FileGet(filenum, UserID, 835, False)       'ユーザー登録情報（１）：ＩＤナンバー
        FileGet(filenum, Login, 836)       'ユーザー登録情報（２）：ログイン状態
        FileGet(filenum, KARIPW, 837, False)

        ' R(838) to R(2899) mirror records 838 to 2899, and record 2900 goes to FilenameDir
        ' instead.
        For I = 838 To 2899
            FileGet(filenum, R(I), I) 'データの読み込み
        Next

        FileGet(filenum, FilenameDir, 2900, False)       'ファイル名称
        FileClose(filenum)

        CurDrive = CurDir()(0)   'カレントのドライブを取得
        CurFolder = CurDir()   '現在のフォルダ名を取得

        Dim SaveFileDialog1 As New System.Windows.Forms.SaveFileDialog()
        SaveFileDialog1.Filter = "data files (*.LIR)|*.LIR"

        ' Save the path the user specified.
        SaveFileDialog1.RestoreDirectory = True
        ' As in New, a cancelled dialog shows only as an empty FileName. In that case nothing is
        ' written, and the working file keeps its old names.
        SaveFileDialog1.ShowDialog()

        If SaveFileDialog1.FileName = "" Then
        Else
            filenum = FreeFile()
            filename = SaveFileDialog1.FileName
            ' Named recomputes FilenameDir from the new path and replaces the value read from
            ' record 2900, so the new file and the working file both get the new name.
            Named()

            FileOpen(filenum, filename, OpenMode.Random)

            FilePut(filenum, TITLE, 1) 'プロジェクトタイトルの保存
            FilePut(filenum, PONP, 2) 'PONPの保存

            I = 0
            J = 3
            '基本データ
            For I = 3 To 833
                ' Copying R first carries over every working-file record that no table below
                ' rewrites, for example LAB's records 2820 to 2856. The table writes that follow
                ' replace the ranges they cover with the arrays in memory.
                FilePut(filenum, R(I), I) 'データの保存
            Next

            For I = 838 To 2897
                FilePut(filenum, R(I), I) 'データの保存
            Next

            FilePut(filenum, FilenameDir1, 2899, False)       'ファイル名称
            FilePut(filenum, FilenameDir, 2900, False)       'ファイル名称

            I = 0
            J = 3

            '基本データ(数字と名称）
            For I = 0 To 46
                ' D(I) is written after R(I), so records 3 to 49 end up holding D(0) to D(46), as
                ' in New.
                J = I + 3
                FilePut(filenum, R(I), J) 'データの保存
                FilePut(filenum, D(I), J) 'データの保存
            Next

            ' D2 keeps a copy of D(2) in its own variable. This method does not read it again.
            D2 = D(2)


            'プレート機械的性質 IYB
            J = 50
            For I = 0 To 10
                FilePut(filenum, L(I, 0), J)
                FilePut(filenum, L(I, 1), J + 1)
                FilePut(filenum, L(I, 2), J + 2)
                J = J + 3
            Next

            '鋼矢板データ
            J = 110
            For I = 0 To 9
                For I1 = 0 To 9
                    FilePut(filenum, DT(I, I1), J + I1)
                Next
                J = J + 10
            Next
            'トレーニング数
            For I = 0 To 9
                J = 220 + I
                FilePut(filenum, HS(I), J)
            Next
            '設計ひずみ

            J = 240
            For I = 0 To 9
                For I1 = 0 To 19
                    FilePut(filenum, H(I, I1), J + I1)
                Next
                J = J + 20
            Next
            '断面積

            J = 440
            For I = 0 To 9
                For I1 = 0 To 34
                    FilePut(filenum, SL(I, I1), J + I1)
                Next
                J = J + 35
            Next
            '切梁の種類

            J = 840
            For I = 0 To 9
                FilePut(filenum, SN(I), J + I)
            Next
            '切梁断面積
            J = 850
            For I = 0 To 10
                FilePut(filenum, SB(I), J + I)
            Next
            '層番号
            J = 862
            For I = 0 To 5
                FilePut(filenum, HARANO(I), J + I)
            Next
            '腹起し断面寸法

            J = 870
            For I = 0 To 9
                For I1 = 0 To 19
                    FilePut(filenum, AIZ(I, I1), J + I1)
                Next
                J = J + 20
            Next

            '腹起し断面積

            J = 1080
            For I = 0 To 9
                For I1 = 0 To 49
                    FilePut(filenum, MN(I, I1), J + I1)
                Next
                J = J + 50
            Next

            '最大圧縮力 IX

            J = 1590
            For I = 0 To 15
                For I1 = 0 To 11
                    FilePut(filenum, SX(I, I1), J + I1)
                Next
                J = J + 12
            Next

            'PONP篇の切梁断面積

            J = 1790
            For I = 0 To 9
                For I1 = 0 To 9
                    FilePut(filenum, KIRI(I, I1), J + I1)
                Next
                J = J + 10
            Next
            '"設定切梁座屈長"

            J = 1900
            For I = 0 To 14
                FilePut(filenum, TATE(I), J + I)
            Next

            '"座屈長データ"

            J = 1915
            For I = 0 To 9
                For I1 = 0 To 3
                    FilePut(filenum, LB(I, I1), J + I1)
                Next
                J = J + 4
            Next

            '支保工規格

            J = 1960
            For I = 0 To 11
                For I1 = 0 To 70
                    FilePut(filenum, SIHO(I, I1), J + I1)
                Next
                J = J + 71
            Next

            'ばねB及びA'の値

            J = 2857
            For I = 0 To 9
                For I1 = 0 To 3
                    FilePut(filenum, RA(I, I1), J + I1)
                Next
                J = J + 4
            Next

            FileClose(filenum)

            ' The new file becomes the open project: 上書き保存 copies to the path in record 2898.
            filenum = FreeFile()
            FileOpen(filenum, savefile, OpenMode.Random)
            FilePut(filenum, filename, 834, False)       'ファイル名称
            FilePut(filenum, filename, 2898, False)       'ファイル名称
            FilePut(filenum, FilenameDir1, 2899, False)       'ファイル名称
            FilePut(filenum, FilenameDir, 2900, False)       'ファイル名称
            FileClose(filenum)
        End If
    End Sub

    ''' <summary>
    ''' The chosen project file's name goes into the name variables and the title (Open, New, Save As).
    ''' </summary>
    Private Sub Named()
        FilenameDir1 = System.IO.Path.GetFileName(filename)
        ' TrimEnd drops trailing characters from the set '.', 'L', 'I', 'R' until it meets another
        ' character, so 'PIT.LIR' gives 'PIT'. The next line then drops trailing spaces, while
        ' FilenameDir1 keeps the full name with its extension.
        FilenameDir2 = FilenameDir1.TrimEnd(".", "L", "I", "R")
        FilenameDir = FilenameDir2.TrimEnd(" ")

        Me.Text = "ライナープレートの設計" & " (" & FilenameDir & ")"
    End Sub
    '2003.2.10

    Private Sub Filen()
        ' Builds DirName by adding .LIR to the typed name and shows it for confirmation. A blank
        ' answer only shows a warning and leaves DirName as it was.
        filename = InputBox("ファイル名を入力してください")

        If filename = "" Then
            MsgBox("ファイル名が入力されていません", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            DirName = filename & ".LIR"
            Msg = MsgBox("ファイル名は" + DirName + "です", MsgBoxStyle.OkOnly, "ファイル名の確認")
        End If

    End Sub
    ''' <summary>
    ''' Folder takes the typed text before it is checked, even when blank. The confirmation answer
    ''' is only kept in Msg.
    ''' </summary>
    Private Sub Fold()
        'フォルダ名の入力とフォルダの作成

        Folder = InputBox("フォルダ名を入力してください")

        If Folder = "" Then
            MsgBox("フォルダ名が入力されていません", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            Msg = MsgBox("フォルダ名は" + Folder + "です", MsgBoxStyle.OkCancel, "フォルダ名の確認")
        End If

    End Sub

    Private Sub Save()
        'ダイアログボックスの表示

        Dim SaveFileDialog1 As New System.Windows.Forms.SaveFileDialog()
        SaveFileDialog1.Filter = "data files (*.LIR)|*.LIR"

        ''Save the path the user specified.

        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        'ユーザー登録情報

        Me.Visible = False
        Dim Form16 As New Form16()
        Form16.ShowDialog()
        ShowAgain(Form16)
        ' Unlike the screen buttons, this handler does not set the menu's result to OK before
        ' hiding it. MFO9 is set only after Form16 closes and, when ShowAgain opened a new menu,
        ' after that menu closes too.
        MFO9 = True

    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        'バージョン情報

        Me.Visible = False
        Dim Form17 As New Form17()
        Form17.ShowDialog()
        ShowAgain(Form17)
        ' As with MFO9, MFO8 is set only after Form17 and any menu opened by ShowAgain have
        ' closed.
        MFO8 = True

    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        'ヘルプ

        Dim myProcess As New System.Diagnostics.ProcessStartInfo 'システムに登録されているアプリケー
        'ションを呼び出す

        HELPPATH = Application.StartupPath & "\LINER1HELP.PDF"

        myProcess.FileName = HELPPATH  '開くファイル名
        ' UseShellExecute lets the system open the PDF with its associated viewer. A missing
        ' association or file raises Win32Exception, which the Catch below handles.
        myProcess.UseShellExecute = True
        Try
            System.Diagnostics.Process.Start(myProcess)
        Catch ex As System.ComponentModel.Win32Exception
            ' Mono はファイルを関連付けで開けないので xdg-open に渡す
            System.Diagnostics.Process.Start("xdg-open", """" & HELPPATH.Replace("\", "/") & """")
        End Try

    End Sub

    Private Sub Process1_Exited(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Process1.Exited

    End Sub

    Private Sub Label105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Creates the print form on first use and again after it has been closed and disposed, so
    ''' callers always get a live GOPRI. The print button and menu in this class make their own
    ''' instances instead.
    ''' </summary>
    Public Shared ReadOnly Property Instance() As GOPRI
        Get
            If _instance Is Nothing OrElse _instance.IsDisposed = True Then
                _instance = New GOPRI()
            End If

            Return _instance
        End Get
    End Property


    ''' <summary>
    ''' Every call overwrites D(20), D(23), D(24), all 11 rows of L, all 16 rows of SX and DB(1) to
    ''' DB(13) with fixed values, replacing whatever was loaded or edited. New, Open and Save As
    ''' each call it at a different point in their read or write sequence, which decides whether
    ''' file or built-in values win.
    ''' </summary>
    Private Sub DATA()

        'プレートの材料定数の設定
        '(E)
        D(20) = 0.2 * 10 ^ 6
        'PONP
        D(23) = 140.0
        D(24) = 140.0

        'IYB(4,11)
        'PBVより
        'Z,MX,QX
        L(0, 0) = 3976
        ' 10 ^ 6 is evaluated as Double, so for example 1.41 * 10 ^ 6 stores 1410000.
        L(0, 1) = 1.41 * 10 ^ 6
        L(0, 2) = 45980

        L(1, 0) = 4712
        L(1, 1) = 1.676 * 10 ^ 6
        L(1, 2) = 54300

        L(2, 0) = 5886
        L(2, 1) = 2.104 * 10 ^ 6
        L(2, 2) = 67500

        L(3, 0) = 6622
        L(3, 1) = 2.374 * 10 ^ 6
        L(3, 2) = 75700

        L(4, 0) = 7790
        L(4, 1) = 2.808 * 10 ^ 6
        L(4, 2) = 88700

        L(5, 0) = 8820
        L(5, 1) = 3.194 * 10 ^ 6
        L(5, 2) = 100100

        L(6, 0) = 10290
        L(6, 1) = 3.752 * 10 ^ 6
        L(6, 2) = 116200

        '小判形の導入
        'diskmark1-8 追加 20110121 
        L(7, 0) = 5972
        L(7, 1) = 8.12 * 10 ^ 6
        L(7, 2) = 153000

        L(8, 0) = 1.1 * 10 ^ 4
        L(8, 1) = 1.49 * 10 ^ 7
        L(8, 2) = 272000

        L(9, 0) = 7819
        L(9, 1) = 0.217 * 10 ^ 8
        L(9, 2) = 237000

        L(10, 0) = 11730
        L(10, 1) = 0.326 * 10 ^ 8
        L(10, 2) = 356000

        '最大圧縮力IX
        SX(0, 0) = 2159
        ' SX has twelve columns per row and rows 0 to 15, matching the 192 records from 1590 that
        ' the save and open code move.
        SX(0, 1) = 3.78 * 10 ^ 6
        SX(0, 2) = 1.34 * 10 ^ 6
        SX(0, 3) = 75600.0
        SX(0, 4) = 26700.0
        SX(0, 5) = 41.8
        SX(0, 6) = 24.9
        SX(0, 7) = 100.0
        SX(0, 8) = 100.0
        SX(0, 9) = 8.0
        SX(0, 10) = 6.0
        SX(0, 11) = 504.0

        SX(1, 0) = 3000
        SX(1, 1) = 8.39 * 10 ^ 6
        SX(1, 2) = 2.93 * 10 ^ 6
        SX(1, 3) = 134.0 * 10 ^ 3
        SX(1, 4) = 46.9 * 10 ^ 3
        SX(1, 5) = 52.9
        SX(1, 6) = 31.3
        SX(1, 7) = 125
        SX(1, 8) = 125
        SX(1, 9) = 9
        SX(1, 10) = 6.5
        SX(1, 11) = 695.5

        SX(2, 0) = 3965
        SX(2, 1) = 1.62 * 10 ^ 7
        SX(2, 2) = 5.63 * 10 ^ 6
        SX(2, 3) = 216.0 * 10 ^ 3
        SX(2, 4) = 75.1 * 10 ^ 3
        SX(2, 5) = 64.4
        SX(2, 6) = 37.7
        SX(2, 7) = 150
        SX(2, 8) = 150
        SX(2, 9) = 10
        SX(2, 10) = 7
        SX(2, 11) = 910

        SX(3, 0) = 5142
        SX(3, 1) = 2.9000000000000000 * 10 ^ 7
        SX(3, 2) = 9.84 * 10 ^ 6
        SX(3, 3) = 331.0 * 10 ^ 3
        SX(3, 4) = 112 * 10 ^ 3
        SX(3, 5) = 75.0
        SX(3, 6) = 43.7
        SX(3, 7) = 175
        SX(3, 8) = 175
        SX(3, 9) = 11
        SX(3, 10) = 7.5
        SX(3, 11) = 1147.5

        SX(4, 0) = 6353
        SX(4, 1) = 4.72 * 10 ^ 7
        SX(4, 2) = 1.6 * 10 ^ 7
        SX(4, 3) = 472 * 10 ^ 3
        SX(4, 4) = 160 * 10 ^ 3
        SX(4, 5) = 86.2
        SX(4, 6) = 50.2
        SX(4, 7) = 200
        SX(4, 8) = 200
        SX(4, 9) = 12
        SX(4, 10) = 8
        SX(4, 11) = 1408

        SX(5, 0) = 9143
        SX(5, 1) = 1.07 * 10 ^ 8
        SX(5, 2) = 3.65 * 10 ^ 7
        SX(5, 3) = 860 * 10 ^ 3
        SX(5, 4) = 292 * 10 ^ 3
        SX(5, 5) = 108
        SX(5, 6) = 63.2
        SX(5, 7) = 250
        SX(5, 8) = 250
        SX(5, 9) = 14
        SX(5, 10) = 9
        SX(5, 11) = 1998

        SX(6, 0) = 11840
        SX(6, 1) = 2.02 * 10 ^ 8
        SX(6, 2) = 6.75 * 10 ^ 7
        SX(6, 3) = 1.35 * 10 ^ 6
        SX(6, 4) = 450.0 * 10 ^ 3
        SX(6, 5) = 131
        SX(6, 6) = 75.5
        SX(6, 7) = 300
        SX(6, 8) = 300
        SX(6, 9) = 15
        SX(6, 10) = 10
        SX(6, 11) = 2700

        SX(7, 0) = 17190
        SX(7, 1) = 3.98 * 10 ^ 8
        SX(7, 2) = 1.36 * 10 ^ 8
        SX(7, 3) = 2.28 * 10 ^ 6
        SX(7, 4) = 776.0 * 10 ^ 3
        SX(7, 5) = 152
        SX(7, 6) = 88.9
        SX(7, 7) = 350
        SX(7, 8) = 350
        SX(7, 9) = 19
        SX(7, 10) = 12
        SX(7, 11) = 3744

        SX(8, 0) = 21870
        SX(8, 1) = 6.66 * 10 ^ 8
        SX(8, 2) = 2.24 * 10 ^ 8
        SX(8, 3) = 3.33 * 10 ^ 6
        SX(8, 4) = 1.12 * 10 ^ 6
        SX(8, 5) = 175.0
        SX(8, 6) = 101
        SX(8, 7) = 400
        SX(8, 8) = 400
        SX(8, 9) = 21
        SX(8, 10) = 13
        SX(8, 11) = 4654

        SX(9, 0) = 5163
        SX(9, 1) = 3.66 * 10 ^ 7
        SX(9, 2) = 9.19 * 10 ^ 6
        SX(9, 3) = 366 * 10 ^ 3
        SX(9, 4) = 92 * 10 ^ 3
        SX(9, 5) = 84.3
        SX(9, 6) = 42.2
        SX(9, 7) = 200
        SX(9, 8) = 200
        SX(9, 9) = 12
        SX(9, 10) = 8
        SX(9, 11) = 1408

        SX(10, 0) = 7818
        SX(10, 1) = 8.85 * 10 ^ 7
        SX(10, 2) = 2.86 * 10 ^ 7
        SX(10, 3) = 708 * 10 ^ 3
        SX(10, 4) = 229 * 10 ^ 3
        SX(10, 5) = 106
        SX(10, 6) = 60.5
        SX(10, 7) = 250
        SX(10, 8) = 250
        SX(10, 9) = 14
        SX(10, 10) = 9
        SX(10, 11) = 1998

        SX(11, 0) = 10480
        SX(11, 1) = 1.73 * 10 ^ 8
        SX(11, 2) = 5.9 * 10 ^ 7
        SX(11, 3) = 1.15 * 10 ^ 6
        SX(11, 4) = 394.0 * 10 ^ 3
        SX(11, 5) = 129
        SX(11, 6) = 75.1
        SX(11, 7) = 300
        SX(11, 8) = 300
        SX(11, 9) = 15
        SX(11, 10) = 10
        SX(11, 11) = 2700

        SX(12, 0) = 15490
        SX(12, 1) = 3.5 * 10 ^ 8
        SX(12, 2) = 1.25 * 10 ^ 8
        SX(12, 3) = 2.0 * 10 ^ 6
        SX(12, 4) = 716.0 * 10 ^ 3
        SX(12, 5) = 151
        SX(12, 6) = 89.9
        SX(12, 7) = 350
        SX(12, 8) = 350
        SX(12, 9) = 19
        SX(12, 10) = 12
        SX(12, 11) = 3744

        SX(13, 0) = 19770
        SX(13, 1) = 5.9 * 10 ^ 8
        SX(13, 2) = 2.03 * 10 ^ 8
        SX(13, 3) = 2.95 * 10 ^ 6
        SX(13, 4) = 1.01 * 10 ^ 6
        SX(13, 5) = 173
        SX(13, 6) = 101
        SX(13, 7) = 400
        SX(13, 8) = 400
        SX(13, 9) = 21
        SX(13, 10) = 13
        SX(13, 11) = 4654

        SX(14, 0) = 33080
        SX(14, 1) = 1.42 * 10 ^ 9
        SX(14, 2) = 4.53 * 10 ^ 8
        SX(14, 3) = 5.67 * 10 ^ 6
        SX(14, 4) = 1.81 * 10 ^ 6
        SX(14, 5) = 207
        SX(14, 6) = 117
        SX(14, 7) = 500
        SX(14, 8) = 500
        SX(14, 9) = 25
        SX(14, 10) = 25
        SX(14, 11) = 11250

        SX(15, 0) = 33130
        SX(15, 1) = 1.4300000000000000 * 10 ^ 9
        SX(15, 2) = 4.202 * 10 ^ 8
        SX(15, 3) = 5.7 * 10 ^ 6
        SX(15, 4) = 1.78 * 10 ^ 6
        SX(15, 5) = 208
        SX(15, 6) = 113
        SX(15, 7) = 475
        SX(15, 8) = 502
        SX(15, 9) = 25
        SX(15, 10) = 25
        SX(15, 11) = 11300

        'ばねB及びA'の値
        DB(1) = 31.67
        ' DB is filled from index 1 to 13; DB(0) is not set here.
        DB(2) = 71.33
        DB(3) = 126.70
        DB(4) = 198.6
        DB(5) = 286.5
        DB(6) = 387.1
        DB(7) = 506.7
        DB(8) = 642.4
        DB(9) = 794.2
        DB(10) = 956.6
        DB(11) = 1140
        DB(12) = 1340
        DB(13) = 2027

    End Sub

    '2003.1.12
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' 61536 is &HF060 and 274 is &H112, the Win32 values of SC_CLOSE and WM_SYSCOMMAND. The
        ' system uses the low four bits of WParam, so the value is masked with &HFFF0 before
        ' comparing. A matched close command skips the base WndProc, so the system menu's close
        ' entry, the title-bar button and Alt+F4 do not start closing; every other message gets
        ' default processing.
        Const SC_CLOSE As Integer = 61536
        Const WM_SYSCOMMAND As Integer = 274

        'Reject close-command
        If (m.Msg = WM_SYSCOMMAND) AndAlso _
               ((m.WParam.ToInt64() And &HFFF0) = SC_CLOSE) Then
        Else
            'If Other message, do common processing
            MyBase.WndProc(m)
        End If
    End Sub
    Private Sub Label109_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label109.Click

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class

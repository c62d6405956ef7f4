' Shows an information form with the application version and folder, .NET runtime details, the
' Windows release name, the CPU, memory and startup-drive figures, and the stored user name and
' license key. On load, it reads the user name and key from records 835 and 837 of a random-access
' file next to the executable. It lets the user confirm or replace them, then keeps asking until
' the key equals KEY_(0) or KEY_(5), and only then fills in the system fields. A timer, started
' after Form16 returns, keeps refreshing the key box from the registry. The system-menu close
' command is ignored.
Imports System.Math
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Management
Public Class Form17
    ''' <summary>
    ''' Form position, recorded at the end of Form17_Load after the prompts and Loading have run.
    ''' </summary>
    Dim DefX As Integer
    Dim DefY As Integer
    ''' <summary>
    ''' Reads CurrentBuild from the Windows NT CurrentVersion key, or from the Windows
    ''' CurrentVersion key if that one is missing, and maps the six listed build numbers to release
    ''' names. Any other build gives an empty string; for example, "19045" yields "". If neither key
    ''' opens, the integer -1 is converted to a string and "-1" is returned.
    ''' </summary>
    Private Function OSVer() As String
        Dim CurrentBuild As String = ""
        Dim oKey As RegistryKey = Nothing
        oKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion", False)
        If (oKey Is Nothing) Then
            oKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", False)
            If (oKey Is Nothing) Then
                CurrentBuild = (-1)
                Return CurrentBuild
            End If
        End If
        CurrentBuild = oKey.GetValue("CurrentBuild")
        oKey.Close()
        Select Case CurrentBuild
            Case "19043"
                CurrentBuild = "Windows 10 May 2021 Update (21H1)"
            Case "19044"
                CurrentBuild = "Windows 10 November 2021 Update (21H2)"
            Case "22000"
                CurrentBuild = "Windows 11 (21H2)"
            Case "22621"
                CurrentBuild = "Windows 11 2022 Update (22H2)"
            Case "22631"
                CurrentBuild = "Windows 11 2023 Update (23H2)"
            Case "26100"
                CurrentBuild = "Windows 11 2024 Update (24H2)"
            Case Else
                CurrentBuild = ""
        End Select
        OSVer = CurrentBuild
    End Function
    Private Sub Loading()
        ' Only the first character of the startup path is kept, for example "C" from "C:\App". It
        ' labels the disk rows and selects the drive passed to FileSystemObject.
        Dim path As String = Application.StartupPath.Substring(0, 1)
        Dim ver As System.Version = New System.Version(Application.ProductVersion)
        TextBoxApp02.Text = "Ver. " & ver.Major & "." & ver.Minor & "." & ver.Build
        TextBoxApp03.Text = Application.StartupPath
        If RuntimeEnvironment.GetRuntimeDirectory() = "" Then
            TextBoxRun01.Text = "なし"
            TextBoxRun02.Text = ""
        Else
            TextBoxRun01.Text = RuntimeEnvironment.SystemConfigurationFile
            TextBoxRun02.Text = RuntimeEnvironment.GetSystemVersion
        End If
        OSVer()
        TextBox8.Text = OSVer()
        ' CPU details come from the registry entry for processor 0. If that key cannot be opened,
        ' the whole block is skipped, including the memory and disk figures.
        Dim regkey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\0", False)
        If Not regkey Is Nothing Then
            ' ~MHz holds the clock speed. With an empty vendor, only the number is shown; for
            ' example, 3600 gives "3600MHz".
            Dim clock As Integer = regkey.GetValue("~MHz")
            Dim vendor As String = regkey.GetValue("VendorIdentifier")
            Dim spec As String = regkey.GetValue("Identifier")
            regkey.Close()
            If vendor = "" Then
                TextBox7.Text = clock & "MHz"
            Else
                TextBox7.Text = vendor & " " & clock & "MHz"
            End If
            TextBox1.Text = spec
            ' WMI reports both memory values in kilobytes, so dividing by 1024 gives megabytes:
            ' 8,388,608 KB shows as "8,192.0MB". Each instance overwrites the box, so the last one
            ' returned is what remains.
            Dim mc As ManagementClass = New ManagementClass("Win32_OperatingSystem")
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            For Each mo As ManagementObject In moc
                TextBox6.Text = Format(Val(mo.Item("FreePhysicalMemory").ToString()) / 1024, "#,0.0") & "MB(" _
                & Format(Val(mo.Item("TotalVisibleMemorySize").ToString()) / 1024, "#,0.0") & "MB)"
            Next
            TextBoxMachS06.Text = "HDD [" & path & "] ："
            TextBoxMachS07.Text = "FileSystem [" & path & "] ："
            ' FileSystemObject is created late-bound through COM. FreeSpace and TotalSize are in
            ' bytes and are divided by 1024 three times to give gigabytes; for example,
            ' 512,000,000,000 bytes shows as "476.8GB".
            Dim fsobj = CreateObject("Scripting.FileSystemObject")
            Dim d = fsobj.GetDrive(path)
            TextBox3.Text = Format((d.FreeSpace / 1024 / 1024 / 1024), "#,0.0") & "GB (" & Format((d.TotalSize / 1024 / 1024 / 1024), "#,0.0") & "GB)"
            TextBox2.Text = d.FileSystem.ToString
        End If
    End Sub
    ''' <summary>
    ''' Runs the user and license dialogs before Loading fills the system fields: the stored values
    ''' are loaded, confirmed or replaced, then checked.
    ''' </summary>
    Private Sub Form17_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Drive = CurDir().Chars(0)
        Folder = CurDir()
        APPATH = Application.StartupPath
        savefile = APPATH & "\LINER1DAT.LIR"
        ' Record 835 holds the user name and record 837 the license key, in the same file that
        ' USERIDCHECK and PASSWORDCHECK write back to. The file is closed straight away, so the
        ' handle number is free again.
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FileGet(filenum, UserID, 835)
        FileGet(filenum, Password, 837)
        FileClose(filenum)
        TextBoxUser02.Text = UserID
        ' An empty name forces a prompt. A stored name is shown for confirmation, and Cancel
        ' replaces it.
        If UserID = "" Then
            Msg = MsgBox("ユーザ名が入力されていません", MsgBoxStyle.OkOnly, "ユーザ名入力の確認")
            If Msg = vbOK Then
                UserID = InputBox("ユーザー名を入力してください", "ユーザー名入力画面", "")
            End If
        Else
            Msg = MsgBox("ユーザ名は" & UserID & "です", MsgBoxStyle.OkCancel, "ユーザ名の確認")
            If Msg = vbCancel Then
                UserID = InputBox("ユーザー名を入力してください", "ユーザー名入力画面", "")
                TextBoxUser02.Text = UserID
            End If
        End If
        TextBoxUser04.Text = Password
        If Password = "" Then
            Msg = MsgBox("ライセンスキーが入力されていません", MsgBoxStyle.OkOnly, "ライセンスキー入力の確認")
            If Msg = vbOK Then
                Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面", "")
            End If
        Else
            Msg = MsgBox("ライセンスキーは" & Password & "です", MsgBoxStyle.OkCancel, "ライセンスキーの確認")
            If Msg = vbCancel Then
                Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面", "")
                TextBoxUser04.Text = Password
            End If
        End If
' Validation loop using a case-sensitive comparison. Matching KEY_(0) sets PW4 to 0. Matching
' KEY_(5) sets PW4 to 1 and copies the key to KEY001. Anything else sets PW4 to 2, asks again and
' jumps back here. Because these boxes only offer OK, the form keeps asking until one of the two
' keys matches.
TEST2:
        PW1 = String.Compare(Password, KEY_(0))
        PW2 = String.Compare(Password, KEY_(5))
        If PW1 = 0 Then
            Msg = MsgBox("仮ライセンスキーが入力されています", MsgBoxStyle.OkOnly, "仮ライセンスキー入力確認")
            If Msg = vbOK Then
                PW4 = 0 : PW2 = 1 : PW3 = 1
                GoTo TEST3
            End If
        ElseIf PW2 = 0 Then
            Msg = MsgBox("正規ライセンスキーが入力されています", MsgBoxStyle.OkOnly, "正規ライセンスキー入力確認")
            If Msg = vbOK Then
                KEY001 = Password
                PW4 = 1 : PW1 = 0 : PW3 = 1
                GoTo TEST3
            End If
        Else
            Msg = MsgBox("ライセンスキーが間違っています", MsgBoxStyle.OkOnly, "入力ライセンスキーの確認")
            If Msg = vbOK Then
                PW4 = 2 : PW2 = 1 : PW3 = 0
                Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面", "")
                TextBoxUser04.Text = Password
                GoTo TEST2
            End If
        End If
TEST3:
        Loading()
        DefX = Me.Left
        DefY = Me.Top
    End Sub
    ''' <summary>
    ''' Button1 and Button2 do the same thing: hide this form, mark it OK and open Form1 modally, so
    ''' the handler waits until Form1 closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Visible = False
        Me.DialogResult = DialogResult.OK
        Dim top As Form = New Form1
        top.ShowDialog()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Visible = False
        Me.DialogResult = DialogResult.OK
        Dim top As Form = New Form1
        top.ShowDialog()
    End Sub
    ''' <summary>
    ''' Once Form16 closes, the timer starts, and from then on it refreshes the key box from the
    ''' registry.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Visible = False
        Me.DialogResult = DialogResult.OK
        Dim top As Form = New Form16
        top.ShowDialog()
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' When ErrorNo000 is set, the form shuts itself down and stops. Otherwise it rereads the
    ''' registry value and redisplays it, leaving the timer running for the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ErrorNo000 = True Then
            Me.Close()
            Me.Enabled = False
            Me.Hide()
            Me.Visible = False
            Exit Sub
        End If
        ' The stored key is raw bytes decoded as UTF-16, under the name Form16 writes and LoginForm1 reads.
        Dim ValKEY001 As Byte() = Registry.CurrentUser.OpenSubKey("Software\Contoso\LINER1", False).GetValue("LINER1Key")
        KEY001 = System.Text.Encoding.GetEncoding("Unicode").GetString(ValKEY001)
        TextBoxUser04.Text = KEY001
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' No cancellation is set, so closing always goes ahead. The extra hide and disable calls run
    ''' only when ErrorNo000 is set.
    ''' </summary>
    Private Sub Form17_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If ErrorNo000 = True Then
            Me.Close()
            Me.Enabled = False
            Me.Hide()
            Me.Visible = False
            Exit Sub
        End If
    End Sub
    Private Sub TextBoxMachS141_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxMachS141.TextChanged

    End Sub

    Private Sub TextBoxApp02_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxApp02.TextChanged

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click

    End Sub
    ''' <summary>
    ''' Drops WM_SYSCOMMAND messages whose command is SC_CLOSE, so the title-bar close button,
    ''' Alt+F4 and the system-menu Close have no effect. The low four bits of WParam are masked off
    ''' because the system uses them internally. Every other message goes to the base handler.
    ''' </summary>
    <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.Demand, Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = &H112 AndAlso _
           (m.WParam.ToInt64 And &HFFF0) = &HF060 Then Return
        MyBase.WndProc(m)
    End Sub
    ''' <summary>
    ''' Confirms or replaces the user name in the same way as Form17_Load, but shows it in TextBox1
    ''' and then writes it back to record 835 of savefile.
    ''' </summary>
    Private Sub USERIDCHECK()
        TextBox1.Text = UserID
        If UserID = "" Then
            Msg = MsgBox("ユーザ名が入力されていません", MsgBoxStyle.OkOnly, "ユーザ名入力の確認")
            If Msg = vbOK Then
                UserID = InputBox("ユーザー名を入力してください", "ユーザー名入力画面", "")
            End If
        Else
            Msg = MsgBox("ユーザ名は" & UserID & "です", MsgBoxStyle.OkCancel, "ユーザ名の確認")
            If Msg = vbCancel Then
                UserID = InputBox("ユーザー名を入力してください", "ユーザー名入力画面", "")
                TextBox1.Text = UserID
            End If
        End If
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FilePut(filenum, UserID, 835)
        FileClose(filenum)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Starts from the text in TextBox2 and runs the same key validation loop as Form17_Load. It
    ''' shows the accepted key in TextBoxUser04 and stores it in record 837.
    ''' </summary>
    Private Sub PASSWORDCHECK()
        Password = TextBox2.Text
        If Password = "" Then
            Msg = MsgBox("ライセンスキーが入力されていません", MsgBoxStyle.OkOnly, "ライセンスキー入力の確認")
            If Msg = vbOK Then
                Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面", "")
            End If
        Else
            Msg = MsgBox("ライセンスキーは" & Password & "です", MsgBoxStyle.OkCancel, "ライセンスキーの確認")
            If Msg = vbCancel Then
                Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面", "")
                TextBox2.Text = Password
            End If
        End If
TEST2:
        PW1 = String.Compare(Password, KEY_(0))
        PW2 = String.Compare(Password, KEY_(5))
        If PW1 = 0 Then
            Msg = MsgBox("仮ライセンスキーが入力されています", MsgBoxStyle.OkOnly, "仮ライセンスキー入力確認")
            If Msg = vbOK Then
                PW4 = 0 : PW2 = 1 : PW3 = 1
                TextBoxUser04.Text = Password
                GoTo TEST3
            End If
        ElseIf PW2 = 0 Then
            Msg = MsgBox("正規ライセンスキーが入力されています", MsgBoxStyle.OkOnly, "正規ライセンスキー入力確認")
            If Msg = vbOK Then
                KEY001 = Password
                PW4 = 1 : PW1 = 0 : PW3 = 1
                TextBoxUser04.Text = KEY001
                GoTo TEST3
            End If
        Else
            Msg = MsgBox("ライセンスキーが間違っています", MsgBoxStyle.OkOnly, "入力ライセンスキーの確認")
            If Msg = vbOK Then
                PW4 = 2 : PW2 = 1 : PW3 = 0
                Password = InputBox("ライセンスキーを入力してください", "ライセンスキー入力画面", "")
                TextBox2.Text = Password
                GoTo TEST2
            End If
        End If

' Reached only after a match, so the key written here equals KEY_(0) or KEY_(5).
TEST3:
        filenum = FreeFile()
        FileOpen(filenum, savefile, OpenMode.Random)
        FilePut(filenum, Password, 837)
        FileClose(filenum)
    End Sub

End Class

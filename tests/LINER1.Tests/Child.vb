''' <summary>
''' The tests' own program, for the paths that end the program (End ends the whole process): it
''' takes a path of LINER1 named by its first argument and answers the boxes with the others
''' ("KEY0" types the provisional key). It prints the boxes' texts as the process ends, after
''' "went on" when the path returned instead of ending the program.
''' </summary>
Friend Module Child
    <STAThread>
    Public Sub Main(args As String())
        Dim answers = args.Skip(1).Select(Function(a) If(a = "KEY0", CObj(New Func(Of String)(Function() KEY_(0))), a)).ToArray()
        Dim boxes As Dialogs = Nothing
        Console.OutputEncoding = New Text.UTF8Encoding(False)
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Console.WriteLine(String.Join(vbLf, boxes.Seen))
        If args(0) = "close menu" Then
            ' A project is open, and the menu, shown as the login shows it, is closed from its title bar.
            NEWF = 99999
            Dim menu As New Form1()
            Dialogs.ShowDialog(menu, Sub()
                                         boxes = New Dialogs(answers)
                                         menu.Close()
                                     End Sub)
        Else
            boxes = New Dialogs(answers)
            Dim login As New LoginForm1()
            login.Show()
            If args(0) = "log in" Then login.Button1.PerformClick()
        End If
        Console.WriteLine("went on")
    End Sub

    ''' <summary>Runs the path in a process of its own and gives back what it printed; it must end.</summary>
    Public Function Run(ParamArray args() As String) As String
        Dim info As New ProcessStartInfo("mono", String.Join(" ", {GetType(Child).Assembly.Location}.Concat(args).Select(Function(a) """" & a & """"))) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using p = Process.Start(info)
            Dim printed = p.StandardOutput.ReadToEnd()
            Assert.True(p.WaitForExit(60000))
            Return printed
        End Using
    End Function
End Module

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Puts a fresh working file beside the program and removes the trial and key values, as on a
''' machine where the program starts for the first time, with no project open.
''' </summary>
Friend Module Fresh
    Public Sub Start()
        FileClose()
        Dim shipped = Path.Combine(Path.GetDirectoryName(GetType(Fresh).Assembly.Location), "Fresh", "LINER1DAT.LIR")
        File.Copy(shipped, Path.Combine(Application.StartupPath, "LINER1DAT.LIR"), True)
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Contoso\LINER1", False)
        APPATH = Application.StartupPath
        savefile = APPATH & "\LINER1DAT.LIR"
        NEWF = 999
    End Sub

    ''' <summary>Reads a number from a record of a random-access file (the working file by default).</summary>
    Public Function Stored(number As Integer, Optional file As String = Nothing) As Double
        Dim value As Double
        Dim handle = FreeFile()
        FileOpen(handle, If(file, savefile), OpenMode.Random)
        FileGet(handle, value, number)
        FileClose(handle)
        Return value
    End Function

    Public Function StoredText(number As Integer, Optional file As String = Nothing) As String
        Dim value As String = Nothing
        Dim handle = FreeFile()
        FileOpen(handle, If(file, savefile), OpenMode.Random)
        FileGet(handle, value, number, False)
        FileClose(handle)
        Return value
    End Function

    Public Sub Store(number As Integer, value As Double)
        Dim handle = FreeFile()
        FileOpen(handle, savefile, OpenMode.Random)
        FilePut(handle, value, number)
        FileClose(handle)
    End Sub

    Public Sub Store(number As Integer, value As String)
        Dim handle = FreeFile()
        FileOpen(handle, savefile, OpenMode.Random)
        FilePut(handle, value, number, False)
        FileClose(handle)
    End Sub
End Module

Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Puts a fresh working file beside the program and removes the trial and key values, as on a
''' machine where the program starts for the first time.
''' </summary>
Friend Module Fresh
    Public Sub Start()
        Dim shipped = Path.Combine(Path.GetDirectoryName(GetType(Fresh).Assembly.Location), "Fresh", "LINER1DAT.LIR")
        File.Copy(shipped, Path.Combine(Application.StartupPath, "LINER1DAT.LIR"), True)
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Contoso\LINER1", False)
    End Sub
End Module

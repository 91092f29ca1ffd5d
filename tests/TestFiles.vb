Imports System.IO

''' <summary>Scratch folders and programs for the tests.</summary>
Module TestFiles
    Function TempFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ' A copy of /bin/sleep under the given name, so that tests can start, find and end it by that name.
    Function CopyProgram(ByVal name As String) As String
        Dim program As String = Path.Combine(TempFolder(), name)
        IO.File.Copy("/bin/sleep", program)
        Return program
    End Function

    ' Waits up to five seconds until a process of that name is listed, or with running False is gone: a new
    ' process takes its name only once it runs, and an ended one stays listed until it is reaped.
    Sub WaitForProcess(ByVal name As String, ByVal running As Boolean)
        Dim until As Date = Date.Now.AddSeconds(5)
        While (Process.GetProcessesByName(name).Length > 0) <> running AndAlso Date.Now < until
            Threading.Thread.Sleep(50)
        End While
    End Sub
End Module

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
End Module

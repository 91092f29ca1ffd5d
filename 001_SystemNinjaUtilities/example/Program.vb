Imports System.Ninja.Utilities

' Usage: Example.exe STARTUP_ENTRY_NAME FILE_PATH
Module Program
    Sub Main(ByVal args() As String)
        Dim util As New UtilFunctions
        Console.WriteLine("Description: " & New Startup().GetDetails(args(0)))
        Console.WriteLine("Size: " & util.GetSize(args(1)) & " bytes")
        Console.WriteLine("MD5: " & util.GetMD5(args(1)))
        Console.WriteLine("CRC-32: " & util.GetCRC32(args(1)))
    End Sub
End Module

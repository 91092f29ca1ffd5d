' Stand-in for the Windows Script Host's "WScript.Shell" object, which Mono lacks: CreateObject
' finds this class by its ProgId. Only RegWrite is here; it writes through Microsoft.Win32.Registry.
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WshShell
    ''' <summary>
    ''' Writes value at name, a path such as "HKCU\Software\Key\ValueName" whose last part names the
    ''' value; a name ending in "\" writes the key's default value.
    ''' </summary>
    Public Sub RegWrite(ByVal name As String, ByVal value As Object)
        Dim roots As New Dictionary(Of String, String) From {
            {"HKCU", "HKEY_CURRENT_USER"}, {"HKLM", "HKEY_LOCAL_MACHINE"}, {"HKCR", "HKEY_CLASSES_ROOT"},
            {"HKU", "HKEY_USERS"}, {"HKCC", "HKEY_CURRENT_CONFIG"}}
        Dim root As String = name.Substring(0, name.IndexOf("\"c))
        If roots.ContainsKey(root) Then name = roots(root) & name.Substring(root.Length)
        Dim split As Integer = name.LastIndexOf("\"c)
        Registry.SetValue(name.Substring(0, split), name.Substring(split + 1), value)
    End Sub
End Class

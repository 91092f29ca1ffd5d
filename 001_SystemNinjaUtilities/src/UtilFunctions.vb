Imports System.Text
Imports System.Security.Cryptography

Public Class UtilFunctions

#Region "Extra Objects"
#Region "Imports"
    Private Declare Function InternetCheckConnection Lib "wininet.dll" Alias "InternetCheckConnectionA" (ByVal lpszUrl As String, ByVal dwFlags As Long, ByVal dwReserved As Long) As Boolean
#End Region
#End Region


#Region "Registry Section"

#Region "Create Registry Key"

#End Region

#Region "Create registry value"
#End Region

#Region "Delete registry key"

#Region "SYSTEM::delete_key(string key)"

    Public Sub delete_key(ByVal key As String)
        If Me.RegKeyExists(key) = True Then
            'Below are variables for the name of the main key, the sub key 
            'and the entire subkey, all for deleting a entire SUBkey.
            Dim keyPath As String
            Dim hive As String
            Dim SubKey As Microsoft.Win32.RegistryKey
            Dim ExKey As String

            Try
                'This gets the name of the last key. E.g.
                '"BlaBla"
                ExKey = key.Remove(0, key.LastIndexOf("\"))
                ExKey = ExKey.Trim("\"c)

                hive = "NULL"
                keyPath = "NULL"
                'This gets the hive and the key path
                'from the KEY argument
                If key.StartsWith("HKLM\") = True Then
                    hive = "HKLM"
                    keyPath = key.Replace("HKLM\", "")
                    keyPath = keyPath.Replace(ExKey, "")
                    keyPath = keyPath.Trim("\"c)
                End If
                If key.StartsWith("HKCR\") = True Then
                    hive = "HKCR"
                    keyPath = key.Replace("HKCR\", "")
                    keyPath = keyPath.Replace(ExKey, "")
                    keyPath = keyPath.Trim("\"c)
                End If
                If key.StartsWith("HKCU\") = True Then
                    hive = "HKCU"
                    keyPath = key.Replace("HKCU\", "")
                    keyPath = keyPath.Replace(ExKey, "")
                    keyPath = keyPath.Trim("\"c)
                End If
                If key.StartsWith("HKUS\") = True Then
                    hive = "HKUS"
                    keyPath = key.Replace("HKUS\", "")
                    keyPath = keyPath.Replace(ExKey, "")
                    keyPath = keyPath.Trim("\"c)
                End If


                SubKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("NULL", True)
                If hive = "HKLM" Then
                    SubKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(keyPath, True)
                End If
                If hive = "HKCR" Then
                    SubKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(keyPath, True)
                End If
                If hive = "HKCU" Then
                    SubKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(keyPath, True)
                End If
                If hive = "HKUS" Then
                    SubKey = Microsoft.Win32.Registry.Users.OpenSubKey(keyPath, True)
                End If


                'Now let's delete the key
                Try
                    SubKey.DeleteSubKey(ExKey, True)
                Catch ex As InvalidOperationException
                    SubKey.DeleteSubKeyTree(ExKey)
                End Try
                SubKey.Close()

            Catch ex As Exception

            End Try
        End If
    End Sub

#End Region

#End Region

#Region "delete value"

#Region "SYSTEM::delete_value(string key)"

    Public Sub delete_value(ByVal key As String)
        If Me.RegKeyExists(key) = True Then
            Dim keyPath As String
            Dim hive As String
            Dim SubKey As Microsoft.Win32.RegistryKey
            Dim ExKey As String

            Try
                'This gets the name of the value. E.g.
                '"BlaBla"
                ExKey = key.Remove(0, key.LastIndexOf("|"))
                ExKey = ExKey.Trim("|"c)

                hive = "NULL"
                keyPath = "NULL"
                'This gets the hive and the key path
                'from the KEY argument
                If key.StartsWith("HKLM\") = True Then
                    hive = "HKLM"
                    keyPath = key.Replace("HKLM\", "")
                    keyPath = keyPath.Replace(ExKey, "")
                    keyPath = keyPath.Trim("\"c)
                    keyPath = keyPath.Trim("|"c)
                End If
                If key.StartsWith("HKCR\") = True Then
                    hive = "HKCR"
                    keyPath = key.Replace("HKCR\", "")
                    keyPath = keyPath.Replace(ExKey, "")
                    keyPath = keyPath.Trim("\"c)
                    keyPath = keyPath.Trim("|"c)
                End If
                If key.StartsWith("HKCU\") = True Then
                    hive = "HKCU"
                    keyPath = key.Replace("HKCU\", "")
                    keyPath = keyPath.Replace(ExKey, "")
                    keyPath = keyPath.Trim("\"c)
                    keyPath = keyPath.Trim("|"c)
                End If
                If key.StartsWith("HKUS\") = True Then
                    hive = "HKUS"
                    keyPath = key.Replace("HKUS\", "")
                    keyPath = keyPath.Replace(ExKey, "")
                    keyPath = keyPath.Trim("\"c)
                    keyPath = keyPath.Trim("|"c)
                End If


                SubKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("NULL", True)
                If hive = "HKLM" Then
                    SubKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(keyPath, True)
                End If
                If hive = "HKCR" Then
                    SubKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(keyPath, True)
                End If
                If hive = "HKCU" Then
                    SubKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(keyPath, True)
                End If
                If hive = "HKUS" Then
                    SubKey = Microsoft.Win32.Registry.Users.OpenSubKey(keyPath, True)
                End If

                'Now let's delete the value
                Try
                    SubKey.DeleteValue(ExKey, True)
                Catch ex As Exception
                End Try
                SubKey.Close()
            Catch ex As Exception

            End Try
        End If
    End Sub


#End Region


#End Region

#Region "registry key exists"

#Region "SYSTEM::RegKeyExists(string key)"
    Public Function RegKeyExists(ByVal key As String) As Boolean
        Try
            If key.Contains("|") Then
                key = key.Replace("|", "\")
            End If
            If key.EndsWith("\") Then
                key = key.TrimEnd("\"c)
            End If
            Dim ckey As String = key
            Dim regKey As Microsoft.Win32.RegistryKey
            'Get rid of the HKXX part
            If key.StartsWith("HKLM\") Then
                key = key.Replace("HKLM\", "")
                regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(key, True)
            ElseIf key.StartsWith("HKCU\") Then
                key = key.Replace("HKCU\", "")
                regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(key, True)
            ElseIf key.StartsWith("HKCR\") Then
                key = key.Replace("HKCR\", "")
                regKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(key, True)
            ElseIf key.StartsWith("HKCC\") Then
                key = key.Replace("HKCC\", "")
                regKey = Microsoft.Win32.Registry.CurrentConfig.OpenSubKey(key, True)
            ElseIf key.StartsWith("HKUS\") Then
                key = key.Replace("HKUS\", "")
                regKey = Microsoft.Win32.Registry.Users.OpenSubKey(key, True)
            Else
                regKey = Nothing
            End If

            If regKey Is Nothing Then
                Dim valueName As String
                Dim pos As Integer

                'Reverse the check. Let's check if it, instead, is a VALUE
                'Get rid of the HKXX part
                If ckey.StartsWith("HKLM\") Then
                    ckey = ckey.Replace("HKLM\", "HKEY_LOCAL_MACHINE\")
                ElseIf ckey.StartsWith("HKCU\") Then
                    ckey = ckey.Replace("HKCU\", "HKEY_CURRENT_USER\")
                ElseIf ckey.StartsWith("HKCR\") Then
                    ckey = ckey.Replace("HKCR\", "HKEY_CLASSES_ROOT\")
                ElseIf ckey.StartsWith("HKUS\") Then
                    ckey = ckey.Replace("HKUS\", "HKEY_USERS\")
                ElseIf ckey.StartsWith("HKCC\") Then
                    ckey = ckey.Replace("HKCC\", "HKEY_CURRENT_CONFIG\")
                End If

                pos = ckey.LastIndexOf("\")
                valueName = ckey.Remove(0, pos + 1)
                ckey = ckey.Remove(pos)
                Dim value As Object = Microsoft.Win32.Registry.GetValue(ckey, valueName, Nothing)

                If value Is Nothing Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#End Region

#End Region

#Region "Internet"
    Private Function InternetConnectionAvailable() As Boolean
        Return InternetCheckConnection("http://www.google.com", 1, 0)
    End Function
#End Region

#Region "AES"

#Region "AES::Encrypt(string input, string pass)"
    Function AES_Encrypt(ByVal input As String, ByVal pass As String) As String
        Dim AES As New System.Security.Cryptography.RijndaelManaged
        Dim Hash_MD5 As New System.Security.Cryptography.MD5CryptoServiceProvider

        Try
            Dim hash(31) As Byte
            Dim temp As Byte() = Hash_MD5.ComputeHash(System.Text.ASCIIEncoding.ASCII.GetBytes(pass))
            Array.Copy(temp, 0, hash, 0, 16)
            Array.Copy(temp, 0, hash, 15, 16)
            AES.Key = hash
            AES.Mode = Security.Cryptography.CipherMode.ECB
            Dim AESEncrypter As System.Security.Cryptography.ICryptoTransform = AES.CreateEncryptor
            Dim Buffer As Byte() = System.Text.ASCIIEncoding.ASCII.GetBytes(input)
            Return Convert.ToBase64String(AESEncrypter.TransformFinalBlock(Buffer, 0, Buffer.Length))
        Catch ex As Exception
            Return input
        End Try
    End Function
#End Region
#Region "AES::Decrypt(string input, string pass)"
    Function AES_Decrypt(ByVal input As String, ByVal pass As String) As String
        Dim AES As New System.Security.Cryptography.RijndaelManaged
        Dim Hash_MD5 As New System.Security.Cryptography.MD5CryptoServiceProvider
        Try
            Dim hash(31) As Byte
            Dim temp As Byte() = Hash_MD5.ComputeHash(System.Text.ASCIIEncoding.ASCII.GetBytes(pass))
            Array.Copy(temp, 0, hash, 0, 16)
            Array.Copy(temp, 0, hash, 15, 16)
            AES.Key = hash
            AES.Mode = Security.Cryptography.CipherMode.ECB
            Dim AESDecrypter As System.Security.Cryptography.ICryptoTransform = AES.CreateDecryptor
            Dim Buffer As Byte() = Convert.FromBase64String(input)
            Return System.Text.ASCIIEncoding.ASCII.GetString(AESDecrypter.TransformFinalBlock(Buffer, 0, Buffer.Length))
        Catch ex As Exception
            Return input
        End Try
    End Function
#End Region

#End Region

#Region "Encryption"

    Public Function GetMD5(ByVal filepath As String) As String
        Using fs As New IO.FileStream(filepath, IO.FileMode.Open, IO.FileAccess.Read)
            Using md5Generator As New MD5CryptoServiceProvider
                Dim MD5Bytes As Byte()
                MD5Bytes = md5Generator.ComputeHash(fs)
                Return ByteArrayToString(MD5Bytes)
            End Using
        End Using
    End Function

    Public Function GetSHA1(ByVal strToHash As String) As String

        Dim sha1Obj As New SHA1CryptoServiceProvider

        Dim bytesToHash() As Byte = System.Text.Encoding.ASCII.GetBytes(strToHash)

        bytesToHash = sha1Obj.ComputeHash(bytesToHash)

        Dim strResult As String = ""

        For Each b As Byte In bytesToHash
            strResult += b.ToString("x2")
        Next

        Return strResult

    End Function

    Public Function GetSHA256(ByVal Txt As String) As String
        Dim SHA256 As New SHA256Managed
        Dim Encoding As New ASCIIEncoding
        Dim Hash() As Byte = SHA256.ComputeHash(Encoding.GetBytes(Txt))
        Dim Result As StringBuilder = New StringBuilder(Hash.Length * 2)
        For I As Integer = 0 To Hash.Length - 1
            Result.Append(Microsoft.VisualBasic.Right("0" & Hex(Hash(I)), 2))
        Next
        Return Result.ToString
    End Function

    Public Function ByteArrayToString(ByVal arrInput() As Byte) As String
        Dim sb As New System.Text.StringBuilder(arrInput.Length * 2)
        For i As Integer = 0 To arrInput.Length - 1
            sb.Append(arrInput(i).ToString("X2"))
        Next
        Return sb.ToString().ToLower
    End Function

    Public Function GetCRC32(ByVal sFileName As String) As String
        Try

            Dim FS As System.IO.FileStream = New System.IO.FileStream(sFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read, 8192)

            Dim CRC32Result As Integer = &HFFFFFFFF

            Dim Buffer(4096) As Byte

            Dim ReadSize As Integer = 4096

            Dim Count As Integer = FS.Read(Buffer, 0, ReadSize)

            Dim CRC32Table(256) As Integer

            Dim DWPolynomial As Integer = &HEDB88320
            Dim DWCRC As Integer

            Dim i, j As Integer

            For i = 0 To 255

                DWCRC = i

                For j = 8 To 1 Step -1
                    If (DWCRC And 1) Then
                        DWCRC = ((DWCRC And &HFFFFFFFE) \ 2) And &H7FFFFFFF
                        DWCRC = DWCRC Xor DWPolynomial
                    Else
                        DWCRC = ((DWCRC And &HFFFFFFFE) \ 2) And &H7FFFFFFF
                    End If
                Next j

                CRC32Table(i) = DWCRC

            Next i

            Do While Count > 0

                For i = 0 To Count - 1

                    Dim LValue As Integer = (CRC32Result And &HFF) Xor Buffer(i)

                    CRC32Result = ((CRC32Result And &HFFFFFF00) \ &H100) And &HFFFFFF
                    CRC32Result = CRC32Result Xor CRC32Table(LValue)

                Next i

                Count = FS.Read(Buffer, 0, ReadSize)

            Loop

            FS.Close()

            Return Hex(Not (CRC32Result))

        Catch

            Return ""

        End Try
    End Function

    Public Function GetWindowsSerial(ByVal KeyPath As String, ByVal ValueName As String) As String
        Try
            Dim sCdKey As String
            Dim digits As Object
            Dim i As Integer
            Dim iByte As Integer

            Dim sMerge As String

            Dim Last As Integer
            Dim Cur As Integer
            Dim dgi As Integer

            digits = My.Computer.Registry.GetValue(KeyPath, ValueName, 0)

            If digits Is Nothing Then
                Return "N/A"
            End If

            sMerge = ""

            For iByte = LBound(digits) To UBound(digits)
                sMerge = sMerge + " " + Hex(digits(iByte))
            Next iByte

            Dim uPID As Integer = 52
            Dim uPData As Integer = 66 + 1

            Dim Map(24) As String
            Map(0) = "B"
            Map(1) = "C"
            Map(2) = "D"
            Map(3) = "F"
            Map(4) = "G"
            Map(5) = "H"
            Map(6) = "J"
            Map(7) = "K"
            Map(8) = "M"
            Map(9) = "P"
            Map(10) = "Q"
            Map(11) = "R"
            Map(12) = "T"
            Map(13) = "V"
            Map(14) = "W"
            Map(15) = "X"
            Map(16) = "Y"
            Map(17) = "2"
            Map(18) = "3"
            Map(19) = "4"
            Map(20) = "6"
            Map(21) = "7"
            Map(22) = "8"
            Map(23) = "9"

            Dim keyLength As Integer = 29
            Dim iPosEnd As Integer = 15
            Dim digitsTmp(15) As String

            For iByte = uPID To uPData
                digitsTmp(iByte - uPID) = digits(iByte)
            Next iByte


            sCdKey = ""

            For i = keyLength - 1 To 0 Step -1
                If ((i + 1) Mod 6 = 0) Then
                    sCdKey = sCdKey & "-"
                Else
                    Last = 0

                    For dgi = iPosEnd - 1 To 0 Step -1
                        Cur = CType(Last * 256 Or CType(digitsTmp(dgi), Long), Integer)
                        digitsTmp(dgi) = Cur \ 24
                        Last = Cur Mod 24
                    Next dgi

                    sCdKey = sCdKey & Map(Last)
                End If
            Next i


            Return StrReverse(sCdKey)
        Catch ex As Exception
            Return "Error occurred"
        End Try
    End Function

#End Region

#Region "File System"

#Region "FileSystem::GetFileSize"

    Function GetSize(ByVal filename As String) As Double
        Dim file_requested As New IO.FileInfo(filename)
        Return file_requested.Length
    End Function

    Function GetSizeKB(ByVal filename As String) As Double
        Dim file_requested As New IO.FileInfo(filename)
        Return file_requested.Length / 1024
    End Function
    Function GetSizeMB(ByVal filename As String) As Double
        Dim file_requested As New IO.FileInfo(filename)
        Return file_requested.Length / 1024 / 1024
    End Function
    Function GetSizeGB(ByVal filename As String) As Double
        Dim file_requested As New IO.FileInfo(filename)
        Return file_requested.Length / 1024 / 1024 / 1024
    End Function
#End Region

#Region "Delete File If Permitted"
    Sub DeleteIfPermitted(ByVal path As String)
        Try
            If FileAccessible(path) = True Then
                My.Computer.FileSystem.DeleteFile(path)
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "FileAccessible"
    Function FileAccessible(ByVal path As String) As Boolean
        If System.IO.File.Exists(path) = True Then
            Try
                Dim num As Integer = FreeFile()
                FileOpen(num, path, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(num)
                FileAccessible = True
            Catch
                FileAccessible = False
            End Try
        Else
            Return False
        End If

    End Function

#End Region

#Region "Folder Contents"
    Public Function GetContentsSize(ByVal dirpath As String, ByVal recurse As Boolean) As Double
        Dim size As Double = 0
        Try
            If recurse Then
                For Each filePath As String In My.Computer.FileSystem.GetFiles(dirpath, FileIO.SearchOption.SearchAllSubDirectories)
                    size += GetSizeKB(filePath)
                Next
            Else
                For Each filePath As String In My.Computer.FileSystem.GetFiles(dirpath, FileIO.SearchOption.SearchTopLevelOnly)
                    size += GetSizeKB(filePath)
                Next
            End If
        Catch ex As Exception

        End Try
        Return size
    End Function

    Public Function FolderFromFileName(ByVal FileFullPath As String) As String
        Dim pos As Integer = FileFullPath.LastIndexOf("\")
        pos = pos + 1
        Return FileFullPath.Substring(0, pos)
    End Function

    Public Function FileCount(ByVal dirpath As String, ByVal recurse As Boolean) As Integer
        Try
            Dim count As Integer = 0
            If recurse Then
                For Each filePath As String In My.Computer.FileSystem.GetFiles(dirpath, FileIO.SearchOption.SearchAllSubDirectories)
                    count += 1
                Next
            Else
                For Each filePath As String In My.Computer.FileSystem.GetFiles(dirpath, FileIO.SearchOption.SearchTopLevelOnly)
                    count += 1
                Next
            End If
            Return count
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function FolderCount(ByVal dirpath As String, ByVal recurse As Boolean) As Integer
        Dim count As Integer = 0
        If recurse Then
            For Each folderPath As String In My.Computer.FileSystem.GetDirectories(dirpath, FileIO.SearchOption.SearchAllSubDirectories)
                count += 1
            Next
        Else
            For Each folderPath As String In My.Computer.FileSystem.GetDirectories(dirpath, FileIO.SearchOption.SearchTopLevelOnly)
                count += 1
            Next
        End If
        Return count
    End Function
#End Region

#End Region

#Region "Processes"
    Public Function ProcessRunning(ByVal procname As String) As Boolean
        Dim procs() As Process = Process.GetProcessesByName(procname)
        If procs.Count <> 0 Then
            Return True
        End If
        Return False
    End Function

    Public Sub EndProcess(ByVal processname As String)
        If Not processname.EndsWith(".exe") Then
            Dim procs() As Process = Process.GetProcessesByName(processname)
            For Each proc As Process In procs
                Try
                    proc.Kill()
                Catch ex As Exception
                    Exit Sub
                End Try
            Next
        Else
            Dim exeProcs() As Process = Process.GetProcessesByName(processname.Remove(processname.Length - 4))
            For Each exeProc As Process In exeProcs
                Try
                    exeProc.Kill()
                Catch ex As Exception
                    Exit For
                End Try
            Next
        End If
    End Sub
#End Region

End Class

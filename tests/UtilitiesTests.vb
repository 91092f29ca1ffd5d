Imports System.IO
Imports Microsoft.Win32
Imports System.Ninja.Utilities
Imports Xunit

Public Class UtilitiesTests
    Private ReadOnly util As New UtilFunctions
    Private Const TestKey As String = "Software\NucleusTests"

    <Fact>
    Public Sub GetDetails_MatchesExactNamesAndPrefixesCaseSensitively()
        Dim startup As New Startup
        Assert.Equal("Launches Windows Live Messenger. Safe to remove.", startup.GetDetails("msnmsgr"))
        Assert.Equal("A component of the Google updater. Can be safely removed.",
                     startup.GetDetails("C:\Windows\System32\Tasks\GoogleUpdateTaskMachineUA"))
        Assert.Equal("Unknown Item.", startup.GetDetails("MSNMSGR"))
        Assert.Equal("Unknown Item.", startup.GetDetails("nothing"))
    End Sub

    <Fact>
    Public Sub Registry_FindsKeysAndValuesAndDeletesThem()
        Registry.CurrentUser.CreateSubKey(TestKey & "\Sub").SetValue("Colour", "blue")
        Dim key As String = "HKCU\" & TestKey & "\Sub"
        Assert.True(util.RegKeyExists(key))
        Assert.True(util.RegKeyExists(key & "\Colour"))
        Assert.True(util.RegKeyExists(key & "|Colour"))
        Assert.False(util.RegKeyExists(key & "\Missing"))
        Assert.False(util.RegKeyExists("HKCU\" & TestKey & "\Missing\Deeper"))

        util.delete_value(key & "|Colour")
        Assert.False(util.RegKeyExists(key & "\Colour"))
        Assert.True(util.RegKeyExists(key))
        util.delete_key(key)
        Assert.False(util.RegKeyExists(key))
        Assert.True(util.RegKeyExists("HKCU\" & TestKey))
    End Sub

    <Fact>
    Public Sub Aes_RoundTripsAndGivesInputBackOnWrongPassword()
        Dim secret As String = util.AES_Encrypt("meet at noon", "hunter2")
        Assert.NotEqual("meet at noon", secret)
        Assert.Equal("meet at noon", util.AES_Decrypt(secret, "hunter2"))
        Assert.Equal(secret, util.AES_Decrypt(secret, "wrong"))
    End Sub

    <Fact>
    Public Sub Hashes_GiveKnownValues()
        Dim file As String = Path.Combine(TempFolder(), "digits.txt")
        IO.File.WriteAllText(file, "123456789")
        Assert.Equal("25f9e794323b453885f5181f1b624d0b", util.GetMD5(file))
        Assert.Equal("CBF43926", util.GetCRC32(file))
        Assert.Equal("a9993e364706816aba3e25717850c26c9cd0d89d", util.GetSHA1("abc"))
        Assert.Equal("BA7816BF8F01CFEA414140DE5DAE2223B00361A396177A9CB410FF61F20015AD", util.GetSHA256("abc"))
        Assert.Equal("ab01", util.ByteArrayToString(New Byte() {&HAB, &H1}))
    End Sub

    <Fact>
    Public Sub GetWindowsSerial_DecodesBinaryValue()
        Dim digits(163) As Byte
        Dim encoded As Byte() = {113, 194, 62, 51, 35, 58, 155, 74, 220, 146, 193, 22, 176, 35, 2}
        Array.Copy(encoded, 0, digits, 52, encoded.Length)
        Registry.CurrentUser.CreateSubKey(TestKey & "\Product").SetValue("DigitalProductId", digits, RegistryValueKind.Binary)
        Assert.Equal("MK7PQ-W2YVR-J8BDT-346GX-FHC9P",
                     util.GetWindowsSerial("HKEY_CURRENT_USER\" & TestKey & "\Product", "DigitalProductId"))
    End Sub

    <Fact>
    Public Sub SizesAndCounts_WithAndWithoutRecursion()
        Dim root As String = TempFolder()
        Directory.CreateDirectory(Path.Combine(root, "sub", "deeper"))
        IO.File.WriteAllBytes(Path.Combine(root, "a.bin"), New Byte(1023) {})
        Dim b As String = Path.Combine(root, "sub", "b.bin")
        IO.File.WriteAllBytes(b, New Byte(2047) {})
        Assert.Equal(2048.0, util.GetSize(b))
        Assert.Equal(2.0, util.GetSizeKB(b))
        Assert.Equal(2.0 / 1024, util.GetSizeMB(b))
        Assert.Equal(2.0 / 1024 / 1024, util.GetSizeGB(b))
        Assert.Equal(1, util.FileCount(root, False))
        Assert.Equal(2, util.FileCount(root, True))
        Assert.Equal(1, util.FolderCount(root, False))
        Assert.Equal(2, util.FolderCount(root, True))
        Assert.Equal(1.0, util.GetContentsSize(root, False))
        Assert.Equal(3.0, util.GetContentsSize(root, True))
        Assert.Equal("C:\dir\", util.FolderFromFileName("C:\dir\file.txt"))
    End Sub

    <Fact>
    Public Sub DeleteIfPermitted_SparesFileHeldOpen()
        Dim root As String = TempFolder()
        Dim held As String = Path.Combine(root, "held.txt")
        Dim free As String = Path.Combine(root, "free.txt")
        IO.File.WriteAllText(held, "x")
        IO.File.WriteAllText(free, "x")
        Using New FileStream(held, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            Assert.False(util.FileAccessible(held))
            util.DeleteIfPermitted(held)
        End Using
        util.DeleteIfPermitted(free)
        Assert.True(IO.File.Exists(held))
        Assert.False(IO.File.Exists(free))
    End Sub

    <Fact>
    Public Sub EndProcess_EndsWithAndWithoutExe()
        Dim program As String = CopyProgram("nucleusnap")
        For Each name As String In {"nucleusnap", "nucleusnap.exe"}
            Dim proc As Process = Process.Start(program, "60")
            WaitForProcess("nucleusnap", True)
            Assert.True(util.ProcessRunning("nucleusnap"))
            util.EndProcess(name)
            Assert.True(proc.WaitForExit(5000))
            WaitForProcess("nucleusnap", False)
            Assert.False(util.ProcessRunning("nucleusnap"))
        Next
    End Sub
End Class

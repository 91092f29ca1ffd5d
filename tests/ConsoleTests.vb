Imports System.IO
Imports System.Reflection
Imports Nucleus
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ConsoleTests
    Private ReadOnly console As New frmConsole

    ' Types the command into the console's text box and presses Enter; gives back the last line.
    Private Shared Function Enter(ByVal console As frmConsole, ByVal command As String) As String
        console.txt.Text = command
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(console.txt, {New KeyEventArgs(Keys.Enter)})
        Return If(console.lb.Items.Count = 0, Nothing, console.lb.Items(console.lb.Items.Count - 1).Text)
    End Function

    <Fact>
    Public Sub Arithmetic_EvaluatesCalAndDigitsAndRejectsMalformedSums()
        Assert.Equal("(math) 2+3*4 = 14", Enter(console, "cal 2+3*4"))
        Assert.Equal("(math) 7*6 = 42", Enter(console, "7*6"))
        Assert.Equal("Invalid command: 7*", Enter(console, "7*"))
    End Sub

    <Fact>
    Public Sub Kill_EndsProcessesOfThatName()
        Dim proc As Process = Process.Start(CopyProgram("nucleusdoze"), "60")
        WaitForProcess("nucleusdoze", True)
        Assert.Equal("Killed all processes called: nucleusdoze", Enter(console, "kill nucleusdoze"))
        Assert.True(proc.WaitForExit(5000))
    End Sub

    <Fact>
    Public Sub Run_StartsProgramOnPathAndRefusesOtherNames()
        Dim program As String = Path.Combine(TempFolder(), "nucleusrun.exe")
        IO.File.WriteAllText(program, "#!/bin/sh" & vbLf & "touch ""$(dirname ""$0"")/ran""" & vbLf)
        Process.Start("chmod", "+x " & program).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", Path.GetDirectoryName(program) & ":" & Environment.GetEnvironmentVariable("PATH"))
        Enter(console, "run nucleusrun.exe")
        Dim marker As String = Path.Combine(Path.GetDirectoryName(program), "ran")
        Dim waited As Integer = 0
        While Not IO.File.Exists(marker) AndAlso waited < 5000
            Threading.Thread.Sleep(100)
            waited += 100
        End While
        Assert.True(IO.File.Exists(marker))
        Assert.Equal("No such program found", Enter(console, "run nothing"))
    End Sub

    <Fact>
    Public Sub GetUptime_GivesMinutes()
        Assert.Matches("^System uptime: \d+ minutes\.$", Enter(console, "get uptime"))
    End Sub

    <Fact>
    Public Sub Clear_UnknownWordAndEmptyInput()
        Assert.Equal("No such command: bogus", Enter(console, "bogus"))
        Assert.Equal("Invalid command: ", Enter(console, ""))
        Assert.Null(Enter(console, "clear"))
    End Sub

    <Fact>
    Public Sub SelectingMathLine_CopiesOnlyItsResult()
        console.Show()
        Enter(console, "cal 2+3")
        Enter(console, "bogus")
        console.ContextMenuStrip1.Show(console, 0, 0)
        Assert.False(console.ContextMenuStrip1.Enabled)
        console.ContextMenuStrip1.Close()
        console.lb.Items(0).Selected = True
        Assert.Equal("5", Clipboard.GetText())
        console.ContextMenuStrip1.Show(console, 0, 0)
        Assert.True(console.ContextMenuStrip1.Enabled)
        console.Close()
    End Sub

    <Fact>
    Public Sub Close_HidesConsolePopup()
        Dim top As frmTop = Global.Nucleus.My.MyProject.Forms.frmTop
        top.Show()
        top.btnConsole.RaiseClick()
        Dim popped As frmConsole = Global.Nucleus.My.MyProject.Forms.frmConsole
        Assert.True(popped.Visible)
        Enter(popped, "close")
        Assert.False(popped.Visible)
        top.Close()
    End Sub
End Class

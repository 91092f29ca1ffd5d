Imports System.IO
Imports System.Net
Imports System.Reflection
Imports Microsoft.Win32
Imports Nucleus
Imports Xunit

Public Class OptionsTests

    ' Clicks Save and gives back the text of the message box it shows (closing that box), or Nothing.
    Private Function Save(ByVal options As frmOptions) As String
        Dim message As String = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If box.GetType().Name = "MessageBoxForm" Then
                                           message = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                           box.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        options.btnSave.PerformClick()
        timer.Dispose()
        Return message
    End Function

    Private Function OpenGmailOptions(ByVal address As String, ByVal password As String) As frmOptions
        Dim options As New frmOptions
        options.Show()
        options.boxEnableGmail.Checked = True
        options.txtGmailAddress.Text = address
        options.txtGmailPassword.Text = password
        Return options
    End Function

    <Fact>
    Public Sub SavePreferences_ClosesOptions()
        Dim options As New frmOptions
        options.Show()
        Assert.Null(Save(options))
        Assert.True(options.IsDisposed)
    End Sub

    <Fact>
    Public Sub StartWithWindows_WritesAndDeletesRunValue()
        Dim options As New frmOptions
        options.boxStartup.Checked = True
        Dim run As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
        Assert.EndsWith("Nucleus.exe", CStr(Registry.GetValue(run, "Nucleus", Nothing)))
        options.boxStartup.Checked = False
        Assert.Null(Registry.GetValue(run, "Nucleus", Nothing))
    End Sub

    <Fact>
    Public Sub Save_RefusesNonGmailAddressAndEmptyPassword()
        Dim options As frmOptions = OpenGmailOptions("me@example.com", "secret")
        Assert.Equal("You have entered an invalid Gmail address. Please try again.", Save(options))
        options.txtGmailAddress.Text = "me@googlemail.co.uk"
        options.txtGmailPassword.Text = "  "
        Assert.Equal("You have entered an invalid Gmail password. Please try again.", Save(options))
        Assert.False(options.IsDisposed)
        options.boxEnableGmail.Checked = False
        options.Close()
    End Sub

    <Fact>
    Public Sub GmailChecker_ShowsUnreadCountFromFeed()
        Dim mail As String = TempFolder()
        IO.File.WriteAllText(Path.Combine(mail, "1.txt"), "Hello")
        IO.File.WriteAllText(Path.Combine(mail, "2.txt"), "Invoice")
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim feedUrl As String = "http://127.0.0.1:" & port & "/mail/feed/atom"
        Dim feed As Process = Process.Start("mono", String.Join(" ", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GmailFeed.exe"), port, "me@gmail.com", "secret", mail))
        Try
            Dim answered As Boolean = False
            While Not answered
                Try
                    Call New WebClient().DownloadString(feedUrl)
                Catch ex As WebException When ex.Response Is Nothing
                    Threading.Thread.Sleep(100)
                    Continue While
                Catch ex As WebException
                End Try
                answered = True
            End While
            Global.Nucleus.My.MySettings.Default("GmailFeed") = feedUrl
            Dim top As New frmTop
            top.Show()

            Save(OpenGmailOptions("me@gmail.com", "wrong"))
            Dim until As Date = Date.Now.AddSeconds(3)
            While Date.Now < until
                Application.DoEvents()
            End While
            Assert.Equal("", top.lblGmail.Text)

            Dim options As frmOptions = OpenGmailOptions("me@gmail.com", "secret")
            Assert.Null(Save(options))
            Assert.True(options.IsDisposed)
            until = Date.Now.AddSeconds(10)
            While top.lblGmail.Text = "" AndAlso Date.Now < until
                Application.DoEvents()
            End While
            Assert.Equal("Unread Gmail messages: 2", top.lblGmail.Text)
            top.Close()
        Finally
            daemon.continue_checking = False
            feed.Kill()
        End Try
    End Sub
End Class

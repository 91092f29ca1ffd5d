Imports System.Xml

''' <summary>
''' Background checks: frmOptions sets the Gmail account and flags, then runs check_notifications
''' on a thread of its own.
''' </summary>
Module daemon
    Public gmail_name As String
    Public gmail_password As String
    Public check_gmail As Boolean
    Public continue_checking As Boolean

    Public Sub check_notifications()
        While continue_checking
            If check_gmail Then
                Try
                    Dim client As New Net.WebClient
                    client.Credentials = New Net.NetworkCredential(gmail_name, gmail_password)
                    Dim feed As New XmlDocument
                    feed.LoadXml(client.DownloadString(My.Settings.GmailFeed))
                    Dim count As String = feed.GetElementsByTagName("fullcount")(0).InnerText
                    ' My.Forms is per thread: the running main window is found among the open forms.
                    Dim top As frmTop = Application.OpenForms.OfType(Of frmTop)().First()
                    top.Invoke(Sub() top.lblGmail.Text = "Unread Gmail messages: " & count)
                Catch ex As Exception
                End Try
            End If
            Threading.Thread.Sleep(30000)
        End While
    End Sub
End Module

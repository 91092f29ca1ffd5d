' Runs a small text console: pressing Enter in the input box reads the typed line as a command and
' adds a result line to the list. The commands launch a program, end processes, run a web search,
' evaluate arithmetic, read the Windows key or uptime, clear the list, or close. Selecting a list
' line copies it to the clipboard, and math lines are cut down to their result. Commands are
' matched by prefix in a fixed order, and one catch reports a failure in any of them.
Imports System.Ninja.Utilities
Imports DevComponents.DotNetBar
Public Class frmConsole

    ''' <summary>
    ''' Shared helper that ends processes for "kill" and reads the product key for "get winkey".
    ''' </summary>
    Dim util As New UtilFunctions

    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Suppressing the key press keeps Enter from reaching the text box itself.
                e.SuppressKeyPress = True
                txt.Text = txt.Text.Trim
                If txt.Text.StartsWith("run") Then
                    ' Both spellings of msconfig start the same fixed System32 path.
                    If txt.Text.EndsWith("msconfig") Or txt.Text.EndsWith("msconfig.exe") Then
                        System.Diagnostics.Process.Start("C:\Windows\System32\msconfig.exe")
                        Me.lb.Items.Add("Launched application: msconfig.exe")
                    Else
                        If txt.Text.EndsWith(".exe") Then
                            Try
                                ' Every "run " is removed from the text, and what is left is
                                ' started as a path or file name, so "run notepad.exe" starts
                                ' "notepad.exe".
                                System.Diagnostics.Process.Start(txt.Text.Replace("run ", ""))
                            Catch ex As Exception
                                Me.lb.Items.Add("No such program found")
                            End Try
                        Else
                            Me.lb.Items.Add("No such program found")
                        End If
                    End If
                Else

                    If txt.Text.StartsWith("kill") Then
                        ' Remove(0, 5) drops "kill ", so "kill notepad" passes "notepad". A bare
                        ' "kill" throws here and is reported as an invalid command.
                        util.EndProcess(txt.Text.Remove(0, 5))
                        lb.Items.Add("Killed all processes called: " & txt.Text.Remove(0, 5))

                    ElseIf txt.Text.StartsWith("search") Then
                        Dim searchTerm As String = txt.Text.Remove(0, 6)
                        searchTerm = searchTerm.Trim
                        ' Escaped for the query string: spaces become "+", so "foo bar" becomes "foo+bar",
                        ' and "&", "#" or "+" become "%26", "%23" or "%2B".
                        searchTerm = Net.WebUtility.UrlEncode(searchTerm)
                        System.Diagnostics.Process.Start("http://www.google.com.au/#hl=en&output=search&q=" & searchTerm)
                        Me.lb.Items.Add("Performed search for: " & searchTerm)

                    ElseIf txt.Text.StartsWith("cal ") Then
                        Dim table As New DataTable
                        ' DataTable.Compute evaluates the expression, so "cal 2*(3+4)" gives 14.
                        Dim result As Object = table.Compute(txt.Text.Replace("cal ", ""), Nothing)
                        lb.Items.Add("(math) " & txt.Text.Replace("cal ", "") & " = " & result.ToString)

                    ElseIf IsNumeric(txt.Text.Remove(1, txt.Text.Length - 1)) Then
                        Dim table As New DataTable
                        Dim result As Object = table.Compute(txt.Text.Replace("cal ", ""), Nothing)
                        lb.Items.Add("(math) " & txt.Text.Replace("cal ", "") & " = " & result.ToString)

                    ElseIf txt.Text.StartsWith("get ") Then
                        If txt.Text = "get winkey" Then
                            lb.Items.Add(util.GetWindowsSerial("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\", "DigitalProductId"))
                        End If
                        If txt.Text = "get uptime" Then
                            Dim uptime As Double = Stopwatch.GetTimestamp() / Stopwatch.Frequency * 1000
                            ' The 64-bit timestamp counts from the system's start; in milliseconds, 7,200,000
                            ' gives 120 minutes, with the remainder truncated.
                            uptime = CLng(uptime) \ 1000 \ 60
                            lb.Items.Add("System uptime: " & uptime & " minutes.")
                        End If


                    ElseIf txt.Text = "close" Or txt.Text = "exit" Then
                        ' Closing the popup on frmTop's console button hides this console.
                        frmTop.btnConsole.ClosePopup()

                    ElseIf txt.Text = "clear" Then
                        lb.Items.Clear()


                    Else
                        lb.Items.Add("No such command: " & txt.Text)
                    End If
                End If
                ' The input box is emptied after every handled command.
                txt.Text = ""
            End If
        Catch ex As Exception
            ' Any exception from a command ends here, and the text that failed is echoed.
            lb.Items.Add("Invalid command: " & txt.Text)
            txt.Text = ""
        End Try


    End Sub

    Private Sub txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt.TextChanged

    End Sub

    Private Sub CopyToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipboardToolStripMenuItem.Click

    End Sub

    Private Sub lb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lb.SelectedIndexChanged
        Try
            For Each it As ListViewItem In lb.Items
                Dim str As String = it.Text
                If str.StartsWith("(math) ") Then
                    str = str.Replace("(math) ", "")
                    ' The text is cut through "= ", so "(math) 2+3 = 5" copies only "5".
                    str = str.Remove(0, str.IndexOf("=") + 2)
                End If
                If it.Selected = True Then
                    ' Each selected item overwrites the clipboard, so only the last selected one
                    ' remains.
                    Clipboard.SetText(str)
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' An empty list disables the menu.
        If lb.Items.Count = 0 Then
            ContextMenuStrip1.Enabled = False
        Else
            ContextMenuStrip1.Enabled = True
        End If
        If lb.SelectedItems.Count = 1 Then
            CopyToClipboardToolStripMenuItem.Visible = True
        Else
            ' Any selection other than exactly one item disables the whole menu, not just the copy
            ' entry.
            ContextMenuStrip1.Enabled = False
        End If
    End Sub
End Class

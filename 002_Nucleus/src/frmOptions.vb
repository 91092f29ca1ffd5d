Imports DevComponents.DotNetBar

''' <summary>
''' Options dialog that turns Gmail notification checking on or off, adds or removes the program
''' from the current user's Windows startup, and validates credentials before closing. Save sets
''' DialogResult to OK and closes, and only that path makes FormClosed hand the credentials to the
''' daemon and start its checking thread.
''' </summary>
Public Class frmOptions

    Private Sub frmOptions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        boxEnableGmail.Enabled = False
        groupGmail.Enabled = False

        ' Only Save Preferences keeps the checked address and password; the close button discards them.
        If Me.DialogResult = DialogResult.OK Then
            daemon.gmail_name = txtGmailAddress.Text
            daemon.gmail_password = txtGmailPassword.Text
            ' These values are assigned before Start, so they are in place when
            ' check_notifications begins. IsBackground lets the process exit without waiting for
            ' this thread.
            daemon.continue_checking = True

            Dim checker As New Threading.Thread(AddressOf Nucleus.daemon.check_notifications)
            checker.IsBackground = True
            checker.Start()
        End If
    End Sub

    Private Sub boxEnableGmail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxEnableGmail.CheckedChanged
        ' The daemon flag changes immediately, even if the dialog is later closed without saving.
        If boxEnableGmail.Checked Then
            groupGmail.Enabled = True
            daemon.check_gmail = True
        Else
            groupGmail.Enabled = False
            daemon.check_gmail = False
        End If
    End Sub

    Private Sub cboLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLanguage.SelectedIndexChanged

    End Sub

    Private Sub boxStartup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxStartup.CheckedChanged
        If boxStartup.Checked Then
            ' Registers the first module's full path as the Run value "Nucleus", so Windows
            ' launches it when this user logs on.
            Dim WSH = CreateObject("WScript.Shell")
            WSH.RegWrite("HKCU\Software\Microsoft\Windows\CurrentVersion\Run\Nucleus", Reflection.Assembly.GetExecutingAssembly().GetModules()(0).FullyQualifiedName())
        Else
            ' Errors are suppressed, so unchecking works even when no "Nucleus" value exists.
            On Error Resume Next
            My.Computer.Registry.CurrentUser.OpenSubKey( _
    "Software\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue("Nucleus")
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If daemon.check_gmail Then
            txtGmailAddress.Text = txtGmailAddress.Text.Trim
            txtGmailPassword.Text = txtGmailPassword.Text.Trim

            If Not txtGmailAddress.Text.Contains("@gmail.com") And Not txtGmailAddress.Text.Contains("@googlemail.") Then
                MessageBoxEx.Show("You have entered an invalid Gmail address. Please try again.")
                Return
            ElseIf txtGmailPassword.Text = "" Then
                MessageBoxEx.Show("You have entered an invalid Gmail password. Please try again.")
                Return
            End If
        End If

        ' FormClosed reads this result to decide whether to save and start checking.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class

Public Class frmTop

    Private Sub frmTop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The console lives inside btnConsole's popup.
        frmConsole.TopLevel = False
        ControlContainerItem1.Control = frmConsole
    End Sub

    Private Sub btnOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        frmOptions.Show()
    End Sub
End Class

Imports Nucleus
Imports Xunit

Public Class OptionsTests

    <Fact>
    Public Sub SavePreferences_ClosesOptions()
        Dim options As New frmOptions
        options.Show()
        options.btnSave.PerformClick()
        Assert.True(options.IsDisposed)
    End Sub
End Class

<Collection("Program")>
Public Class StartupTests
    <Fact>
    Public Sub StartOpensMainWindowAndReadsSettings()
        Ui.StartProgram()
        Dim shown = Ui.Run(Function() App.AppState.MainForm.Visible)
        Assert.True(shown)
        Assert.True(File.Exists(App.AppState.SearchPattern))
        Assert.StartsWith(Ui.DataHome, App.AppState.FolderPath)
    End Sub
End Class

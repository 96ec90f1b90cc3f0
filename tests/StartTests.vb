Public Class StartTests
    <Fact>
    Public Sub StartHandsOverFromVersionWindowToMainWindow()
        Dim objMain = UI.Main
        Assert.True(UI.Run(Function() objMain.Visible))
        Assert.Equal(Language.Main_Form_Text(1), UI.Run(Function() objMain.Text))
        Assert.False(UI.Run(Function() Application.OpenForms.OfType(Of FormVersion)().Single().Visible))
        Assert.Equal("DUET Ver." & Constant.VERSION, UI.Run(Function() objMain.tbInformation.Text))
    End Sub
End Class

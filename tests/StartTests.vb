Public Class StartTests
    <Fact>
    Public Sub MainWindowLoadsWithTextsAndLog()
        Dim form As New MapConvForm()
        form.Show()
        Application.DoEvents()
        Assert.False(String.IsNullOrEmpty(SharedState.GetText(0)))
        form.Close()
    End Sub
End Class

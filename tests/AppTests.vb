''' <summary>
''' Runs the program, sets ComVar and closes its first form once it is idle, then checks the values
''' that a fresh settings instance reads.
''' </summary>
Public Class AppTests
    ' Starts the program, changes ComVar in its window, closes it, and reads what was saved.
    <Fact>
    Public Sub ClosingTheWindowSavesTheSettings()
        Assert.Equal("COM2", Global.My.MySettings.Default.ComVar)
        Dim closeWindow As EventHandler = Nothing
        closeWindow = Sub(sender, e)
                          ' Idle fires repeatedly, so the handler removes itself and runs only
                          ' once.
                          RemoveHandler Application.Idle, closeWindow
                          Global.My.MySettings.Default.ComVar = "COM7"
                          Application.OpenForms(0).Close()
                      End Sub
        AddHandler Application.Idle, closeWindow
        Global.My.MyApplication.Main(New String() {})
        ' A new instance reads the stored values, not the ones Default holds in memory.
        Dim saved As New Global.My.MySettings()
        Assert.Equal("COM7", saved.ComVar)
        Assert.Equal("9600", saved.BAUD)
        Assert.Equal("2", saved.SendeTakt)
        Assert.Equal(6, saved.TestKanalMax)
    End Sub
End Class

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's Form1 as a user does, on the board stand-in over a temporary folder.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly board As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly form As New Set_LED.Form1()

    Public Sub New()
        Directory.CreateDirectory(board)
        Environment.SetEnvironmentVariable("EDU05_BOARD", board)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(board, True)
    End Sub

    Private Sub Click(ByVal name As String)
        CType(form.Controls(name), Button).PerformClick()
    End Sub

    Private Function BoardFile(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(board, name)).Trim()
    End Function

    <Fact>
    Public Sub OpenConnectsAndSetsTheOutputMode()
        Click("Button1")
        Assert.Equal("EDU05 connected.", form.Controls("Label1").Text)
        Assert.Equal("0", BoardFile("mode"))
    End Sub

    <Fact>
    Public Sub OpenWithoutBoardReportsNotFound()
        Environment.SetEnvironmentVariable("EDU05_BOARD", Path.Combine(board, "missing"))
        Click("Button1")
        Assert.Equal("EDU05 not found.", form.Controls("Label1").Text)
    End Sub

    <Fact>
    Public Sub ButtonsLightAndClearTheLeds()
        Click("Button1")
        Click("Button3")
        Assert.Equal("1", BoardFile("leds"))
        Click("Button5")
        Assert.Equal("2", BoardFile("leds"))
        Click("Button6")
        Assert.Equal("28", BoardFile("leds"))
        Click("Button4")
        Assert.Equal("0", BoardFile("leds"))
    End Sub

    <Fact>
    Public Sub CloseDisconnects()
        Click("Button1")
        Click("Button2")
        Assert.Equal("EDU05 disconnected.", form.Controls("Label1").Text)
    End Sub
End Class

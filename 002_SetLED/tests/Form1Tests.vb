''' <summary>
''' The jobs of Set_LED's Form1, through the board stand-in.
''' </summary>
Public Class Form1Tests
    Inherits BoardFormTest(Of Set_LED.Form1)

    <Fact>
    Public Sub OpenConnectsAndSetsTheOutputMode()
        Click("Button1")
        Assert.Equal("EDU05 connected.", form.Controls("Label1").Text)
        ' The SetLED form writes mode 0, where the ReadButton form writes 1.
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
        ' Each click replaces the leds value instead of adding to it: after 1, Button5 gives 2,
        ' not 3.
        Assert.Equal("1", BoardFile("leds"))
        Click("Button5")
        Assert.Equal("2", BoardFile("leds"))
        Click("Button6")
        ' 28 is 4 + 8 + 16, so one click sets bits 2 to 4 together, and Button4 then writes 0 to
        ' clear them all.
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

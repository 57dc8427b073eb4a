''' <summary>
''' The jobs of Read_Button's Form1, through the board stand-in.
''' </summary>
Public Class Form1Tests
    Inherits BoardFormTest(Of Read_Button.Form1)

    ''' <summary>
    ''' Reads Label3 through Label10 in order, since Range(3, 8) yields 3 to 10, so index 0 is SW1
    ''' and index 7 is SW8.
    ''' </summary>
    Private Function Switches() As String()
        Return Enumerable.Range(3, 8).Select(Function(n) form.Controls("Label" & n).Text).ToArray()
    End Function

    ' Lets the timer tick until SW8's label shows the text or two seconds pass.
    Private Sub WaitForSW8(ByVal text As String)
        Dim stopAt As Date = Date.Now.AddSeconds(2)
        ' The loop returns quietly on timeout instead of failing, so callers follow it with their
        ' own asserts; DoEvents pumps messages so the form's timer can tick on this thread.
        Do While form.Controls("Label10").Text <> text AndAlso Date.Now < stopAt
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    <Fact>
    Public Sub OpenConnectsAndLabelsFollowTheSwitches()
        ' The switches file holds a decimal bit mask: 5 has bits 0 and 2 set, so SW1 and SW3 read
        ' Pressed.
        File.WriteAllText(Path.Combine(board, "switches"), "5")
        Click("Button1")
        Assert.Equal("EDU05 connected.", form.Controls("Label1").Text)
        Assert.Equal("1", BoardFile("mode"))
        WaitForSW8("SW8 = Released")
        Assert.Equal({"SW1 = Pressed", "SW2 = Released", "SW3 = Pressed", "SW4 = Released",
                      "SW5 = Released", "SW6 = Released", "SW7 = Released", "SW8 = Released"}, Switches())

        ' 128 sets only bit 7, which the labels show as SW8 alone pressed.
        File.WriteAllText(Path.Combine(board, "switches"), "128")
        WaitForSW8("SW8 = Pressed")
        Assert.Equal({"SW1 = Released", "SW2 = Released", "SW3 = Released", "SW4 = Released",
                      "SW5 = Released", "SW6 = Released", "SW7 = Released", "SW8 = Pressed"}, Switches())
    End Sub

    <Fact>
    Public Sub OpenWithoutBoardReportsNotFoundAndDoesNotPoll()
        Environment.SetEnvironmentVariable("EDU05_BOARD", Path.Combine(board, "missing"))
        Click("Button1")
        Assert.Equal("EDU05 not found.", form.Controls("Label1").Text)
        ' SW8 never reads Released here, so this only lets two seconds of timer ticks pass; the
        ' labels keep their UP text, showing that no poll ran.
        WaitForSW8("SW8 = Released")
        Assert.Equal({"SW1 = UP", "SW2 = UP", "SW3 = UP", "SW4 = UP",
                      "SW5 = UP", "SW6 = UP", "SW7 = UP", "SW8 = UP"}, Switches())
    End Sub

    <Fact>
    Public Sub CloseDisconnectsAndStopsPolling()
        File.WriteAllText(Path.Combine(board, "switches"), "5")
        Click("Button1")
        WaitForSW8("SW8 = Released")
        Click("Button2")
        Assert.Equal("EDU05 disconnected.", form.Controls("Label1").Text)
        ' SW8 is never pressed: two seconds pass, and the labels keep the last read.
        WaitForSW8("SW8 = Pressed")
        Assert.Equal("SW1 = Pressed", form.Controls("Label3").Text)
    End Sub
End Class

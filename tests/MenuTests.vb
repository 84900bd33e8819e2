Imports Xunit

''' <summary>
''' Needs no Open: the start state alone shows the title, the prompt, the four game entries and the
''' 1000 balance.
''' </summary>
Public Class MenuTests
    Inherits FormTest

    <Fact>
    Public Sub StartShowsMenuAndBalance()
        Assert.Equal("Marlin Casino", Ctl("Title").Text)
        Assert.Equal("Please Select a Game to play", Ctl("PromptLbl").Text)
        Assert.Equal("Black Jack", Ctl("BJlbl").Text)
        Assert.Equal("Slots", Ctl("SlotsLbl").Text)
        Assert.Equal("High Low", Ctl("HighLow").Text)
        Assert.Equal("Baccarat", Ctl("baccaratbtn").Text)
        AssertMenu()
        AssertShown("Moneylbl")
        AssertBalance(1000)
    End Sub
End Class

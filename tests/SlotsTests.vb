Imports Xunit

''' <summary>
''' Reel symbols follow SlotList: 0 Cherry, 1 Grape, 2 Orange, 3 Seven, 4 Lemon.
''' </summary>
Public Class SlotsTests
    Inherits FormTest

    <Fact>
    Public Sub RollCosts25AndPaysAPairThenQuitReturnsToMenu()
        Open("SlotsLbl")
        AssertShown("SlotPB", "RollBtn", "Quit2Btn")
        ' Cherry, Cherry, Seven: the pair nets 25 over the 25 roll cost, taking 1000 to 1025.
        Reels(0, 0, 3)
        Press("RollBtn")
        AssertShown("SlotPB1", "SlotPB2", "SlotPB3")
        Assert.NotNull(DirectCast(Ctl("SlotPB3"), PictureBox).Image)
        AssertBalance(1025)

        Press("Quit2Btn")
        AssertMenu()
        AssertHidden("SlotPB", "RollBtn", "SlotPB1")
    End Sub

    <Fact>
    Public Sub ThreeOfAKindNetsPlus75AndNoMatchMinus25()
        Open("SlotsLbl")
        ' Three Oranges net 75, from 1000 to 1075; the mixed spin after it loses only the 25 roll
        ' cost, leaving 1050.
        Reels(2, 2, 2)
        Press("RollBtn")
        AssertBalance(1075)
        Reels(0, 1, 2)
        Press("RollBtn")
        AssertBalance(1050)
    End Sub

    <Fact>
    Public Sub UnderTwentyFiveGoesBackToMenuWithSlotsDisabled()
        ' A Black Jack hand lost 16 to 18 leaves 10.
        Open("BJlbl")
        ' 10C 6C against 10D 8D: 16 loses to 18 with no draws, so the 990 stake leaves 10.
        Cards(36, 20, 37, 29)
        Bet("990")
        Press("Dealbtn")
        Press("Standbtn")
        Press("Quitbtn")

        Open("SlotsLbl")
        ' With 10 below the 25 roll cost, the press spins nothing and keeps the balance at 10;
        ' only Slots is disabled, and Black Jack stays open.
        Press("RollBtn")
        AssertBalance(10)
        AssertMenu()
        AssertShown("ResultLbl")
        AssertHidden("SlotPB", "RollBtn")
        Assert.Equal("You don't have enough money to play this game. please add more funds and try again!", Ctl("ResultLbl").Text)
        Assert.False(Ctl("SlotsLbl").Enabled)
        Assert.True(Ctl("BJlbl").Enabled)
    End Sub
End Class

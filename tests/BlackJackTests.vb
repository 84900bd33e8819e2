Imports Xunit

''' <summary>
''' Card indexes follow CardList: 0 AC, 4 2C, 8 3C, ..., 36 10C, 40 JC, 48 KC; rank position * 4 + suit.
''' </summary>
Public Class BlackJackTests
    Inherits FormTest

    Public Sub New()
        Open("BJlbl")
    End Sub

    Private Sub Deal(stake As String, ParamArray indexes As Integer())
        Cards(indexes)
        Bet(stake)
        Press("Dealbtn")
    End Sub

    <Fact>
    Public Sub DealHitStandWinsAndQuitReturnsToMenu()
        AssertShown("BJpb", "Dealbtn", "Quitbtn", "Bettxt")
        ' Player 10C 5C, dealer 10D 6C, the hit 4C, the dealer's draw 2C.
        Deal("100", 36, 16, 37, 20, 12, 4)
        AssertShown("card1", "card2", "Dealer1", "Dealer2", "Hitbtn", "Standbtn")
        Assert.Equal("15", Ctl("Scorelbl").Text)
        Assert.Equal("16", Ctl("DealerLbl").Text)
        AssertBalance(900)
        Assert.False(Ctl("Dealbtn").Enabled, "Deal should wait for Stand")

        Press("Hitbtn")
        AssertShown("card3")
        Assert.Equal("19", Ctl("Scorelbl").Text)

        Press("Standbtn")
        AssertShown("Dealer3")
        Assert.Equal("18", Ctl("DealerLbl").Text)
        AssertBalance(1100)
        AssertHidden("Hitbtn", "Standbtn")
        Assert.True(Ctl("Dealbtn").Enabled)

        Press("Quitbtn")
        AssertMenu()
        AssertHidden("BJpb", "Dealbtn", "card1", "Dealer1")
    End Sub

    <Fact>
    Public Sub BetOverBalanceShowsMessageAndDealsNothing()
        Bet("5000")
        Press("Dealbtn")
        Assert.Equal("Bet Too much money, Try again", Ctl("ResultLbl").Text)
        Assert.Equal("", Ctl("Bettxt").Text)
        AssertHidden("card1", "Dealer1", "Hitbtn")
        AssertBalance(1000)
    End Sub

    <Fact>
    Public Sub BetThatIsNotAPositiveWholeNumberDealsNothing()
        For Each stake In {"ten", "-100"}
            Bet(stake)
            Press("Dealbtn")
            AssertHidden("card1", "Dealer1", "Hitbtn")
            AssertBalance(1000)
        Next
    End Sub

    <Fact>
    Public Sub BustOnHitSettlesAtOnce()
        ' Player 10C 9C takes KC; the dealer's 10D 7C stands on 17.
        Deal("100", 36, 32, 37, 24, 48)
        Press("Hitbtn")
        Assert.Equal("29", Ctl("Scorelbl").Text)
        AssertHidden("Hitbtn", "Standbtn", "Dealer3")
        Assert.True(Ctl("Bettxt").Enabled)
        AssertBalance(900)
    End Sub

    <Fact>
    Public Sub DealerDrawsTo17ThenStandsAndHigherDealerKeepsStake()
        ' Player 10C 6C; the dealer's 10D 2C draws 5C to 17 and stops. The last four cards are for
        ' a re-deal that must not come.
        Deal("100", 36, 20, 37, 4, 16, 40, 41, 44, 45)
        Press("Standbtn")
        Assert.Equal("17", Ctl("DealerLbl").Text)
        AssertShown("Dealer3")
        AssertHidden("Dealer4")
        AssertBalance(900)

        ' The lost stake is not dealt again from the empty bet box.
        Press("Dealbtn")
        AssertHidden("card1", "Hitbtn")
        AssertBalance(900)
    End Sub

    <Fact>
    Public Sub DealerBustPaysTheStakeTwice()
        ' Player 10C 6C; the dealer's 10D 6D draws KC.
        Deal("100", 36, 20, 37, 21, 48)
        Press("Standbtn")
        Assert.Equal("26", Ctl("DealerLbl").Text)
        AssertBalance(1100)
    End Sub

    <Fact>
    Public Sub EqualTotalsReturnTheStake()
        Deal("100", 36, 28, 37, 29)
        Press("Standbtn")
        AssertBalance(1000)
        Assert.True(Ctl("Bettxt").Enabled)
    End Sub

    <Fact>
    Public Sub AceOfClubsDrawnAfterTheDealFillsItsSlot()
        ' Player 2C 3C hits AC, then 4D; the dealer's 10C 2D draws 10D and busts.
        Deal("100", 4, 8, 36, 5, 0, 13, 37)
        Press("Hitbtn")
        Press("Hitbtn")
        AssertShown("card3", "card4")
        Assert.Equal("10", Ctl("Scorelbl").Text)
        Press("Standbtn")

        ' The dealer's 10C 2D draws AC, then 4D to 17.
        Deal("100", 4, 8, 36, 5, 0, 13)
        Press("Standbtn")
        AssertShown("Dealer3", "Dealer4")
        Assert.Equal("17", Ctl("DealerLbl").Text)
    End Sub

    <Fact>
    Public Sub LosingTheWholeBalanceDisablesEveryGame()
        ' Player 10C 6C busts on KC against the dealer's 10D 8D.
        Deal("1000", 36, 20, 37, 29, 48)
        Press("Hitbtn")
        AssertOutOfFunds()
    End Sub

    <Fact>
    Public Sub LosingTheWholeBalanceToAHigherDealerDisablesEveryGame()
        ' Player 10C 6C stands; the dealer's 10D 8D stands on 18.
        Deal("1000", 36, 20, 37, 29)
        Press("Standbtn")
        AssertOutOfFunds()
    End Sub

    Private Sub AssertOutOfFunds()
        AssertBalance(0)
        AssertMenu()
        AssertShown("ResultLbl")
        AssertHidden("BJpb", "Dealbtn")
        Assert.Equal("You ran out out of funds, add more to play again", Ctl("ResultLbl").Text)
        For Each game In {"BJlbl", "SlotsLbl", "HighLow", "baccaratbtn"}
            Assert.False(Ctl(game).Enabled, game & " should be disabled")
        Next
    End Sub
End Class

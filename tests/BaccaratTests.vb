Imports Xunit

''' <summary>
''' Tens and faces count 0 in baccarat; the card indexes are those of the Black Jack tests.
''' </summary>
Public Class BaccaratTests
    Inherits FormTest

    Public Sub New()
        Open("baccaratbtn")
        Bet("100")
    End Sub

    <Fact>
    Public Sub PlayerBetDrawsAndPaysAWin()
        AssertShown("BJpb", "PlayerBtn", "DealerBtn", "quit4", "Bettxt")
        ' Player 2C 3C draws 4C to 9; the dealer's 10C KC draws 2D.
        Cards(4, 8, 36, 48, 12, 5)
        Press("PlayerBtn")
        AssertShown("card1", "card2", "card3", "Dealer1", "Dealer2", "Dealer3")
        Assert.Equal("9", Ctl("Scorelbl").Text)
        Assert.Equal("2", Ctl("DealerLbl").Text)
        AssertBalance(1100)
    End Sub

    <Fact>
    Public Sub NegativeBetDealsOnNeitherSide()
        Bet("-100")
        Press("PlayerBtn")
        Press("DealerBtn")
        AssertHidden("card1", "Dealer1")
        AssertBalance(1000)
    End Sub

    <Fact>
    Public Sub DealerBetPaysNinetyFivePercent()
        ' Player 10C 2C draws JC to 2; the dealer's 10D 3H draws 4D to 7.
        Cards(36, 4, 37, 10, 40, 13)
        Press("DealerBtn")
        AssertShown("card3", "Dealer3")
        Assert.Equal("7", Ctl("DealerLbl").Text)
        AssertBalance(1095)
    End Sub

    <Fact>
    Public Sub NaturalSettlesWithNoThirdCard()
        ' 8C 10C against 8D JC: 8 each, a tie.
        Cards(28, 36, 29, 40)
        Press("PlayerBtn")
        AssertHidden("card3", "Dealer3")
        AssertBalance(1000)
    End Sub

    <Fact>
    Public Sub PlayerSixOrSevenSettlesAtOnce()
        ' 6C 10C against 2C 3C.
        Cards(20, 36, 4, 8)
        Press("PlayerBtn")
        AssertHidden("card3", "Dealer3")
        AssertBalance(1100)
    End Sub

    <Fact>
    Public Sub DealerStandsOrDrawsByThePlayersTotal()
        ' The dealer's 2D 2H stands on 4 when the player's 2C 3C draws 4D to 9.
        Cards(4, 8, 5, 6, 13)
        Press("PlayerBtn")
        AssertHidden("Dealer3")
        AssertBalance(1100)
        ' The dealer's 3C 3D draws on 6 when the player's 2C 2D draws 2H to 6; 10C keeps it at 6.
        Cards(4, 5, 8, 9, 6, 36)
        Press("PlayerBtn")
        AssertShown("Dealer3")
        Assert.Equal("6", Ctl("DealerLbl").Text)
        AssertBalance(1100)
    End Sub

    <Fact>
    Public Sub DealerStandsOnFiveAgainstEightOnBothBets()
        ' Player 2C 3C draws 3D to 8; the dealer's 2D 3H stands on 5.
        Cards(4, 8, 5, 10, 9)
        Press("PlayerBtn")
        AssertHidden("Dealer3")
        Assert.Equal("5", Ctl("DealerLbl").Text)
        AssertBalance(1100)
        Cards(4, 8, 5, 10, 9)
        Press("DealerBtn")
        AssertHidden("Dealer3")
        AssertBalance(1000)
    End Sub
End Class

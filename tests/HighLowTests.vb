Imports Xunit

''' <summary>
''' Plays High Low from its menu label. Each Deal queues two card indexes: the first is shown before
''' the guess and the second is compared against it.
''' </summary>
Public Class HighLowTests
    Inherits FormTest

    Public Sub New()
        Open("HighLow")
    End Sub

    Private Sub Deal(stake As String, first As Integer, second As Integer)
        Cards(first, second)
        Bet(stake)
        Press("Deal3")
    End Sub

    <Fact>
    Public Sub DealThenRightHighGuessPaysAndQuitReturnsToMenu()
        AssertShown("BJpb", "Deal3", "Quit3", "Bettxt")
        ' 5C, then 9C.
        Deal("100", 16, 32)
        AssertShown("SlotPB2", "HighBtn", "LowBtn")
        Assert.NotNull(DirectCast(Ctl("SlotPB2"), PictureBox).Image)
        ' The stake is taken at the deal, so 1000 drops to 900 before any guess; a right guess
        ' returns twice the stake, reaching 1100.
        AssertBalance(900)
        Assert.False(Ctl("Deal3").Enabled, "Deal should wait for the guess")

        Press("HighBtn")
        Assert.NotNull(DirectCast(Ctl("SlotPB1"), PictureBox).Image)
        AssertHidden("HighBtn", "LowBtn")
        AssertShown("Bettxt")
        AssertBalance(1100)
        Assert.True(Ctl("Deal3").Enabled)

        Press("Quit3")
        AssertMenu()
        AssertHidden("BJpb", "Deal3", "SlotPB1", "SlotPB2")
    End Sub

    <Fact>
    Public Sub RightLowGuessPaysAndEqualValuesReturnTheStake()
        ' 9C then 5C: the second card is lower, so Low wins and the balance goes from 1000 to 900,
        ' then 1100.
        Deal("100", 32, 16)
        Press("LowBtn")
        AssertBalance(1100)
        ' 10C, then KC: both are worth 10.
        Deal("100", 36, 48)
        AssertBalance(1000)
        ' A tie returns only the stake, taking 1000 back to 1100.
        Press("HighBtn")
        AssertBalance(1100)
    End Sub

    <Fact>
    Public Sub BetOverBalanceOrNegativeIsRefused()
        ' 5000 exceeds the 1000 balance, so nothing is dealt and the bet box stays shown.
        Bet("5000")
        Press("Deal3")
        AssertHidden("HighBtn", "LowBtn", "SlotPB2")
        AssertShown("Bettxt")
        AssertBalance(1000)
        Bet("-100")
        Press("Deal3")
        AssertHidden("HighBtn", "LowBtn")
        AssertBalance(1000)
    End Sub
End Class

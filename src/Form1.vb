''' <summary>
''' Runs four betting games on one form: blackjack, a three-reel slot machine, high-low and
''' baccarat. A home screen switches between them by showing and enabling a different set of
''' controls for each game. The card games draw card indexes 0 to 51 from the shared cards
''' generator, show them through CardList images, and turn each index into a point value with banded
''' If chains; the slot machine uses its own generator and SlotList. One money balance is shared by
''' all games: each round takes its stake first, then adds back nothing, the stake or a payout, and
''' shows the result in Moneylbl. The score, dscore and card-slot fields are reused across games, so
''' each game resets them before it deals, and a settled round that leaves exactly 0 sends the
''' player home with every game entry disabled.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' cards draws every card of the card games; slot only drives the reels.
    ''' </summary>
    Dim cards As New Random
    Dim slot As New Random
    ''' <summary>
    ''' Running totals shared across games. In blackjack and baccarat, score is the player's total
    ''' and dscore the dealer's. In high-low, dscore holds the first card's value and score the
    ''' second card's. Baccarat keeps only the last digit of each total.
    ''' </summary>
    Dim score, dscore As Integer
    ''' <summary>
    ''' Indexes 0 to 51 of the first two player (c) and dealer (d) cards. Each index picks the
    ''' card's image from CardList and, through the banded If chains, the card's point value.
    ''' </summary>
    Dim c1, c2, d1, d2 As Integer
    ''' <summary>
    ''' -1 marks a card slot as not yet drawn. Hit and Stand fill the first slot still below 0. The
    ''' duplicate checks compare a new draw against every slot, and an unused slot never matches
    ''' because no draw is ever -1.
    ''' </summary>
    Dim c3 As Integer = -1
    Dim c4 As Integer = -1
    Dim d3 As Integer = -1
    Dim c5 As Integer = -1
    Dim d4 As Integer = -1
    Dim d5 As Integer = -1
    ''' <summary>
    ''' This is the current stake in whole units, read from Bettxt. A value of 0 or less means no
    ''' bet has been accepted.
    ''' </summary>
    Dim bet As Integer = 0
    ''' <summary>
    ''' High-low cards: hld is the first card, drawn by Deal3 and shown in SlotPB2; hlu is the
    ''' second card, drawn by HighBtn or LowBtn and shown in SlotPB1.
    ''' </summary>
    Dim hlu, hld As Integer
    ''' <summary>
    ''' Balance shared by all four games, starting at 1000. It is a Double because a dealer-side
    ''' baccarat win adds bet * 0.95, which can leave cents; the C2 format shows two decimals.
    ''' </summary>
    Dim money As Double = 1000

    ''' <summary>
    ''' Switches from the home screen to the blackjack table. Card images are cleared so an earlier
    ''' hand cannot reappear, but the boxes' visibility is left to Deal, and Hit and Stand stay
    ''' hidden until a bet is dealt.
    ''' </summary>
    Private Sub BJlbl_Click(sender As Object, e As EventArgs) Handles BJlbl.Click

        BJlbl.Enabled = False
        BJlbl.Visible = False
        Title.Visible = False
        PromptLbl.Visible = False
        HomePB.Visible = False

        BJpb.Visible = True
        Dealbtn.Visible = True
        Quitbtn.Visible = True
        Dealbtn.Enabled = True
        Quitbtn.Enabled = True
        Deck.Visible = True
        card2.Image = Nothing
        card1.Image = Nothing
        card3.Image = Nothing
        card4.Image = Nothing
        card5.Image = Nothing
        Dealer1.Image = Nothing
        Dealer2.Image = Nothing
        Dealer3.Image = Nothing
        Dealer4.Image = Nothing
        Dealer5.Image = Nothing
        Bettxt.Visible = True
        Bettxt.Enabled = True
        DealerLbl.Visible = True
        Scorelbl.Visible = True
        ' The other game entries are turned off so only one game's controls are live at a time;
        ' Quitbtn turns them back on.
        SlotsLbl.Enabled = False
        SlotsLbl.Visible = False
        HighLow.Visible = False
        HighLow.Enabled = False
        Deal3.Enabled = False
        Deal3.Visible = False
        Quit3.Visible = False
        Quit3.Enabled = False
        baccaratbtn.Visible = False
        baccaratbtn.Enabled = False
        ResultLbl.Visible = False

    End Sub

    ''' <summary>
    ''' Builds the home screen: the game entries are live and the controls of each game are hidden
    ''' and disabled. The balance label is filled here because the games rewrite it only when money
    ''' changes.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        BJpb.Visible = False

        Title.Visible = True
        BJlbl.Enabled = True
        BJlbl.Visible = True
        HighLow.Visible = True
        HighLow.Enabled = True
        HomePB.Visible = True
        PromptLbl.Visible = True
        card1.Visible = False
        card2.Visible = False
        card3.Visible = False
        card4.Visible = False
        card5.Visible = False
        Dealbtn.Visible = False
        Quitbtn.Visible = False
        Dealbtn.Enabled = False
        Quitbtn.Enabled = False
        Deck.Visible = False
        Dealer1.Visible = False
        Dealer2.Visible = False
        Dealer3.Visible = False
        Dealer4.Visible = False
        Dealer5.Visible = False
        Hitbtn.Enabled = False
        Standbtn.Enabled = False
        Hitbtn.Visible = False
        Standbtn.Visible = False
        Bettxt.Visible = False
        Bettxt.Enabled = False
        DealerLbl.Visible = False
        Scorelbl.Visible = False
        SlotPB.Visible = False
        RollBtn.Enabled = False
        RollBtn.Visible = False
        Quit2Btn.Enabled = False
        Quit2Btn.Visible = False
        SlotsLbl.Enabled = True
        SlotPB1.Visible = False
        SlotPB2.Visible = False
        SlotPB3.Visible = False
        Deal3.Visible = False
        Deal3.Enabled = False
        Quit3.Visible = False
        Quit3.Enabled = False
        HighBtn.Visible = False
        HighBtn.Enabled = False
        LowBtn.Visible = False
        LowBtn.Enabled = False
        baccaratbtn.Enabled = True
        baccaratbtn.Visible = True
        quit4.Visible = False
        quit4.Enabled = False
        Hit2.Visible = False
        Hit2.Enabled = False
        PlayerBtn.Visible = False
        PlayerBtn.Enabled = False
        DealerBtn.Visible = False
        DealerBtn.Enabled = False
        ResultLbl.Visible = False
        ResultLbl.Enabled = False

        ' C2 formats the Double as currency with two decimals, using the current culture's symbol.
        Moneylbl.Text = money.ToString("C2")


    End Sub
    ''' <summary>
    ''' Starts a blackjack hand: checks and takes the stake, deals two distinct cards each to player
    ''' and dealer, totals them, and hands control to Hit and Stand. Standbtn_Click finishes the
    ''' dealer's hand and settles the bet.
    ''' </summary>
    Private Sub Dealbtn_Click(sender As Object, e As EventArgs) Handles Dealbtn.Click

        ' All ten boxes are hidden first, so a rejected bet leaves the table empty instead of
        ' showing the last hand.
        card1.Visible = False
        card2.Visible = False
        card3.Visible = False
        card4.Visible = False
        card5.Visible = False
        Dealer1.Visible = False
        Dealer2.Visible = False
        Dealer3.Visible = False
        Dealer4.Visible = False
        Dealer5.Visible = False

        ' When the text is not numeric, bet keeps the value it already held. When the text is
        ' numeric but not a whole Integer, such as "12.5", TryParse sets bet to 0 and nothing is
        ' dealt. A negative whole number deals nothing either.
        If IsNumeric(Bettxt.Text) = True Then
            Integer.TryParse(Bettxt.Text, bet)
        End If

        ' Nothing is dealt for a zero or negative stake; the table stays cleared and Deal stays
        ' enabled.
        If bet > 0 Then

            ' The stake leaves the balance now. Settlement in Standbtn_Click adds back 0, bet or
            ' bet + bet, so a win nets +bet and a push nets 0.
            money = money - bet

            ' A stake larger than the balance is undone here. Example: money 100 and bet 150 give
            ' -50, so 150 is added back and money is 100 again. Refresh paints the message before
            ' Sleep blocks the UI thread for one second, and the message is then hidden.
            If money < 0 Then
                money = money + bet
                ResultLbl.Text = "Bet Too much money, Try again"
                ResultLbl.Visible = True
                Me.Refresh()
                System.Threading.Thread.Sleep(1000)
                ResultLbl.Visible = False
                ' Clearing bet and the box keeps the rejected amount from being used by the next
                ' Deal.
                bet = 0
                Bettxt.Text = ""

                Exit Sub

            End If

            Moneylbl.Text = money.ToString("C2")

            ' The bet box and Deal stay locked until Stand settles the hand, so the stake cannot
            ' change or be taken again in the middle of a hand.
            Bettxt.Enabled = False
            Dealbtn.Enabled = False
            ' Totals restart at 0 and the extra slots go back to -1, so Hit starts with card3 and
            ' Stand starts with Dealer3 for the new hand.
            score = 0
            dscore = 0

            c3 = -1
            c4 = -1
            c5 = -1
            d3 = -1
            d4 = -1
            d5 = -1

            ' Next(0, 52) returns 0 to 51, one index per CardList image. The four draws are
            ' independent, so repeats can occur and are handled below.
            c1 = cards.Next(0, 52)
            c2 = cards.Next(0, 52)
            d1 = cards.Next(0, 52)
            d2 = cards.Next(0, 52)

            ' The six comparisons cover every pair of the four cards. When any pair matches, all
            ' four cards are redrawn, not just one, until they are pairwise distinct.
            While c1 = c2 Or c1 = d1 Or c1 = d2 Or c2 = d1 Or c2 = d2 Or d1 = d2
                c1 = cards.Next(0, 52)
                c2 = cards.Next(0, 52)
                d1 = cards.Next(0, 52)
                d2 = cards.Next(0, 52)
            End While

            ' Blackjack value: each band of four indexes shares one value, index \ 4 + 1 for 0 to
            ' 35, and 10 for 36 to 51. Example: index 13 gives 4 and index 40 gives 10. Each
            ' card's value is fixed, so a total is a plain sum with no alternative count.
            If c1 = 0 Or c1 = 1 Or c1 = 2 Or c1 = 3 Then
                score = score + 1
            ElseIf c1 = 4 Or c1 = 5 Or c1 = 6 Or c1 = 7 Then
                score = score + 2
            ElseIf c1 = 8 Or c1 = 9 Or c1 = 10 Or c1 = 11 Then
                score = score + 3
            ElseIf c1 = 12 Or c1 = 13 Or c1 = 14 Or c1 = 15 Then
                score = score + 4
            ElseIf c1 = 16 Or c1 = 17 Or c1 = 18 Or c1 = 19 Then
                score = score + 5
            ElseIf c1 = 20 Or c1 = 21 Or c1 = 22 Or c1 = 23 Then
                score = score + 6
            ElseIf c1 = 24 Or c1 = 25 Or c1 = 26 Or c1 = 27 Then
                score = score + 7
            ElseIf c1 = 28 Or c1 = 29 Or c1 = 30 Or c1 = 31 Then
                score = score + 8
            ElseIf c1 = 32 Or c1 = 33 Or c1 = 34 Or c1 = 35 Then
                score = score + 9
            Else
                score = score + 10
            End If

            ' Same bands as c1, added to the player's total.
            If c2 = 0 Or c2 = 1 Or c2 = 2 Or c2 = 3 Then
                score = score + 1
            ElseIf c2 = 4 Or c2 = 5 Or c2 = 6 Or c2 = 7 Then
                score = score + 2
            ElseIf c2 = 8 Or c2 = 9 Or c2 = 10 Or c2 = 11 Then
                score = score + 3
            ElseIf c2 = 12 Or c2 = 13 Or c2 = 14 Or c2 = 15 Then
                score = score + 4
            ElseIf c2 = 16 Or c2 = 17 Or c2 = 18 Or c2 = 19 Then
                score = score + 5
            ElseIf c2 = 20 Or c2 = 21 Or c2 = 22 Or c2 = 23 Then
                score = score + 6
            ElseIf c2 = 24 Or c2 = 25 Or c2 = 26 Or c2 = 27 Then
                score = score + 7
            ElseIf c2 = 28 Or c2 = 29 Or c2 = 30 Or c2 = 31 Then
                score = score + 8
            ElseIf c2 = 32 Or c2 = 33 Or c2 = 34 Or c2 = 35 Then
                score = score + 9
            Else
                score = score + 10
            End If

            ' Same bands again, this time feeding the dealer's total.
            If d1 = 0 Or d1 = 1 Or d1 = 2 Or d1 = 3 Then
                dscore = dscore + 1
            ElseIf d1 = 4 Or d1 = 5 Or d1 = 6 Or d1 = 7 Then
                dscore = dscore + 2
            ElseIf d1 = 8 Or d1 = 9 Or d1 = 10 Or d1 = 11 Then
                dscore = dscore + 3
            ElseIf d1 = 12 Or d1 = 13 Or d1 = 14 Or d1 = 15 Then
                dscore = dscore + 4
            ElseIf d1 = 16 Or d1 = 17 Or d1 = 18 Or d1 = 19 Then
                dscore = dscore + 5
            ElseIf d1 = 20 Or d1 = 21 Or d1 = 22 Or d1 = 23 Then
                dscore = dscore + 6
            ElseIf d1 = 24 Or d1 = 25 Or d1 = 26 Or d1 = 27 Then
                dscore = dscore + 7
            ElseIf d1 = 28 Or d1 = 29 Or d1 = 30 Or d1 = 31 Then
                dscore = dscore + 8
            ElseIf d1 = 32 Or d1 = 33 Or d1 = 34 Or d1 = 35 Then
                dscore = dscore + 9
            Else
                dscore = dscore + 10
            End If

            If d2 = 0 Or d2 = 1 Or d2 = 2 Or d2 = 3 Then
                dscore = dscore + 1
            ElseIf d2 = 4 Or d2 = 5 Or d2 = 6 Or d2 = 7 Then
                dscore = dscore + 2
            ElseIf d2 = 8 Or d2 = 9 Or d2 = 10 Or d2 = 11 Then
                dscore = dscore + 3
            ElseIf d2 = 12 Or d2 = 13 Or d2 = 14 Or d2 = 15 Then
                dscore = dscore + 4
            ElseIf d2 = 16 Or d2 = 17 Or d2 = 18 Or d2 = 19 Then
                dscore = dscore + 5
            ElseIf d2 = 20 Or d2 = 21 Or d2 = 22 Or d2 = 23 Then
                dscore = dscore + 6
            ElseIf d2 = 24 Or d2 = 25 Or d2 = 26 Or d2 = 27 Then
                dscore = dscore + 7
            ElseIf d2 = 28 Or d2 = 29 Or d2 = 30 Or d2 = 31 Then
                dscore = dscore + 8
            ElseIf d2 = 32 Or d2 = 33 Or d2 = 34 Or d2 = 35 Then
                dscore = dscore + 9
            Else
                dscore = dscore + 10
            End If

            card1.Visible = True
            card2.Visible = True
            Dealer1.Visible = True
            Dealer2.Visible = True
            ' Image n in CardList must be the card whose value the bands give for index n, because
            ' the same index drives both.
            card1.Image = CardList.Images(c1)
            card2.Image = CardList.Images(c2)
            Dealer1.Image = CardList.Images(d1)
            Dealer2.Image = CardList.Images(d2)

            ' Both dealer cards and the dealer's total are shown right away.
            DealerLbl.Text = dscore.ToString()
            Scorelbl.Text = score.ToString()

            ' Hit and Stand become usable only after a valid deal; Stand hides them again once the
            ' hand is settled.
            Hitbtn.Visible = True
            Hitbtn.Enabled = True
            Standbtn.Enabled = True
            Standbtn.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Leaves blackjack for the home screen. Standbtn_Click also runs it through PerformClick when
    ''' the balance reaches 0, and then disables the four game entries that this handler turns on.
    ''' </summary>
    Private Sub Quitbtn_Click(sender As Object, e As EventArgs) Handles Quitbtn.Click

        BJpb.Visible = False

        Title.Visible = True
        BJlbl.Enabled = True
        BJlbl.Visible = True
        HomePB.Visible = True
        PromptLbl.Visible = True
        card1.Visible = False
        card2.Visible = False
        card3.Visible = False
        card4.Visible = False
        card5.Visible = False
        Dealbtn.Visible = False
        Quitbtn.Visible = False
        Dealbtn.Enabled = False
        Quitbtn.Enabled = False
        Deck.Visible = False
        Dealer1.Visible = False
        Dealer2.Visible = False
        Dealer3.Visible = False
        Dealer4.Visible = False
        Dealer5.Visible = False
        Hitbtn.Enabled = False
        Standbtn.Enabled = False
        Hitbtn.Visible = False
        Standbtn.Visible = False
        Bettxt.Enabled = False
        Bettxt.Visible = False
        DealerLbl.Visible = False
        Scorelbl.Visible = False
        SlotsLbl.Enabled = True
        SlotsLbl.Visible = True
        HighLow.Enabled = True
        HighLow.Visible = True
        Deal3.Visible = False
        Deal3.Enabled = False
        Quit3.Visible = False
        Quit3.Enabled = False
        baccaratbtn.Visible = True
        baccaratbtn.Enabled = True

        ' The label texts are cleared so the next visit does not show old totals before its first
        ' deal.
        DealerLbl.Text = ""
        Scorelbl.Text = ""
        ResultLbl.Visible = False

    End Sub

    ''' <summary>
    ''' Draws the player's next card into the first free slot: c3, then c4, then c5. The third hit
    ''' disables Hit, so a hand never holds more than five player cards.
    ''' </summary>
    Private Sub Hitbtn_Click(sender As Object, e As EventArgs) Handles Hitbtn.Click

        If c3 < 0 Then

            c3 = cards.Next(0, 52)

            ' Only the four dealt cards can clash here. Dealer slots d3 to d5 are still -1 because
            ' the dealer draws only during Stand.
            While c3 = c1 Or c3 = c2 Or c3 = d1 Or c3 = d2

                c3 = cards.Next(0, 52)

            End While
            card3.Visible = True
            card3.Image = CardList.Images(c3)

            If c3 = 0 Or c3 = 1 Or c3 = 2 Or c3 = 3 Then
                score = score + 1
            ElseIf c3 = 4 Or c3 = 5 Or c3 = 6 Or c3 = 7 Then
                score = score + 2
            ElseIf c3 = 8 Or c3 = 9 Or c3 = 10 Or c3 = 11 Then
                score = score + 3
            ElseIf c3 = 12 Or c3 = 13 Or c3 = 14 Or c3 = 15 Then
                score = score + 4
            ElseIf c3 = 16 Or c3 = 17 Or c3 = 18 Or c3 = 19 Then
                score = score + 5
            ElseIf c3 = 20 Or c3 = 21 Or c3 = 22 Or c3 = 23 Then
                score = score + 6
            ElseIf c3 = 24 Or c3 = 25 Or c3 = 26 Or c3 = 27 Then
                score = score + 7
            ElseIf c3 = 28 Or c3 = 29 Or c3 = 30 Or c3 = 31 Then
                score = score + 8
            ElseIf c3 = 32 Or c3 = 33 Or c3 = 34 Or c3 = 35 Then
                score = score + 9
            Else
                score = score + 10
            End If

            Scorelbl.Text = score.ToString()

        ElseIf c4 < 0 Then

            c4 = cards.Next(0, 52)

            ' This check also covers c3, the earlier hit.
            While c4 = c1 Or c4 = c2 Or c4 = d1 Or c4 = d2 Or c4 = c3

                c4 = cards.Next(0, 52)

            End While
            card4.Visible = True
            card4.Image = CardList.Images(c4)
            If c4 = 0 Or c4 = 1 Or c4 = 2 Or c4 = 3 Then
                score = score + 1
            ElseIf c4 = 4 Or c4 = 5 Or c4 = 6 Or c4 = 7 Then
                score = score + 2
            ElseIf c4 = 8 Or c4 = 9 Or c4 = 10 Or c4 = 11 Then
                score = score + 3
            ElseIf c4 = 12 Or c4 = 13 Or c4 = 14 Or c4 = 15 Then
                score = score + 4
            ElseIf c4 = 16 Or c4 = 17 Or c4 = 18 Or c4 = 19 Then
                score = score + 5
            ElseIf c4 = 20 Or c4 = 21 Or c4 = 22 Or c4 = 23 Then
                score = score + 6
            ElseIf c4 = 24 Or c4 = 25 Or c4 = 26 Or c4 = 27 Then
                score = score + 7
            ElseIf c4 = 28 Or c4 = 29 Or c4 = 30 Or c4 = 31 Then
                score = score + 8
            ElseIf c4 = 32 Or c4 = 33 Or c4 = 34 Or c4 = 35 Then
                score = score + 9
            Else
                score = score + 10
            End If

            Scorelbl.Text = score.ToString()

        Else

            c5 = cards.Next(0, 52)
            ' Redraws until c5 differs from the six cards already out.
            While c5 = c1 Or c5 = c2 Or c5 = d1 Or c5 = d2 Or c5 = c3 Or c5 = c4
                c5 = cards.Next(0, 52)
            End While
            card5.Visible = True
            card5.Image = CardList.Images(c5)
            If c5 = 0 Or c5 = 1 Or c5 = 2 Or c5 = 3 Then
                score = score + 1
            ElseIf c5 = 4 Or c5 = 5 Or c5 = 6 Or c5 = 7 Then
                score = score + 2
            ElseIf c5 = 8 Or c5 = 9 Or c5 = 10 Or c5 = 11 Then
                score = score + 3
            ElseIf c5 = 12 Or c5 = 13 Or c5 = 14 Or c5 = 15 Then
                score = score + 4
            ElseIf c5 = 16 Or c5 = 17 Or c5 = 18 Or c5 = 19 Then
                score = score + 5
            ElseIf c5 = 20 Or c5 = 21 Or c5 = 22 Or c5 = 23 Then
                score = score + 6
            ElseIf c5 = 24 Or c5 = 25 Or c5 = 26 Or c5 = 27 Then
                score = score + 7
            ElseIf c5 = 28 Or c5 = 29 Or c5 = 30 Or c5 = 31 Then
                score = score + 8
            ElseIf c5 = 32 Or c5 = 33 Or c5 = 34 Or c5 = 35 Then
                score = score + 9
            Else
                score = score + 10
            End If

            Scorelbl.Text = score.ToString()
            ' After the fifth card Hit is turned off, so only Stand can end the hand from here.
            Hitbtn.Enabled = False

        End If

        ' A total over 21 ends the hand at once by running Stand's handler, which still lets the
        ' dealer draw and then settles. Example: 14 plus a 10 gives 24, and Stand runs without
        ' another click.
        If score > 21 Then

            Standbtn.PerformClick()
            Return
        Else

        End If
    End Sub


    ''' <summary>
    ''' Plays the dealer's hand, settles the blackjack bet, and resets the table for the next Deal.
    ''' It runs from the Stand button, or from Hitbtn_Click after a bust.
    ''' </summary>
    Private Sub Standbtn_Click(sender As Object, e As EventArgs) Handles Standbtn.Click

        ' The dealer draws while below 17 and stands on 17 or more, whatever the player's total
        ' is. Five cards is the limit, as for the player, so every card counted stays shown.
        While dscore < 17 And d5 < 0

            If dscore > 21 Then
                money = money + bet + bet
                Moneylbl.Text = money.ToString("C2")
                bet = 0
                Bettxt.Text = ""
                Bettxt.Enabled = True
                Return

            End If

            ' Each pass fills the first empty dealer slot, d3 then d4 then d5, and adds its value
            ' to dscore with the same bands as the player's cards.
            If d3 < 0 Then

                d3 = cards.Next(0, 52)

                ' The duplicate check covers all nine other slots; a slot still at -1 never
                ' matches a drawn index.
                While d3 = c1 Or d3 = c2 Or d3 = d1 Or d3 = d2 Or d3 = c3 Or d3 = c4 Or d3 = d4 Or d3 = c5 Or d3 = d5

                    d3 = cards.Next(0, 52)

                End While
                Dealer3.Visible = True
                Dealer3.Image = CardList.Images(d3)

                If d3 = 0 Or d3 = 1 Or d3 = 2 Or d3 = 3 Then
                    dscore = dscore + 1
                ElseIf d3 = 4 Or d3 = 5 Or d3 = 6 Or d3 = 7 Then
                    dscore = dscore + 2
                ElseIf d3 = 8 Or d3 = 9 Or d3 = 10 Or d3 = 11 Then
                    dscore = dscore + 3
                ElseIf d3 = 12 Or d3 = 13 Or d3 = 14 Or d3 = 15 Then
                    dscore = dscore + 4
                ElseIf d3 = 16 Or d3 = 17 Or d3 = 18 Or d3 = 19 Then
                    dscore = dscore + 5
                ElseIf d3 = 20 Or d3 = 21 Or d3 = 22 Or d3 = 23 Then
                    dscore = dscore + 6
                ElseIf d3 = 24 Or d3 = 25 Or d3 = 26 Or d3 = 27 Then
                    dscore = dscore + 7
                ElseIf d3 = 28 Or d3 = 29 Or d3 = 30 Or d3 = 31 Then
                    dscore = dscore + 8
                ElseIf d3 = 32 Or d3 = 33 Or d3 = 34 Or d3 = 35 Then
                    dscore = dscore + 9
                Else
                    dscore = dscore + 10
                End If

                ' The dealer total is updated after every draw so the label follows the hand.
                DealerLbl.Text = dscore.ToString()
            ElseIf d4 < 0 Then

                d4 = cards.Next(0, 52)

                While d4 = c1 Or d4 = c2 Or d4 = d1 Or d4 = d2 Or d4 = c3 Or d4 = d3 Or d4 = c4 Or d4 = c5 Or d4 = d5

                    d4 = cards.Next(0, 52)

                End While
                Dealer4.Visible = True
                Dealer4.Image = CardList.Images(d4)

                If d4 = 0 Or d4 = 1 Or d4 = 2 Or d4 = 3 Then
                    dscore = dscore + 1
                ElseIf d4 = 4 Or d4 = 5 Or d4 = 6 Or d4 = 7 Then
                    dscore = dscore + 2
                ElseIf d4 = 8 Or d4 = 9 Or d4 = 10 Or d4 = 11 Then
                    dscore = dscore + 3
                ElseIf d4 = 12 Or d4 = 13 Or d4 = 14 Or d4 = 15 Then
                    dscore = dscore + 4
                ElseIf d4 = 16 Or d4 = 17 Or d4 = 18 Or d4 = 19 Then
                    dscore = dscore + 5
                ElseIf d4 = 20 Or d4 = 21 Or d4 = 22 Or d4 = 23 Then
                    dscore = dscore + 6
                ElseIf d4 = 24 Or d4 = 25 Or d4 = 26 Or d4 = 27 Then
                    dscore = dscore + 7
                ElseIf d4 = 28 Or d4 = 29 Or d4 = 30 Or d4 = 31 Then
                    dscore = dscore + 8
                ElseIf d4 = 32 Or d4 = 33 Or d4 = 34 Or d4 = 35 Then
                    dscore = dscore + 9
                Else
                    dscore = dscore + 10
                End If

                DealerLbl.Text = dscore.ToString()
            Else

                d5 = cards.Next(0, 52)

                While d5 = c1 Or d5 = c2 Or d5 = d1 Or d5 = d2 Or d5 = c3 Or d5 = d3 Or d5 = c4 Or d5 = d4 Or d5 = c5

                    d5 = cards.Next(0, 52)

                End While
                Dealer5.Visible = True
                Dealer5.Image = CardList.Images(d5)

                If d5 = 0 Or d5 = 1 Or d5 = 2 Or d5 = 3 Then
                    dscore = dscore + 1
                ElseIf d5 = 4 Or d5 = 5 Or d5 = 6 Or d5 = 7 Then
                    dscore = dscore + 2
                ElseIf d5 = 8 Or d5 = 9 Or d5 = 10 Or d5 = 11 Then
                    dscore = dscore + 3
                ElseIf d5 = 12 Or d5 = 13 Or d5 = 14 Or d5 = 15 Then
                    dscore = dscore + 4
                ElseIf d5 = 16 Or d5 = 17 Or d5 = 18 Or d5 = 19 Then
                    dscore = dscore + 5
                ElseIf d5 = 20 Or d5 = 21 Or d5 = 22 Or d5 = 23 Then
                    dscore = dscore + 6
                ElseIf d5 = 24 Or d5 = 25 Or d5 = 26 Or d5 = 27 Then
                    dscore = dscore + 7
                ElseIf d5 = 28 Or d5 = 29 Or d5 = 30 Or d5 = 31 Then
                    dscore = dscore + 8
                ElseIf d5 = 32 Or d5 = 33 Or d5 = 34 Or d5 = 35 Then
                    dscore = dscore + 9
                Else
                    dscore = dscore + 10
                End If

                DealerLbl.Text = dscore.ToString()
            End If


        End While

        ' Settlement order: a dealer bust first, then a player bust, then a tie, then a higher
        ' player total, with the dealer's higher total left to the last branch. Because the stake
        ' was taken at Deal, adding back bet is a push and bet + bet is a win. Example: money is
        ' 900 after a 100 stake; player 20 against dealer 18 brings it to 1100.
        If dscore > 21 Then

            ' Both sides over 21: the stake is returned, so the hand nets 0.
            If score > 21 Then
                money = money + bet
                Moneylbl.Text = money.ToString("C2")
                bet = 0
                Bettxt.Text = ""
                ' A balance of exactly 0 ends play. Refresh shows the final balance, Sleep waits
                ' one second, Quitbtn's handler restores the home screen, and then all four game
                ' entries are disabled. Exit Sub skips the reset at the end, which Quitbtn makes
                ' unneeded by hiding the table.
                If money = 0 Then
                    Me.Refresh()
                    System.Threading.Thread.Sleep(1000)
                    Quitbtn.PerformClick()
                    BJlbl.Enabled = False
                    SlotsLbl.Enabled = False
                    HighLow.Enabled = False
                    baccaratbtn.Enabled = False
                    ResultLbl.Text = "You ran out out of funds, add more to play again"
                    ResultLbl.Visible = True
                    Exit Sub
                End If
            ElseIf score <= 21 Then
                ' Dealer bust with the player at 21 or below: the stake comes back plus an equal
                ' win.
                money = money + bet + bet
                Moneylbl.Text = money.ToString("C2")
                bet = 0
                Bettxt.Text = ""
                If money = 0 Then
                    Me.Refresh()
                    System.Threading.Thread.Sleep(1000)
                    Quitbtn.PerformClick()
                    BJlbl.Enabled = False
                    SlotsLbl.Enabled = False
                    HighLow.Enabled = False
                    baccaratbtn.Enabled = False
                    ResultLbl.Text = "You ran out out of funds, add more to play again"
                    ResultLbl.Visible = True
                    Exit Sub
                End If
            End If

        ElseIf score > 21 Then

            ' Player bust with the dealer at 21 or below: nothing is added, so the stake taken at
            ' Deal is lost.
            Moneylbl.Text = money.ToString("C2")
            bet = 0
            Bettxt.Text = ""
            If money = 0 Then
                Me.Refresh()
                System.Threading.Thread.Sleep(1000)
                Quitbtn.PerformClick()
                BJlbl.Enabled = False
                SlotsLbl.Enabled = False
                HighLow.Enabled = False
                baccaratbtn.Enabled = False
                ResultLbl.Text = "You ran out out of funds, add more to play again"
                ResultLbl.Visible = True
                Exit Sub
            End If

        ElseIf score = dscore Then

            ' Equal totals return the stake. When the dealer's total is higher, the stake stays
            ' taken and only the out-of-funds check in the last branch runs.
            money = money + bet
            Moneylbl.Text = money.ToString("C2")
            bet = 0
            Bettxt.Text = ""
            If money = 0 Then
                Me.Refresh()
                System.Threading.Thread.Sleep(1000)
                Quitbtn.PerformClick()
                BJlbl.Enabled = False
                SlotsLbl.Enabled = False
                HighLow.Enabled = False
                baccaratbtn.Enabled = False
                ResultLbl.Text = "You ran out out of funds, add more to play again"
                ResultLbl.Visible = True
                Exit Sub
            End If


        ElseIf score > dscore Then
            ' Player total higher and neither side bust: the stake comes back plus an equal
            ' amount.
            money = money + bet + bet
            Moneylbl.Text = money.ToString("C2")

            bet = 0
            Bettxt.Text = ""
            If money = 0 Then
                Me.Refresh()
                System.Threading.Thread.Sleep(1000)
                Quitbtn.PerformClick()
                BJlbl.Enabled = False
                SlotsLbl.Enabled = False
                HighLow.Enabled = False
                baccaratbtn.Enabled = False
                ResultLbl.Text = "You ran out out of funds, add more to play again"
                ResultLbl.Visible = True
                Exit Sub
            End If

        ElseIf money = 0 Then
            Me.Refresh()
            System.Threading.Thread.Sleep(1000)
            Quitbtn.PerformClick()
            BJlbl.Enabled = False
            SlotsLbl.Enabled = False
            HighLow.Enabled = False
            baccaratbtn.Enabled = False
            ResultLbl.Text = "You ran out out of funds, add more to play again"
            ResultLbl.Visible = True
            Exit Sub

        End If

        ' Reset for the next hand. The stake is cleared, so a lost hand's bet is not dealt again
        ' from an empty box. The bet box and Deal open again, and Hit and Stand stay hidden until
        ' the next Deal.
        bet = 0
        Bettxt.Text = ""
        Bettxt.Enabled = True
        Dealbtn.Enabled = True
        Hitbtn.Enabled = False
        Standbtn.Enabled = False
        Hitbtn.Visible = False
        Standbtn.Visible = False

    End Sub

    ''' <summary>
    ''' Opens the slot machine. The card tables are hidden and cleared, and only RollBtn and
    ''' Quit2Btn are live; the three reel boxes appear only when RollBtn shows them.
    ''' </summary>
    Private Sub SlotsLbl_Click(sender As Object, e As EventArgs) Handles SlotsLbl.Click

        BJlbl.Enabled = False
        BJlbl.Visible = False
        Title.Visible = False
        PromptLbl.Visible = False
        HomePB.Visible = False
        BJpb.Visible = False
        Dealbtn.Visible = False
        Quitbtn.Visible = False
        Dealbtn.Enabled = False
        Quitbtn.Enabled = False
        HighLow.Visible = False
        HighLow.Enabled = False
        Deck.Visible = False
        card2.Image = Nothing
        card1.Image = Nothing
        card3.Image = Nothing
        card4.Image = Nothing
        card5.Image = Nothing
        Dealer1.Image = Nothing
        Dealer2.Image = Nothing
        Dealer3.Image = Nothing
        Dealer4.Image = Nothing
        Dealer5.Image = Nothing
        Bettxt.Visible = False
        Bettxt.Enabled = False
        DealerLbl.Visible = False
        Scorelbl.Visible = False
        SlotsLbl.Visible = False
        RollBtn.Enabled = True
        Quit2Btn.Enabled = True
        RollBtn.Visible = True
        Quit2Btn.Visible = True
        SlotPB.Visible = True
        SlotsLbl.Enabled = False
        Deal3.Enabled = False
        Deal3.Visible = False
        Quit3.Visible = False
        Quit3.Enabled = False
        baccaratbtn.Enabled = False
        baccaratbtn.Visible = False
        ResultLbl.Visible = False


    End Sub

    ''' <summary>
    ''' Leaves the slot machine for the home screen and hides the three reels. RollBtn_Click also
    ''' runs it through PerformClick, both when the balance is below the price of a spin and when it
    ''' reaches 0.
    ''' </summary>
    Private Sub Quit2Btn_Click(sender As Object, e As EventArgs) Handles Quit2Btn.Click


        BJpb.Visible = False
        Title.Visible = True
        BJlbl.Enabled = True
        BJlbl.Visible = True
        HomePB.Visible = True
        PromptLbl.Visible = True
        Hitbtn.Enabled = False
        Standbtn.Enabled = False
        Hitbtn.Visible = False
        Standbtn.Visible = False

        Bettxt.Enabled = False
        Bettxt.Visible = False
        DealerLbl.Visible = False
        Scorelbl.Visible = False
        RollBtn.Visible = False
        RollBtn.Enabled = False
        Quit2Btn.Enabled = False
        Quit2Btn.Visible = False
        SlotPB.Visible = False
        SlotsLbl.Visible = True
        SlotsLbl.Enabled = True
        SlotPB1.Visible = False
        SlotPB2.Visible = False
        SlotPB3.Visible = False
        HighLow.Visible = True
        HighLow.Enabled = True
        Deal3.Visible = False
        Deal3.Enabled = False
        Quit3.Visible = False
        Quit3.Enabled = False
        baccaratbtn.Visible = True
        baccaratbtn.Enabled = True
        ResultLbl.Visible = False

    End Sub

    ''' <summary>
    ''' Plays one spin at a fixed price of 25: checks the balance, takes the price, animates the
    ''' reels, and pays on matching symbols. The whole spin runs on the UI thread, so the form
    ''' repaints only through the explicit Refresh calls.
    ''' </summary>
    Private Sub RollBtn_Click(sender As Object, e As EventArgs) Handles RollBtn.Click


        ' reel1 to reel3 are SlotList indexes; only each reel's value from its last frame counts.
        Dim reel1, reel2, reel3, frame As Integer


        frame = 0
        ' A balance below 25 sends the player home and disables only SlotsLbl, so the other games
        ' stay open. Example: 20 - 25 = -5 blocks the spin, while exactly 25 is allowed and can
        ' end at 0.
        If money - 25 < 0 Then
            Quit2Btn.PerformClick()
            SlotsLbl.Enabled = False
            ResultLbl.Text = "You don't have enough money to play this game. please add more funds and try again!"
            ResultLbl.Visible = True
            Exit Sub
        End If
        SlotPB1.Visible = True
        SlotPB2.Visible = True
        SlotPB3.Visible = True

        ' The price is taken before the reels spin, and the payouts below add gross amounts.
        money = money - 25
        Moneylbl.Text = money.ToString("C2")
        SlotPB1.Image = Nothing
        SlotPB2.Image = Nothing
        SlotPB3.Image = Nothing

        ' Each loop shows six frames (frame from 0 to 5), 150 ms apart. The first loop spins all
        ' three reels, the second only reels 2 and 3, and the third only reel 3. So the reels stop
        ' left to right after about 0.9, 1.8 and 2.7 seconds. The last frame's reel1, reel2 and
        ' reel3 are the images left on screen, and they decide the payout.
        While frame <= 5

            ' Next(0, 5) returns 0 to 4, so SlotList needs at least five images.
            reel1 = slot.Next(0, 5)
            reel2 = slot.Next(0, 5)
            reel3 = slot.Next(0, 5)

            SlotPB1.Image = SlotList.Images(reel1)
            SlotPB2.Image = SlotList.Images(reel2)
            SlotPB3.Image = SlotList.Images(reel3)
            ' Refresh repaints the boxes before Sleep blocks the thread; without it the frames
            ' would not appear one by one.
            Me.Refresh()
            System.Threading.Thread.Sleep(150)
            frame = frame + 1

        End While
        frame = 0

        While frame <= 5


            ' Reel 1 is no longer drawn, so its last value from the first loop is final.
            reel2 = slot.Next(0, 5)
            reel3 = slot.Next(0, 5)

            SlotPB2.Image = SlotList.Images(reel2)
            SlotPB3.Image = SlotList.Images(reel3)

            Me.Refresh()
            System.Threading.Thread.Sleep(150)
            frame = frame + 1

        End While
        frame = 0

        While frame <= 5

            ' Only reel 3 still changes, so reel 2 keeps its value from the second loop.
            reel3 = slot.Next(0, 5)

            SlotPB3.Image = SlotList.Images(reel3)

            Me.Refresh()
            System.Threading.Thread.Sleep(150)
            frame = frame + 1

        End While

        ' Payouts: three equal symbols add 100 (net +75), any two equal add 50 (net +25), and no
        ' match adds nothing (net -25). If the five symbols are equally likely, three of a kind
        ' covers 5 of 125 outcomes, exactly two equal covers 60 and all different covers 60. The
        ' average return is then (500 + 3000) / 125 = 28 for each 25 spent.
        If reel1 = reel2 And reel2 = reel3 Then
            money = money + 100
            Moneylbl.Text = money.ToString("C2")
            If money = 0 Then
                Me.Refresh()
                System.Threading.Thread.Sleep(1000)
                Quit2Btn.PerformClick()
                BJlbl.Enabled = False
                SlotsLbl.Enabled = False
                HighLow.Enabled = False
                baccaratbtn.Enabled = False
                ResultLbl.Text = "You ran out out of funds, add more to play again"
                ResultLbl.Visible = True

            Else

            End If
        ElseIf reel1 = reel2 Or reel1 = reel3 Or reel2 = reel3 Then
            ' This is checked only after three of a kind fails, so it means exactly two reels
            ' match.
            money = money + 50
            Moneylbl.Text = money.ToString("C2")
            If money = 0 Then
                Me.Refresh()
                System.Threading.Thread.Sleep(1000)
                Quit2Btn.PerformClick()
                BJlbl.Enabled = False
                SlotsLbl.Enabled = False
                HighLow.Enabled = False
                baccaratbtn.Enabled = False
                ResultLbl.Text = "You ran out out of funds, add more to play again"
                ResultLbl.Visible = True

            Else

            End If
        Else
            Moneylbl.Text = money.ToString("C2")
            ' After a losing spin the balance can land on exactly 0, for example when only 25 was
            ' left. The player is then sent home and every game entry is disabled.
            If money = 0 Then
                Me.Refresh()
                System.Threading.Thread.Sleep(1000)
                Quit2Btn.PerformClick()
                BJlbl.Enabled = False
                SlotsLbl.Enabled = False
                HighLow.Enabled = False
                baccaratbtn.Enabled = False
                ResultLbl.Text = "You ran out out of funds, add more to play again"
                ResultLbl.Visible = True

            Else

            End If

        End If

    End Sub


    ''' <summary>
    ''' Opens high-low on the blackjack background. The first card shows in SlotPB2 and the second
    ''' in SlotPB1, the same boxes the slot machine uses for its reels.
    ''' </summary>
    Private Sub HighLow_Click(sender As Object, e As EventArgs) Handles HighLow.Click
        BJpb.Visible = True
        Deck.Visible = True
        Deal3.Visible = True
        Deal3.Enabled = True
        Bettxt.Visible = True
        Bettxt.Enabled = True
        SlotsLbl.Visible = False
        SlotsLbl.Enabled = False
        BJlbl.Visible = False
        BJlbl.Enabled = False
        Quit3.Visible = True
        Quit3.Enabled = True
        HighLow.Enabled = False
        HighLow.Visible = False
        Title.Visible = False
        PromptLbl.Visible = False
        HomePB.Visible = False
        baccaratbtn.Visible = False
        baccaratbtn.Enabled = False
        ResultLbl.Visible = False

    End Sub

    ''' <summary>
    ''' Leaves high-low for the home screen and hides the guess buttons and both card boxes.
    ''' HighBtn_Click and LowBtn_Click also run it when the balance reaches 0.
    ''' </summary>
    Private Sub Quit3_Click(sender As Object, e As EventArgs) Handles Quit3.Click
        HomePB.Visible = True
        BJpb.Visible = False
        Title.Visible = True
        PromptLbl.Visible = True
        Quit3.Visible = False
        Quit3.Enabled = False
        BJlbl.Visible = True
        BJlbl.Enabled = True
        SlotsLbl.Enabled = True
        SlotsLbl.Visible = True
        HighLow.Visible = True
        HighLow.Enabled = True
        Bettxt.Visible = False
        Bettxt.Enabled = False
        Deal3.Visible = False
        Deal3.Enabled = False
        Deck.Visible = False
        HighBtn.Visible = False
        HighBtn.Enabled = False
        LowBtn.Visible = False
        LowBtn.Enabled = False
        SlotPB1.Visible = False
        SlotPB2.Visible = False
        baccaratbtn.Enabled = True
        baccaratbtn.Visible = True
        ResultLbl.Visible = False

    End Sub

    ''' <summary>
    ''' Starts a high-low round: takes the stake, shows the first card, and waits for a High or Low
    ''' guess, which draws the second card and settles.
    ''' </summary>
    Private Sub Deal3_Click(sender As Object, e As EventArgs) Handles Deal3.Click

        ' Both boxes are cleared and shown before the bet is checked, so a bet that is not
        ' positive leaves two empty boxes.
        SlotPB2.Image = Nothing
        SlotPB1.Image = Nothing
        SlotPB2.Visible = True
        SlotPB1.Visible = True

        ' The same parsing rule as blackjack's Deal applies; HighBtn and LowBtn clear bet after
        ' each round, so a box that is not numeric deals nothing.
        If IsNumeric(Bettxt.Text) = True Then
            Integer.TryParse(Bettxt.Text, bet)
        End If

        If bet > 0 Then
            Bettxt.Visible = False
            money = money - bet
            ' A stake above the balance is undone with no message: the money is restored, the card
            ' boxes are hidden again, the bet box returns, and Deal3 stays enabled.
            If money < 0 Then
                money = money + bet
                SlotPB1.Visible = False
                SlotPB2.Visible = False
                Bettxt.Visible = True

                Exit Sub
            End If
            Moneylbl.Text = money.ToString("C2")
            ' The first card has no duplicate check because no other card is out in this game.
            hld = cards.Next(0, 52)
            ' dscore holds the first card's value for the comparison in HighBtn_Click or
            ' LowBtn_Click. The bands are blackjack's, so indexes 36 to 51 all count 10.
            dscore = 0

            SlotPB2.Image = CardList.Images(hld)


            If hld = 0 Or hld = 1 Or hld = 2 Or hld = 3 Then
                dscore = dscore + 1
            ElseIf hld = 4 Or hld = 5 Or hld = 6 Or hld = 7 Then
                dscore = dscore + 2
            ElseIf hld = 8 Or hld = 9 Or hld = 10 Or hld = 11 Then
                dscore = dscore + 3
            ElseIf hld = 12 Or hld = 13 Or hld = 14 Or hld = 15 Then
                dscore = dscore + 4
            ElseIf hld = 16 Or hld = 17 Or hld = 18 Or hld = 19 Then
                dscore = dscore + 5
            ElseIf hld = 20 Or hld = 21 Or hld = 22 Or hld = 23 Then
                dscore = dscore + 6
            ElseIf hld = 24 Or hld = 25 Or hld = 26 Or hld = 27 Then
                dscore = dscore + 7
            ElseIf hld = 28 Or hld = 29 Or hld = 30 Or hld = 31 Then
                dscore = dscore + 8
            ElseIf hld = 32 Or hld = 33 Or hld = 34 Or hld = 35 Then
                dscore = dscore + 9
            Else
                dscore = dscore + 10
            End If

            ' The guess buttons appear only once a bet has been accepted, and Deal waits for the
            ' guess.
            HighBtn.Enabled = True
            HighBtn.Visible = True
            LowBtn.Enabled = True
            LowBtn.Visible = True
            Deal3.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' The player guessed that the second card would be higher. The bet box and Deal open again at
    ''' once for the next round.
    ''' </summary>
    Private Sub HighBtn_Click(sender As Object, e As EventArgs) Handles HighBtn.Click

        ' The guess buttons are removed at once so the round cannot be settled twice, and the next
        ' bet is opened before the result is computed.
        HighBtn.Enabled = False
        HighBtn.Visible = False
        LowBtn.Enabled = False
        LowBtn.Visible = False
        Bettxt.Visible = True
        Bettxt.Enabled = True
        Deal3.Enabled = True
        Bettxt.Text = ""
        hlu = cards.Next(0, 52)

        ' The second card is redrawn until its index differs from the first. Two different indexes
        ' can still share a value, such as 12 and 13, which both give 4, and that leads to a tie.
        While hlu = hld
            hlu = cards.Next(0, 52)
        End While

        SlotPB1.Image = CardList.Images(hlu)

        ' score restarts at 0 so that only the second card's value is compared.
        score = 0

        If hlu = 0 Or hlu = 1 Or hlu = 2 Or hlu = 3 Then
            score = score + 1
        ElseIf hlu = 4 Or hlu = 5 Or hlu = 6 Or hlu = 7 Then
            score = score + 2
        ElseIf hlu = 8 Or hlu = 9 Or hlu = 10 Or hlu = 11 Then
            score = score + 3
        ElseIf hlu = 12 Or hlu = 13 Or hlu = 14 Or hlu = 15 Then
            score = score + 4
        ElseIf hlu = 16 Or hlu = 17 Or hlu = 18 Or hlu = 19 Then
            score = score + 5
        ElseIf hlu = 20 Or hlu = 21 Or hlu = 22 Or hlu = 23 Then
            score = score + 6
        ElseIf hlu = 24 Or hlu = 25 Or hlu = 26 Or hlu = 27 Then
            score = score + 7
        ElseIf hlu = 28 Or hlu = 29 Or hlu = 30 Or hlu = 31 Then
            score = score + 8
        ElseIf hlu = 32 Or hlu = 33 Or hlu = 34 Or hlu = 35 Then
            score = score + 9
        Else
            score = score + 10
        End If

        ' High guess: a higher second value pays the stake plus an equal amount, a lower one adds
        ' nothing, and equal values return the stake. Example: first value 5, second value 9 and a
        ' bet of 50 add 100.
        If dscore < score Then
            money = money + bet + bet
            Moneylbl.Text = money.ToString("C2")
        ElseIf dscore > score Then
            Moneylbl.Text = money.ToString("C2")
        Else
            money = money + bet
            Moneylbl.Text = money.ToString("C2")
        End If
        Bettxt.Text = ""
        ' bet is cleared after settlement, so the next Deal3 needs a new amount typed in.
        bet = 0
        ' At exactly 0 the player waits 1.5 seconds, is sent home by Quit3's handler, and all four
        ' game entries are disabled.
        If money = 0 Then
            Me.Refresh()
            System.Threading.Thread.Sleep(1500)
            Quit3.PerformClick()
            BJlbl.Enabled = False
            SlotsLbl.Enabled = False
            HighLow.Enabled = False
            baccaratbtn.Enabled = False
            ResultLbl.Text = "You ran out out of funds, add more to play again"
            ResultLbl.Visible = True


        Else

        End If

    End Sub

    ''' <summary>
    ''' Low guess: the same steps as HighBtn_Click with the comparison reversed.
    ''' </summary>
    Private Sub LowBtn_Click(sender As Object, e As EventArgs) Handles LowBtn.Click
        HighBtn.Enabled = False
        HighBtn.Visible = False
        LowBtn.Enabled = False
        LowBtn.Visible = False
        Bettxt.Visible = True
        Bettxt.Enabled = True
        Deal3.Enabled = True
        Bettxt.Text = ""
        hlu = cards.Next(0, 52)
        While hlu = hld
            hlu = cards.Next(0, 52)
        End While

        SlotPB1.Image = CardList.Images(hlu)

        score = 0

        If hlu = 0 Or hlu = 1 Or hlu = 2 Or hlu = 3 Then
            score = score + 1
        ElseIf hlu = 4 Or hlu = 5 Or hlu = 6 Or hlu = 7 Then
            score = score + 2
        ElseIf hlu = 8 Or hlu = 9 Or hlu = 10 Or hlu = 11 Then
            score = score + 3
        ElseIf hlu = 12 Or hlu = 13 Or hlu = 14 Or hlu = 15 Then
            score = score + 4
        ElseIf hlu = 16 Or hlu = 17 Or hlu = 18 Or hlu = 19 Then
            score = score + 5
        ElseIf hlu = 20 Or hlu = 21 Or hlu = 22 Or hlu = 23 Then
            score = score + 6
        ElseIf hlu = 24 Or hlu = 25 Or hlu = 26 Or hlu = 27 Then
            score = score + 7
        ElseIf hlu = 28 Or hlu = 29 Or hlu = 30 Or hlu = 31 Then
            score = score + 8
        ElseIf hlu = 32 Or hlu = 33 Or hlu = 34 Or hlu = 35 Then
            score = score + 9
        Else
            score = score + 10
        End If

        ' Example: first value 7, second value 3 and a bet of 20. dscore 7 is greater than score
        ' 3, so money gains 40.
        If dscore > score Then
            money = money + bet + bet
            Moneylbl.Text = money.ToString("C2")
        ElseIf dscore < score Then
            Moneylbl.Text = money.ToString("C2")
        Else
            money = money + bet
            Moneylbl.Text = money.ToString("C2")
        End If
        Bettxt.Text = ""
        bet = 0
        If money = 0 Then
            Me.Refresh()
            System.Threading.Thread.Sleep(1500)
            Quit3.PerformClick()
            BJlbl.Enabled = False
            SlotsLbl.Enabled = False
            HighLow.Enabled = False
            baccaratbtn.Enabled = False
            ResultLbl.Text = "You ran out out of funds, add more to play again"
            ResultLbl.Visible = True
        Else

        End If

    End Sub

    ''' <summary>
    ''' This opens baccarat with both bet buttons: PlayerBtn bets on the player side and DealerBtn
    ''' on the dealer side. Both read the same Bettxt.
    ''' </summary>
    Private Sub baccaratbtn_Click(sender As Object, e As EventArgs) Handles baccaratbtn.Click

        ' Card boxes are neither shown nor cleared here; PlayerBtn and DealerBtn do that when a
        ' bet is placed.
        HomePB.Visible = False
        Title.Visible = False
        PromptLbl.Visible = False
        BJpb.Visible = True
        Deck.Visible = True
        BJlbl.Visible = False
        BJlbl.Enabled = False
        SlotsLbl.Visible = False
        SlotsLbl.Enabled = False
        HighLow.Enabled = False
        HighLow.Visible = False
        baccaratbtn.Visible = False
        baccaratbtn.Enabled = False
        quit4.Visible = True
        quit4.Enabled = True
        Bettxt.Visible = True
        Bettxt.Enabled = True
        PlayerBtn.Visible = True
        PlayerBtn.Enabled = True
        DealerBtn.Visible = True
        DealerBtn.Enabled = True
        ResultLbl.Visible = False

    End Sub

    ''' <summary>
    ''' Leaves baccarat for the home screen, hiding every card box and both totals and resetting the
    ''' card slots. PlayerBtn and DealerBtn also run it through PerformClick when the balance
    ''' reaches 0.
    ''' </summary>
    Private Sub quit4_Click(sender As Object, e As EventArgs) Handles quit4.Click
        BJpb.Visible = False
        Title.Visible = True
        PromptLbl.Visible = True
        HomePB.Visible = True
        Deck.Visible = False
        BJlbl.Visible = True
        BJlbl.Enabled = True
        SlotsLbl.Visible = True
        SlotsLbl.Enabled = True
        HighLow.Enabled = True
        HighLow.Visible = True
        baccaratbtn.Visible = True
        baccaratbtn.Enabled = True
        quit4.Visible = False
        quit4.Enabled = False
        Bettxt.Enabled = False
        Bettxt.Visible = False
        Hit2.Visible = False
        Hit2.Enabled = False
        PlayerBtn.Visible = False
        PlayerBtn.Enabled = False
        DealerBtn.Enabled = False
        DealerBtn.Visible = False
        card1.Visible = False
        card2.Visible = False
        card3.Visible = False
        card4.Visible = False
        card5.Visible = False
        Dealer1.Visible = False
        Dealer2.Visible = False
        Dealer3.Visible = False
        Dealer4.Visible = False
        Dealer5.Visible = False
        Scorelbl.Visible = False
        DealerLbl.Visible = False
        ResultLbl.Visible = False
        Scorelbl.Text = ""
        DealerLbl.Text = ""
        ' Totals and card slots are reset here, and each baccarat bet resets them again before
        ' dealing.
        score = 0
        dscore = 0
        c1 = -1
        c2 = -1
        c3 = -1
        c4 = -1
        c5 = -1
        d1 -= 1
        d2 = -1
        d3 = -1
        d4 = -1
        d5 = -1
    End Sub

    ''' <summary>
    ''' Plays one complete player-side baccarat hand in a single click: takes the stake, deals two
    ''' cards each, applies the natural, player-draw and dealer-draw rules in order, and settles at
    ''' the first rule that decides the hand. Each deciding block leaves with Exit Sub, so the order
    ''' of the blocks decides which rule applies.
    ''' </summary>
    Private Sub PlayerBtn_Click(sender As Object, e As EventArgs) Handles PlayerBtn.Click
        ' The reset runs before the bet is parsed, so the slots are clean even when no hand is
        ' dealt.
        score = 0
        dscore = 0
        c3 = -1
        c4 = -1
        c5 = -1
        d3 = -1
        d4 = -1
        d5 = -1
        ' Baccarat never clears bet. A box that is not numeric therefore bets the previous stake
        ' again, and an unchanged box repeats the same stake.
        If IsNumeric(Bettxt.Text) = True Then
            Integer.TryParse(Bettxt.Text, bet)
        End If
        If bet > 0 Then

            ' The card area is prepared before the balance check, so an oversized stake leaves two
            ' empty boxes showing on each side.
            Scorelbl.Visible = True
            DealerLbl.Visible = True
            card1.Image = Nothing
            card2.Image = Nothing
            card3.Image = Nothing
            card4.Image = Nothing
            card5.Image = Nothing
            Dealer1.Image = Nothing
            Dealer2.Image = Nothing
            Dealer3.Image = Nothing
            Dealer4.Image = Nothing
            card1.Visible = True
            card2.Visible = True
            card3.Visible = False
            Dealer1.Visible = True
            Dealer2.Visible = True
            Dealer3.Visible = False

            ' An oversized stake is undone with no message, and nothing is dealt.
            money = money - bet
            If money < 0 Then
                money = money + bet
                Exit Sub
            End If
            Moneylbl.Text = money.ToString("C2")

            c1 = cards.Next(0, 52)
            c2 = cards.Next(0, 52)
            d1 = cards.Next(0, 52)
            d2 = cards.Next(0, 52)

            ' As in blackjack, all four cards are redrawn until they are pairwise distinct.
            While c1 = c2 Or c1 = d1 Or c1 = d2 Or c2 = d1 Or c2 = d2 Or d1 = d2
                c1 = cards.Next(0, 52)
                c2 = cards.Next(0, 52)
                d1 = cards.Next(0, 52)
                d2 = cards.Next(0, 52)
            End While

            ' Baccarat value: index \ 4 + 1 for 0 to 35, and 0 for 36 to 51. Example: index 22
            ' gives 6 and index 44 gives 0.
            If c1 = 0 Or c1 = 1 Or c1 = 2 Or c1 = 3 Then
                score = score + 1
            ElseIf c1 = 4 Or c1 = 5 Or c1 = 6 Or c1 = 7 Then
                score = score + 2
            ElseIf c1 = 8 Or c1 = 9 Or c1 = 10 Or c1 = 11 Then
                score = score + 3
            ElseIf c1 = 12 Or c1 = 13 Or c1 = 14 Or c1 = 15 Then
                score = score + 4
            ElseIf c1 = 16 Or c1 = 17 Or c1 = 18 Or c1 = 19 Then
                score = score + 5
            ElseIf c1 = 20 Or c1 = 21 Or c1 = 22 Or c1 = 23 Then
                score = score + 6
            ElseIf c1 = 24 Or c1 = 25 Or c1 = 26 Or c1 = 27 Then
                score = score + 7
            ElseIf c1 = 28 Or c1 = 29 Or c1 = 30 Or c1 = 31 Then
                score = score + 8
            ElseIf c1 = 32 Or c1 = 33 Or c1 = 34 Or c1 = 35 Then
                score = score + 9
            Else
                score = score + 0
            End If

            If c2 = 0 Or c2 = 1 Or c2 = 2 Or c2 = 3 Then
                score = score + 1
            ElseIf c2 = 4 Or c2 = 5 Or c2 = 6 Or c2 = 7 Then
                score = score + 2
            ElseIf c2 = 8 Or c2 = 9 Or c2 = 10 Or c2 = 11 Then
                score = score + 3
            ElseIf c2 = 12 Or c2 = 13 Or c2 = 14 Or c2 = 15 Then
                score = score + 4
            ElseIf c2 = 16 Or c2 = 17 Or c2 = 18 Or c2 = 19 Then
                score = score + 5
            ElseIf c2 = 20 Or c2 = 21 Or c2 = 22 Or c2 = 23 Then
                score = score + 6
            ElseIf c2 = 24 Or c2 = 25 Or c2 = 26 Or c2 = 27 Then
                score = score + 7
            ElseIf c2 = 28 Or c2 = 29 Or c2 = 30 Or c2 = 31 Then
                score = score + 8
            ElseIf c2 = 32 Or c2 = 33 Or c2 = 34 Or c2 = 35 Then
                score = score + 9
            Else
                score = score + 0
            End If

            If d1 = 0 Or d1 = 1 Or d1 = 2 Or d1 = 3 Then
                dscore = dscore + 1
            ElseIf d1 = 4 Or d1 = 5 Or d1 = 6 Or d1 = 7 Then
                dscore = dscore + 2
            ElseIf d1 = 8 Or d1 = 9 Or d1 = 10 Or d1 = 11 Then
                dscore = dscore + 3
            ElseIf d1 = 12 Or d1 = 13 Or d1 = 14 Or d1 = 15 Then
                dscore = dscore + 4
            ElseIf d1 = 16 Or d1 = 17 Or d1 = 18 Or d1 = 19 Then
                dscore = dscore + 5
            ElseIf d1 = 20 Or d1 = 21 Or d1 = 22 Or d1 = 23 Then
                dscore = dscore + 6
            ElseIf d1 = 24 Or d1 = 25 Or d1 = 26 Or d1 = 27 Then
                dscore = dscore + 7
            ElseIf d1 = 28 Or d1 = 29 Or d1 = 30 Or d1 = 31 Then
                dscore = dscore + 8
            ElseIf d1 = 32 Or d1 = 33 Or d1 = 34 Or d1 = 35 Then
                dscore = dscore + 9
            Else
                dscore = dscore + 0
            End If

            If d2 = 0 Or d2 = 1 Or d2 = 2 Or d2 = 3 Then
                dscore = dscore + 1
            ElseIf d2 = 4 Or d2 = 5 Or d2 = 6 Or d2 = 7 Then
                dscore = dscore + 2
            ElseIf d2 = 8 Or d2 = 9 Or d2 = 10 Or d2 = 11 Then
                dscore = dscore + 3
            ElseIf d2 = 12 Or d2 = 13 Or d2 = 14 Or d2 = 15 Then
                dscore = dscore + 4
            ElseIf d2 = 16 Or d2 = 17 Or d2 = 18 Or d2 = 19 Then
                dscore = dscore + 5
            ElseIf d2 = 20 Or d2 = 21 Or d2 = 22 Or d2 = 23 Then
                dscore = dscore + 6
            ElseIf d2 = 24 Or d2 = 25 Or d2 = 26 Or d2 = 27 Then
                dscore = dscore + 7
            ElseIf d2 = 28 Or d2 = 29 Or d2 = 30 Or d2 = 31 Then
                dscore = dscore + 8
            ElseIf d2 = 32 Or d2 = 33 Or d2 = 34 Or d2 = 35 Then
                dscore = dscore + 9
            Else
                dscore = dscore + 0
            End If

            card1.Visible = True
            card2.Visible = True
            Dealer1.Visible = True
            Dealer2.Visible = True
            card1.Image = CardList.Images(c1)
            card2.Image = CardList.Images(c2)
            Dealer1.Image = CardList.Images(d1)
            Dealer2.Image = CardList.Images(d2)

            ' Only the last digit counts. Two cards reach at most 18, so one subtraction of 10 is
            ' enough. Example: 7 + 8 = 15 becomes 5.
            If score >= 20 Then
                score = score - 20
            ElseIf score >= 10 Then
                score = score - 10
            End If

            If dscore >= 20 Then
                dscore = dscore - 20
            ElseIf dscore >= 10 Then
                dscore = dscore - 10
            End If

            DealerLbl.Text = dscore.ToString()
            Scorelbl.Text = score.ToString()

            ' Natural: a two-card 8 or 9 on either side ends the hand with no draws. Example:
            ' player 9 against dealer 8 pays the stake plus an equal win.
            If score >= 8 Or dscore >= 8 Then
                If score > dscore Then
                    money = money + bet + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                ElseIf score = dscore Then
                    money = money + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                Else
                    ' A lost hand adds nothing. Only the out-of-funds check remains: it waits 1.5
                    ' seconds, sends the player home through quit4's handler, and disables the
                    ' game entries.
                    Moneylbl.Text = money.ToString("C2")
                    If money = 0 Then
                        Me.Refresh()
                        System.Threading.Thread.Sleep(1500)
                        quit4.PerformClick()
                        BJlbl.Enabled = False
                        SlotsLbl.Enabled = False
                        HighLow.Enabled = False
                        baccaratbtn.Enabled = False
                        ResultLbl.Text = "You ran out out of funds, add more to play again"
                        ResultLbl.Visible = True
                        Exit Sub

                    End If
                    Exit Sub
                End If
            End If

            ' A player two-card 6 or 7 settles against the dealer's two cards, with no draw on
            ' either side.
            If score = 6 Or score = 7 Then
                If score > dscore Then
                    money = money + bet + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                ElseIf score = dscore Then
                    money = money + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                Else
                    Moneylbl.Text = money.ToString("C2")
                    If money = 0 Then
                        Me.Refresh()
                        System.Threading.Thread.Sleep(1500)
                        quit4.PerformClick()
                        BJlbl.Enabled = False
                        SlotsLbl.Enabled = False
                        HighLow.Enabled = False
                        baccaratbtn.Enabled = False
                        ResultLbl.Text = "You ran out out of funds, add more to play again"
                        ResultLbl.Visible = True
                        Exit Sub

                    End If
                    Exit Sub
                End If
            End If

            ' Hands reaching this point have a player total of 0 to 5, because 6 to 9 left above,
            ' so the player always takes a third card here.
            If score < 6 Then

                c3 = cards.Next(0, 52)

                ' Only the four dealt cards are out, so only they are checked.
                While c3 = c1 Or c3 = c2 Or c3 = d1 Or c3 = d2

                    c3 = cards.Next(0, 52)

                End While
                card3.Visible = True
                card3.Image = CardList.Images(c3)

                If c3 = 0 Or c3 = 1 Or c3 = 2 Or c3 = 3 Then
                    score = score + 1
                ElseIf c3 = 4 Or c3 = 5 Or c3 = 6 Or c3 = 7 Then
                    score = score + 2
                ElseIf c3 = 8 Or c3 = 9 Or c3 = 10 Or c3 = 11 Then
                    score = score + 3
                ElseIf c3 = 12 Or c3 = 13 Or c3 = 14 Or c3 = 15 Then
                    score = score + 4
                ElseIf c3 = 16 Or c3 = 17 Or c3 = 18 Or c3 = 19 Then
                    score = score + 5
                ElseIf c3 = 20 Or c3 = 21 Or c3 = 22 Or c3 = 23 Then
                    score = score + 6
                ElseIf c3 = 24 Or c3 = 25 Or c3 = 26 Or c3 = 27 Then
                    score = score + 7
                ElseIf c3 = 28 Or c3 = 29 Or c3 = 30 Or c3 = 31 Then
                    score = score + 8
                ElseIf c3 = 32 Or c3 = 33 Or c3 = 34 Or c3 = 35 Then
                    score = score + 9
                Else
                    score = score + 0
                End If

                ' Back to the last digit; the largest total here is 5 + 9 = 14. Example: 4 + 9 =
                ' 13 becomes 3.
                If score >= 30 Then
                    score = score - 30
                ElseIf score >= 20 Then
                    score = score - 20
                ElseIf score >= 10 Then
                    score = score - 10
                End If
                Scorelbl.Text = score.ToString()
            End If

            ' The dealer's stand rules start here, and they test the player's total after the
            ' third card. A dealer 7 always stands, and the hands are compared.
            If dscore = 7 Then
                If score > dscore Then
                    money = money + bet + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                ElseIf score = dscore Then
                    money = money + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                Else
                    Moneylbl.Text = money.ToString("C2")
                    If money = 0 Then
                        Me.Refresh()
                        System.Threading.Thread.Sleep(1500)
                        quit4.PerformClick()
                        BJlbl.Enabled = False
                        SlotsLbl.Enabled = False
                        HighLow.Enabled = False
                        baccaratbtn.Enabled = False
                        ResultLbl.Text = "You ran out out of funds, add more to play again"
                        ResultLbl.Visible = True
                        Exit Sub

                    End If
                    Exit Sub
                End If
            End If

            ' A dealer 3 stands only when the player's total is 8; every other dealer 3 draws
            ' below.
            If dscore = 3 And score = 8 Then
                If score > dscore Then
                    money = money + bet + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                ElseIf score = dscore Then
                    money = money + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                Else

                    If money = 0 Then
                        Me.Refresh()
                        System.Threading.Thread.Sleep(1500)
                        quit4.PerformClick()
                        BJlbl.Enabled = False
                        SlotsLbl.Enabled = False
                        HighLow.Enabled = False
                        baccaratbtn.Enabled = False
                        ResultLbl.Text = "You ran out out of funds, add more to play again"
                        ResultLbl.Visible = True
                        Exit Sub

                    End If
                    Exit Sub
                End If
            End If

            ' A dealer 4 stands when the player's total is 0, 1, 8 or 9, and draws otherwise.
            If dscore = 4 And (score = 0 Or score = 1 Or score = 8 Or score = 9) Then
                If score > dscore Then
                    money = money + bet + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                ElseIf score = dscore Then
                    money = money + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                Else
                    Moneylbl.Text = money.ToString("C2")
                    If money = 0 Then
                        Me.Refresh()
                        System.Threading.Thread.Sleep(1500)
                        quit4.PerformClick()
                        BJlbl.Enabled = False
                        SlotsLbl.Enabled = False
                        HighLow.Enabled = False
                        baccaratbtn.Enabled = False
                        ResultLbl.Text = "You ran out out of funds, add more to play again"
                        ResultLbl.Visible = True
                        Exit Sub

                    End If
                    Exit Sub
                End If
            End If
            ' The dealer stands on 5 when the player's total is 0 to 3, 8 or 9.
            If dscore = 5 And (score = 0 Or score = 1 Or score = 2 Or score = 3 Or score = 8 Or score = 9) Then
                If score > dscore Then
                    money = money + bet + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                ElseIf score = dscore Then
                    money = money + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                Else
                    Moneylbl.Text = money.ToString("C2")
                    If money = 0 Then
                        Me.Refresh()
                        System.Threading.Thread.Sleep(1500)
                        quit4.PerformClick()
                        BJlbl.Enabled = False
                        SlotsLbl.Enabled = False
                        HighLow.Enabled = False
                        baccaratbtn.Enabled = False
                        ResultLbl.Text = "You ran out out of funds, add more to play again"
                        ResultLbl.Visible = True
                        Exit Sub
                    End If
                    Exit Sub
                End If
            End If
            ' A dealer 6 stands when the player's total is 0 to 5, 8 or 9. A player total of 6 or
            ' 7 after the third card makes the dealer draw.
            If dscore = 6 And (score = 0 Or score = 1 Or score = 2 Or score = 3 Or score = 4 Or score = 5 Or score = 8 Or score = 9) Then
                If score > dscore Then
                    money = money + bet + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                ElseIf score = dscore Then
                    money = money + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                Else
                    Moneylbl.Text = money.ToString("C2")
                    If money = 0 Then
                        Me.Refresh()
                        System.Threading.Thread.Sleep(1500)
                        quit4.PerformClick()
                        BJlbl.Enabled = False
                        SlotsLbl.Enabled = False
                        HighLow.Enabled = False
                        baccaratbtn.Enabled = False
                        ResultLbl.Text = "You ran out out of funds, add more to play again"
                        ResultLbl.Visible = True
                        Exit Sub
                    End If
                    Exit Sub
                End If
            End If
            ' Reached only when no stand rule fired: always for dealer totals 0 to 2, and for 3 to
            ' 6 outside the listed player totals. Example: dealer 4 and player 6 after a third
            ' card, so the dealer draws.
            d3 = cards.Next(0, 52)

            ' Slots c4, c5, d4 and d5 are still -1, so in effect the check is against the five
            ' cards already out.
            While d3 = c1 Or d3 = c2 Or d3 = d1 Or d3 = d2 Or d3 = c3 Or d3 = c4 Or d3 = d4 Or d3 = c5 Or d3 = d5

                d3 = cards.Next(0, 52)

            End While
            Dealer3.Visible = True
            Dealer3.Image = CardList.Images(d3)

            If d3 = 0 Or d3 = 1 Or d3 = 2 Or d3 = 3 Then
                dscore = dscore + 1
            ElseIf d3 = 4 Or d3 = 5 Or d3 = 6 Or d3 = 7 Then
                dscore = dscore + 2
            ElseIf d3 = 8 Or d3 = 9 Or d3 = 10 Or d3 = 11 Then
                dscore = dscore + 3
            ElseIf d3 = 12 Or d3 = 13 Or d3 = 14 Or d3 = 15 Then
                dscore = dscore + 4
            ElseIf d3 = 16 Or d3 = 17 Or d3 = 18 Or d3 = 19 Then
                dscore = dscore + 5
            ElseIf d3 = 20 Or d3 = 21 Or d3 = 22 Or d3 = 23 Then
                dscore = dscore + 6
            ElseIf d3 = 24 Or d3 = 25 Or d3 = 26 Or d3 = 27 Then
                dscore = dscore + 7
            ElseIf d3 = 28 Or d3 = 29 Or d3 = 30 Or d3 = 31 Then
                dscore = dscore + 8
            ElseIf d3 = 32 Or d3 = 33 Or d3 = 34 Or d3 = 35 Then
                dscore = dscore + 9
            Else
                dscore = dscore + 0
            End If

            ' Last digit again; the total here is at most 6 + 9 = 15.
            If dscore >= 30 Then
                dscore = dscore - 30
            ElseIf dscore >= 20 Then
                dscore = dscore - 20
            ElseIf dscore >= 10 Then
                dscore = dscore - 10
            End If

            DealerLbl.Text = dscore.ToString()

            ' Final comparison after the dealer's third card: a higher player total pays the stake
            ' plus an equal win, a tie returns the stake, and a loss adds nothing.
            If score > dscore Then

                money = money + bet + bet
                Moneylbl.Text = money.ToString("C2")

            ElseIf score = dscore Then

                money = money + bet
                Moneylbl.Text = money.ToString("C2")

            Else

                Moneylbl.Text = money.ToString("C2")
                If money = 0 Then
                    Me.Refresh()
                    System.Threading.Thread.Sleep(1500)
                    quit4.PerformClick()
                    BJlbl.Enabled = False
                    SlotsLbl.Enabled = False
                    HighLow.Enabled = False
                    baccaratbtn.Enabled = False
                    ResultLbl.Text = "You ran out out of funds, add more to play again"
                    ResultLbl.Visible = True
                    Exit Sub
                Else

                End If

            End If

        Else

            Exit Sub

        End If
    End Sub

    ''' <summary>
    ''' This is the dealer-side baccarat bet. The deal, the third-card rules and the drawing are the
    ''' same as PlayerBtn. Only the comparisons are reversed: here the dealer's higher total wins,
    ''' and a win pays 0.95 to 1.
    ''' </summary>
    Private Sub DealerBtn_Click(sender As Object, e As EventArgs) Handles DealerBtn.Click
        score = 0
        dscore = 0
        c3 = -1
        c4 = -1
        c5 = -1
        d3 = -1
        d4 = -1
        d5 = -1

        ' As with the player side, bet is never cleared here, so an unchanged or non-numeric box
        ' repeats the last stake.
        If IsNumeric(Bettxt.Text) = True Then
            Integer.TryParse(Bettxt.Text, bet)
        End If
        If bet > 0 Then

            Scorelbl.Visible = True
            DealerLbl.Visible = True
            card1.Image = Nothing
            card2.Image = Nothing
            card3.Image = Nothing
            card4.Image = Nothing
            card5.Image = Nothing
            Dealer1.Image = Nothing
            Dealer2.Image = Nothing
            Dealer3.Image = Nothing
            Dealer4.Image = Nothing
            card1.Visible = True
            card2.Visible = True
            card3.Visible = False
            Dealer1.Visible = True
            Dealer2.Visible = True
            Dealer3.Visible = False

            ' An oversized stake is undone with no message, after the card area was already
            ' prepared.
            money = money - bet
            If money < 0 Then
                money = money + bet
                Exit Sub
            End If
            Moneylbl.Text = money.ToString("C2")

            c1 = cards.Next(0, 52)
            c2 = cards.Next(0, 52)
            d1 = cards.Next(0, 52)
            d2 = cards.Next(0, 52)

            While c1 = c2 Or c1 = d1 Or c1 = d2 Or c2 = d1 Or c2 = d2 Or d1 = d2
                c1 = cards.Next(0, 52)
                c2 = cards.Next(0, 52)
                d1 = cards.Next(0, 52)
                d2 = cards.Next(0, 52)
            End While

            If c1 = 0 Or c1 = 1 Or c1 = 2 Or c1 = 3 Then
                score = score + 1
            ElseIf c1 = 4 Or c1 = 5 Or c1 = 6 Or c1 = 7 Then
                score = score + 2
            ElseIf c1 = 8 Or c1 = 9 Or c1 = 10 Or c1 = 11 Then
                score = score + 3
            ElseIf c1 = 12 Or c1 = 13 Or c1 = 14 Or c1 = 15 Then
                score = score + 4
            ElseIf c1 = 16 Or c1 = 17 Or c1 = 18 Or c1 = 19 Then
                score = score + 5
            ElseIf c1 = 20 Or c1 = 21 Or c1 = 22 Or c1 = 23 Then
                score = score + 6
            ElseIf c1 = 24 Or c1 = 25 Or c1 = 26 Or c1 = 27 Then
                score = score + 7
            ElseIf c1 = 28 Or c1 = 29 Or c1 = 30 Or c1 = 31 Then
                score = score + 8
            ElseIf c1 = 32 Or c1 = 33 Or c1 = 34 Or c1 = 35 Then
                score = score + 9
            Else
                score = score + 0
            End If

            If c2 = 0 Or c2 = 1 Or c2 = 2 Or c2 = 3 Then
                score = score + 1
            ElseIf c2 = 4 Or c2 = 5 Or c2 = 6 Or c2 = 7 Then
                score = score + 2
            ElseIf c2 = 8 Or c2 = 9 Or c2 = 10 Or c2 = 11 Then
                score = score + 3
            ElseIf c2 = 12 Or c2 = 13 Or c2 = 14 Or c2 = 15 Then
                score = score + 4
            ElseIf c2 = 16 Or c2 = 17 Or c2 = 18 Or c2 = 19 Then
                score = score + 5
            ElseIf c2 = 20 Or c2 = 21 Or c2 = 22 Or c2 = 23 Then
                score = score + 6
            ElseIf c2 = 24 Or c2 = 25 Or c2 = 26 Or c2 = 27 Then
                score = score + 7
            ElseIf c2 = 28 Or c2 = 29 Or c2 = 30 Or c2 = 31 Then
                score = score + 8
            ElseIf c2 = 32 Or c2 = 33 Or c2 = 34 Or c2 = 35 Then
                score = score + 9
            Else
                score = score + 0
            End If

            If d1 = 0 Or d1 = 1 Or d1 = 2 Or d1 = 3 Then
                dscore = dscore + 1
            ElseIf d1 = 4 Or d1 = 5 Or d1 = 6 Or d1 = 7 Then
                dscore = dscore + 2
            ElseIf d1 = 8 Or d1 = 9 Or d1 = 10 Or d1 = 11 Then
                dscore = dscore + 3
            ElseIf d1 = 12 Or d1 = 13 Or d1 = 14 Or d1 = 15 Then
                dscore = dscore + 4
            ElseIf d1 = 16 Or d1 = 17 Or d1 = 18 Or d1 = 19 Then
                dscore = dscore + 5
            ElseIf d1 = 20 Or d1 = 21 Or d1 = 22 Or d1 = 23 Then
                dscore = dscore + 6
            ElseIf d1 = 24 Or d1 = 25 Or d1 = 26 Or d1 = 27 Then
                dscore = dscore + 7
            ElseIf d1 = 28 Or d1 = 29 Or d1 = 30 Or d1 = 31 Then
                dscore = dscore + 8
            ElseIf d1 = 32 Or d1 = 33 Or d1 = 34 Or d1 = 35 Then
                dscore = dscore + 9
            Else
                dscore = dscore + 0
            End If

            If d2 = 0 Or d2 = 1 Or d2 = 2 Or d2 = 3 Then
                dscore = dscore + 1
            ElseIf d2 = 4 Or d2 = 5 Or d2 = 6 Or d2 = 7 Then
                dscore = dscore + 2
            ElseIf d2 = 8 Or d2 = 9 Or d2 = 10 Or d2 = 11 Then
                dscore = dscore + 3
            ElseIf d2 = 12 Or d2 = 13 Or d2 = 14 Or d2 = 15 Then
                dscore = dscore + 4
            ElseIf d2 = 16 Or d2 = 17 Or d2 = 18 Or d2 = 19 Then
                dscore = dscore + 5
            ElseIf d2 = 20 Or d2 = 21 Or d2 = 22 Or d2 = 23 Then
                dscore = dscore + 6
            ElseIf d2 = 24 Or d2 = 25 Or d2 = 26 Or d2 = 27 Then
                dscore = dscore + 7
            ElseIf d2 = 28 Or d2 = 29 Or d2 = 30 Or d2 = 31 Then
                dscore = dscore + 8
            ElseIf d2 = 32 Or d2 = 33 Or d2 = 34 Or d2 = 35 Then
                dscore = dscore + 9
            Else
                dscore = dscore + 0
            End If

            card1.Visible = True
            card2.Visible = True
            Dealer1.Visible = True
            Dealer2.Visible = True
            card1.Image = CardList.Images(c1)
            card2.Image = CardList.Images(c2)
            Dealer1.Image = CardList.Images(d1)
            Dealer2.Image = CardList.Images(d2)

            ' Two-card totals reduced to their last digit, as on the player side.
            If score >= 20 Then
                score = score - 20
            ElseIf score >= 10 Then
                score = score - 10
            End If

            If dscore >= 20 Then
                dscore = dscore - 20
            ElseIf dscore >= 10 Then
                dscore = dscore - 10
            End If

            DealerLbl.Text = dscore.ToString()
            Scorelbl.Text = score.ToString()

            ' Natural on either side: a higher dealer total wins the stake plus 0.95 of it.
            ' Example: a bet of 100 adds 195, leaving money 95 above where it was before the bet.
            If score >= 8 Or dscore >= 8 Then
                If score < dscore Then
                    ' bet * 0.95 mixes Integer and Double and yields a Double, so odd bets add
                    ' cents. Example: a bet of 3 adds 3 + 2.85 = 5.85.
                    money = money + bet + bet * 0.95
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                ElseIf score = dscore Then
                    money = money + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                Else
                    Moneylbl.Text = money.ToString("C2")
                    If money = 0 Then
                        Me.Refresh()
                        System.Threading.Thread.Sleep(1500)
                        quit4.PerformClick()
                        BJlbl.Enabled = False
                        SlotsLbl.Enabled = False
                        HighLow.Enabled = False
                        baccaratbtn.Enabled = False
                        ResultLbl.Text = "You ran out out of funds, add more to play again"
                        ResultLbl.Visible = True
                        Exit Sub

                    End If
                    Exit Sub
                End If
            End If

            ' There is no separate stop here for a player two-card 6 or 7. Such a hand skips the
            ' third card and goes straight on to the dealer's rules.
            If score < 6 Then

                c3 = cards.Next(0, 52)

                While c3 = c1 Or c3 = c2 Or c3 = d1 Or c3 = d2

                    c3 = cards.Next(0, 52)

                End While
                card3.Visible = True
                card3.Image = CardList.Images(c3)

                If c3 = 0 Or c3 = 1 Or c3 = 2 Or c3 = 3 Then
                    score = score + 1
                ElseIf c3 = 4 Or c3 = 5 Or c3 = 6 Or c3 = 7 Then
                    score = score + 2
                ElseIf c3 = 8 Or c3 = 9 Or c3 = 10 Or c3 = 11 Then
                    score = score + 3
                ElseIf c3 = 12 Or c3 = 13 Or c3 = 14 Or c3 = 15 Then
                    score = score + 4
                ElseIf c3 = 16 Or c3 = 17 Or c3 = 18 Or c3 = 19 Then
                    score = score + 5
                ElseIf c3 = 20 Or c3 = 21 Or c3 = 22 Or c3 = 23 Then
                    score = score + 6
                ElseIf c3 = 24 Or c3 = 25 Or c3 = 26 Or c3 = 27 Then
                    score = score + 7
                ElseIf c3 = 28 Or c3 = 29 Or c3 = 30 Or c3 = 31 Then
                    score = score + 8
                ElseIf c3 = 32 Or c3 = 33 Or c3 = 34 Or c3 = 35 Then
                    score = score + 9
                Else
                    score = score + 0
                End If

                If score >= 30 Then
                    score = score - 30
                ElseIf score >= 20 Then
                    score = score - 20
                ElseIf score >= 10 Then
                    score = score - 10
                End If
                Scorelbl.Text = score.ToString()
            End If

            ' The dealer stand rules match the player side, with the winner reversed: a dealer 7
            ' stands and wins when the player's total is lower.
            If dscore = 7 Then
                If score < dscore Then
                    money = money + bet + bet * 0.95
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                ElseIf score = dscore Then
                    money = money + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                Else
                    Moneylbl.Text = money.ToString("C2")
                    If money = 0 Then
                        Me.Refresh()
                        System.Threading.Thread.Sleep(1500)
                        quit4.PerformClick()
                        BJlbl.Enabled = False
                        SlotsLbl.Enabled = False
                        HighLow.Enabled = False
                        baccaratbtn.Enabled = False
                        ResultLbl.Text = "You ran out out of funds, add more to play again"
                        ResultLbl.Visible = True
                        Exit Sub

                    End If
                    Exit Sub
                End If
            End If

            If dscore = 3 And score = 8 Then
                If score < dscore Then
                    money = money + bet + bet * 0.95
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                ElseIf score = dscore Then
                    money = money + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                Else

                    Moneylbl.Text = money.ToString("C2")
                    If money = 0 Then
                        Me.Refresh()
                        System.Threading.Thread.Sleep(1500)
                        quit4.PerformClick()
                        BJlbl.Enabled = False
                        SlotsLbl.Enabled = False
                        HighLow.Enabled = False
                        baccaratbtn.Enabled = False
                        ResultLbl.Text = "You ran out out of funds, add more to play again"
                        ResultLbl.Visible = True
                        Exit Sub

                    End If
                    Exit Sub
                End If
            End If

            ' A dealer 4 stands on player totals 0, 1, 8 or 9. A player 0 or 1 loses to it, and a
            ' player 8 or 9 wins against it.
            If dscore = 4 And (score = 0 Or score = 1 Or score = 8 Or score = 9) Then
                If score < dscore Then
                    money = money + bet + bet * 0.95
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                ElseIf score = dscore Then
                    money = money + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                Else
                    Moneylbl.Text = money.ToString("C2")
                    If money = 0 Then
                        Me.Refresh()
                        System.Threading.Thread.Sleep(1500)
                        quit4.PerformClick()
                        BJlbl.Enabled = False
                        SlotsLbl.Enabled = False
                        HighLow.Enabled = False
                        baccaratbtn.Enabled = False
                        ResultLbl.Text = "You ran out out of funds, add more to play again"
                        ResultLbl.Visible = True
                        Exit Sub

                    End If
                    Exit Sub
                End If
            End If
            If dscore = 5 And (score = 0 Or score = 1 Or score = 2 Or score = 3 Or score = 8 Or score = 9) Then
                If score < dscore Then
                    money = money + bet + bet * 0.95
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                ElseIf score = dscore Then
                    money = money + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                Else
                    Moneylbl.Text = money.ToString("C2")
                    If money = 0 Then
                        Me.Refresh()
                        System.Threading.Thread.Sleep(1500)
                        quit4.PerformClick()
                        BJlbl.Enabled = False
                        SlotsLbl.Enabled = False
                        HighLow.Enabled = False
                        baccaratbtn.Enabled = False
                        ResultLbl.Text = "You ran out out of funds, add more to play again"
                        ResultLbl.Visible = True
                        Exit Sub
                    End If
                    Exit Sub
                End If
            End If
            ' A dealer 6 stands unless the player's total is 6 or 7. Here that also covers a
            ' two-card 6 or 7 that never drew.
            If dscore = 6 And (score = 0 Or score = 1 Or score = 2 Or score = 3 Or score = 4 Or score = 5 Or score = 8 Or score = 9) Then
                If score < dscore Then
                    money = money + bet + bet * 0.95
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                ElseIf score = dscore Then
                    money = money + bet
                    Moneylbl.Text = money.ToString("C2")
                    Exit Sub
                Else
                    Moneylbl.Text = money.ToString("C2")
                    If money = 0 Then
                        Me.Refresh()
                        System.Threading.Thread.Sleep(1500)
                        quit4.PerformClick()
                        BJlbl.Enabled = False
                        SlotsLbl.Enabled = False
                        HighLow.Enabled = False
                        baccaratbtn.Enabled = False
                        ResultLbl.Text = "You ran out out of funds, add more to play again"
                        ResultLbl.Visible = True
                        Exit Sub
                    End If
                    Exit Sub
                End If
            End If

            ' Dealer third card. If the player stood on a two-card 6 or 7, c3 is still -1 and only
            ' four cards are out.
            d3 = cards.Next(0, 52)

            While d3 = c1 Or d3 = c2 Or d3 = d1 Or d3 = d2 Or d3 = c3 Or d3 = c4 Or d3 = d4 Or d3 = c5 Or d3 = d5

                d3 = cards.Next(0, 52)

            End While
            Dealer3.Visible = True
            Dealer3.Image = CardList.Images(d3)

            If d3 = 0 Or d3 = 1 Or d3 = 2 Or d3 = 3 Then
                dscore = dscore + 1
            ElseIf d3 = 4 Or d3 = 5 Or d3 = 6 Or d3 = 7 Then
                dscore = dscore + 2
            ElseIf d3 = 8 Or d3 = 9 Or d3 = 10 Or d3 = 11 Then
                dscore = dscore + 3
            ElseIf d3 = 12 Or d3 = 13 Or d3 = 14 Or d3 = 15 Then
                dscore = dscore + 4
            ElseIf d3 = 16 Or d3 = 17 Or d3 = 18 Or d3 = 19 Then
                dscore = dscore + 5
            ElseIf d3 = 20 Or d3 = 21 Or d3 = 22 Or d3 = 23 Then
                dscore = dscore + 6
            ElseIf d3 = 24 Or d3 = 25 Or d3 = 26 Or d3 = 27 Then
                dscore = dscore + 7
            ElseIf d3 = 28 Or d3 = 29 Or d3 = 30 Or d3 = 31 Then
                dscore = dscore + 8
            ElseIf d3 = 32 Or d3 = 33 Or d3 = 34 Or d3 = 35 Then
                dscore = dscore + 9
            Else
                dscore = dscore + 0
            End If

            If dscore >= 30 Then
                dscore = dscore - 30
            ElseIf dscore >= 20 Then
                dscore = dscore - 20
            ElseIf dscore >= 10 Then
                dscore = dscore - 10
            End If

            DealerLbl.Text = dscore.ToString()

            ' Final settlement for the dealer side: a lower player total pays the stake plus 0.95
            ' of it, a tie returns the stake, and a higher one adds nothing.
            If score < dscore Then

                money = money + bet + bet * 0.95
                Moneylbl.Text = money.ToString("C2")

            ElseIf score = dscore Then

                money = money + bet
                Moneylbl.Text = money.ToString("C2")

            Else

                Moneylbl.Text = money.ToString("C2")
                If money = 0 Then
                    Me.Refresh()
                    System.Threading.Thread.Sleep(1500)
                    quit4.PerformClick()
                    BJlbl.Enabled = False
                    SlotsLbl.Enabled = False
                    HighLow.Enabled = False
                    baccaratbtn.Enabled = False
                    ResultLbl.Text = "You ran out out of funds, add more to play again"
                    ResultLbl.Visible = True
                    Exit Sub
                Else

                End If

            End If

        Else

            Exit Sub

        End If
    End Sub
End Class

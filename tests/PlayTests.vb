'
' ゲームの操作と得点
'
Public Class PlayTests

    <Fact>
    Public Sub NewGameDealsEachNumberFourTimes()
        Using f As Form1 = Start()
            Dim cards() As ClsCards = CType(Value(f, "cardsAll"), ClsCards())
            ' Numbers 0 to 9 are counted over the 40 dealt cards, and each must appear four times.
            Dim count(9) As Integer
            For i As Integer = 0 To 39
                count(cards(i).No) += 1
            Next
            Assert.All(count, Sub(n) Assert.Equal(4, n))
            ' The first pair starts on cells 2 and 3 of the five-wide top row.
            Assert.Equal(New Integer() {2, 3}, Cursor(f))
        End Using
    End Sub

    <Fact>
    Public Sub MovesLeftAndRightUntilWallOrCard()
        Using f As Form1 = Play()
            Press(f, Keys.Left)
            Assert.Equal(New Integer() {1, 2}, Cursor(f))
            Press(f, Keys.Left)
            Press(f, Keys.Left)
            ' Column 0 is the wall, so the third Left leaves the pair at {0, 1}.
            Assert.Equal(New Integer() {0, 1}, Cursor(f))
            Dim arrowRt As PictureBox = Box(f, "pctArrowRt")
            ' A mouse press on the right arrow moves the pair like the Right key.
            Invoke(arrowRt, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Assert.Equal(New Integer() {1, 2}, Cursor(f))
            ' A card on cell 3 blocks the second card, so Right does nothing.
            SetBoard(f, 3, 5)
            Press(f, Keys.Right)
            Assert.Equal(New Integer() {1, 2}, Cursor(f))
            SetBoard(f, 3, -1)
            Press(f, Keys.Right)
            Press(f, Keys.Right)
            Press(f, Keys.Right)
            ' With cell 3 empty again, three Rights stop at {3, 4}, column 4 being the right wall.
            Assert.Equal(New Integer() {3, 4}, Cursor(f))
            Invoke(Box(f, "pctArrowLt"), "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Assert.Equal(New Integer() {2, 3}, Cursor(f))
        End Using
    End Sub

    <Fact>
    Public Sub RotateNeedsFreeCellBelowOrRight()
        Using f As Form1 = Play()
            ' Distinct numbers on the two cursors make the swap after two turns visible.
            SetPair(f, 1, 2)
            SetBoard(f, 7, 5)
            ' Turning puts the second card below the first (2 + 5 = 7), so a card on 7 blocks it.
            Press(f, Keys.Up)
            Assert.Equal(New Integer() {2, 3}, Cursor(f))
            SetBoard(f, 7, -1)
            Press(f, Keys.Up)
            Assert.Equal(New Integer() {2, 7}, Cursor(f))
            ' From {2, 7} the next turn needs cell 3, so a card there blocks it.
            SetBoard(f, 3, 5)
            Press(f, Keys.Up)
            Assert.Equal(New Integer() {2, 7}, Cursor(f))
            SetBoard(f, 3, -1)
            Press(f, Keys.Up)
            Assert.Equal(New Integer() {2, 3}, Cursor(f))
            ' Back at {2, 3} the numbers have swapped: two turns mirror the pair.
            Assert.Equal(2, Info(f, "pctCursor1", "cardNo"))
            Assert.Equal(1, Info(f, "pctCursor2", "cardNo"))
        End Using
    End Sub

    <Fact>
    Public Sub DropFixesPairClearsChainsAndScores()
        Using f As Form1 = Play()
            SetPair(f, 1, 2)
            ' 1 on 26 and 2s on 27 and 29 in the bottom row (cells 25 to 29).
            SetBoard(f, 26, 1, 27, 2, 29, 2)
            Press(f, Keys.Down)
            Assert.Equal(New Integer() {7, 8}, Cursor(f))
            While (State(f) = "Game")
                Press(f, Keys.Down)
            End While
            ' The first card stops on 22 because 27 below it is taken, even though 28 under the
            ' second card is free.
            Assert.Equal(New Integer() {22, 23}, Cursor(f))
            Countdown(f)    '固定と落下
            ' After fixing, the 1 stays on 22 while the 2 falls from 23 to 28, making three 2s on
            ' 27, 28 and 29.
            Assert.Equal(1, CInt(Cell(f, 22).Tag))
            Assert.Equal(2, CInt(Cell(f, 28).Tag))
            Countdown(f)    '27,28,29 の3枚 x 2
            ' With 27 emptied the 1 from 22 ends on 27 next to the 1 on 26, giving the second
            ' chain.
            Countdown(f)    '26,27 の2枚 x 4
            Dim add() As PictureBox = CType(Value(f, "pctNumAdd"), PictureBox())
            ' The add display shows images 10, 1 and 4 in its first three boxes and hides the
            ' fourth.
            Assert.Equal(New Integer() {10, 1, 4}, New Integer() {Digit(f, add(0)), Digit(f, add(1)), Digit(f, add(2))})
            Assert.True(add(2).Visible)
            Assert.False(add(3).Visible)
            For i As Integer = 0 To 29
                Assert.Equal(-1, CInt(Cell(f, i).Tag))
            Next
            Countdown(f)    '得点と次の一組
            ' 3 x 2 = 6 for the 2s plus 2 x 4 = 8 for the 1s gives 14.
            Assert.Equal(14, CInt(Value(f, "gameScore")))
            Assert.False(add(0).Visible)
            Assert.Equal("Game", State(f))
            Assert.Equal(New Integer() {2, 3}, Cursor(f))
            ' Cards 2 and 3 of the deck are now in play, so Next moves on to card 4.
            Assert.Equal(2, Info(f, "pctCursor1", "cardIndex"))
            Assert.Equal(4, Info(f, "pctNext1", "cardIndex"))
        End Using
    End Sub

    <Fact>
    Public Sub GameOverRaisesHighScoreAndEnterStartsAgain()
        Using f As Form1 = Play()
            SetPair(f, 1, 2)
            ' Column 3 holds alternating 3s and 4s up to cell 8, so the 2 cannot leave cell 3; the
            ' 1 lands on 22 above the 1 on 27, the only match, worth 4.
            SetBoard(f, 8, 3, 13, 4, 18, 3, 23, 4, 28, 3, 27, 1)
            Press(f, Keys.Down)
            Settle(f)
            Dim message As PictureBox = Box(f, "pctMessage")
            Assert.Equal("Ending", State(f))
            Assert.True(message.Visible)
            Assert.Same(Box(f, "pctOver").Image, message.Image)
            Assert.Equal(4, CInt(Value(f, "gameHiScore")))
            ' The last of the five high-score digits shows 4.
            Assert.Equal(4, Digit(f, CType(Value(f, "pctNumHs"), PictureBox())(4)))
            Press(f, Keys.Enter)
            Assert.Equal("Game", State(f))
            Assert.False(message.Visible)
            ' Enter restarts: the board is emptied and a new pair is dealt at {2, 3}.
            Assert.Equal(-1, CInt(Cell(f, 8).Tag))
            Assert.Equal(New Integer() {2, 3}, Cursor(f))
        End Using
    End Sub

    <Fact>
    Public Sub StageClearsWhenTheDeckRunsOut()
        Using f As Form1 = Play()
            ' 40 cards make 20 pairs; emptying the board before each drop keeps the game going
            ' until the twentieth pair uses up the deck.
            For n As Integer = 1 To 20
                Assert.Equal("Game", State(f))
                For i As Integer = 0 To 29
                    Cell(f, i).Tag = -1
                Next
                Drop(f)
            Next
            Dim message As PictureBox = Box(f, "pctMessage")
            Assert.Equal("Ending", State(f))
            Assert.Same(Box(f, "pctClear").Image, message.Image)
        End Using
    End Sub

End Class

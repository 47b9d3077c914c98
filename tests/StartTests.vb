'
' 起動とゲーム開始
'
Public Class StartTests

    <Fact>
    Public Sub StartShowsOpeningAndDealsFirstPair()
        Using f As Form1 = Start()
            Dim message As PictureBox = Box(f, "pctMessage")
            ' After the first countdown the form is still in Opening and shows the start image.
            Assert.Equal("Opening", State(f))
            Assert.True(message.Visible)
            Assert.Same(Box(f, "pctStart").Image, message.Image)
            Assert.Equal(New Integer() {2, 3}, Cursor(f))
            ' Cards 0 and 1 of the deck go to the cursor while 2 and 3 wait in the Next boxes.
            Assert.Equal(0, Info(f, "pctCursor1", "cardIndex"))
            Assert.Equal(1, Info(f, "pctCursor2", "cardIndex"))
            Assert.Equal(2, Info(f, "pctNext1", "cardIndex"))
            Assert.Equal(3, Info(f, "pctNext2", "cardIndex"))
        End Using
    End Sub

    <Fact>
    Public Sub EnterSpaceOrBoardClickStartsTheGame()
        ' -1 stands for clicking board cell 12; Enter and Space are positive, so the sign chooses
        ' the branch.
        For Each how As Integer In New Integer() {Keys.Enter, Keys.Space, -1}
            Using f As Form1 = Start()
                If (how < 0) Then
                    Invoke(Cell(f, 12), "OnClick", EventArgs.Empty)
                Else
                    Press(f, CType(how, Keys))
                End If
                Assert.Equal("Game", State(f))
                ' Starting by any of the three ways also hides the opening message.
                Assert.False(Box(f, "pctMessage").Visible)
            End Using
        Next
    End Sub

End Class

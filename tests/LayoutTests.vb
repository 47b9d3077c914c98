'
' 画面サイズと左右の配置
'
Public Class LayoutTests

    <Fact>
    Public Sub CheckChoosesStyleAndZoom()
        Dim size As New ClsDisplaySize
        ' 480x640 is taller than wide, so vertical; Min(Int(480/208), Int(640/224)) = Min(2, 2) =
        ' 2.
        size.Check(480, 640)
        Assert.Equal(ClsDisplaySize.Style.vertical, size.Type)
        Assert.Equal(2, size.Zoom)
        Assert.Equal(480, size.Width)
        Assert.Equal(640, size.Height)
        ' 1280x1024 is wider than tall, so Horizontal; Min(6, 4) = 4.
        size.Check(1280, 1024)
        Assert.Equal(ClsDisplaySize.Style.Horizontal, size.Type)
        Assert.Equal(4, size.Zoom)
        ' 2x would need 416x448, just one pixel more each way, so the zoom stays 1.
        size.Check(415, 447)
        Assert.Equal(1, size.Zoom)
        ' 100x100 computes 0, which is raised to the minimum of 1.
        size.Check(100, 100)
        Assert.Equal(1, size.Zoom)
    End Sub

    <Fact>
    Public Sub StartLayoutFitsTheScreen()
        Using f As Form1 = Start()
            Dim screen As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
            Dim size As New ClsDisplaySize
            ' The expected zoom comes from the same ClsDisplaySize calculation applied to the
            ' primary screen.
            size.Check(screen.Width, screen.Height)
            Assert.Equal(screen.Size, f.Size)
            Assert.Equal(32 * size.Zoom, Cell(f, 0).Width)
            For Each name As String In New String() {"pctArrowUp", "pctArrowDn", "pctArrowLt", "pctArrowRt", "pctNext1", "pctNext2", "pctScore", "pctHiScore"}
                Assert.True(f.ClientRectangle.Contains(Box(f, name).Bounds), name)
            Next
            For i As Integer = 0 To 29
                Assert.True(f.ClientRectangle.Contains(Cell(f, i).Bounds))
                ' Cells run five per row, so cell i sits in column i Mod 5: cell 7 is two widths
                ' right of cell 0.
                Assert.Equal(Cell(f, 0).Left + (i Mod 5) * Cell(f, 0).Width, Cell(f, i).Left)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StyleMenuMovesBoardAndArrowsToTheOtherSide()
        Using f As Form1 = Start()
            Dim board As Integer = Cell(f, 0).Left
            ' In the default Right style the left arrow lies right of the board's last column.
            Assert.True(Box(f, "pctArrowLt").Left > Cell(f, 4).Left)
            ' Each click of MenuItem5 switches sides; two clicks must put the board back exactly
            ' where it was.
            CType(Value(f, "MenuItem5"), MenuItem).PerformClick()
            Assert.True(Cell(f, 0).Left > board)
            Assert.True(Box(f, "pctArrowRt").Right <= Cell(f, 0).Left)
            CType(Value(f, "MenuItem5"), MenuItem).PerformClick()
            Assert.Equal(board, Cell(f, 0).Left)
            Assert.True(Box(f, "pctArrowLt").Left > Cell(f, 4).Left)
        End Using
    End Sub

    <Fact>
    Public Sub RKeyLaysTheFormOutAgain()
        Using f As Form1 = Play()
            Dim place As Point = Cell(f, 0).Location
            ' The width is set to 1 and the cell and cursor are moved away; after R both must be
            ' back where the layout places them.
            SetValue(f, "frmWidth", 1)      '画面サイズが変わった
            Cell(f, 0).Location = New Point(0, 0)
            Box(f, "pctCursor1").Location = New Point(0, 0)
            Press(f, Keys.R)
            Assert.Equal(place, Cell(f, 0).Location)
            ' Right after Play the first cursor card is on cell 2, so the cursor has to sit on
            ' that cell.
            Assert.Equal(Cell(f, 2).Location, Box(f, "pctCursor1").Location)
        End Using
    End Sub

End Class

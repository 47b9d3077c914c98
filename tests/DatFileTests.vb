'
' ハイスコアとスタイルの保存
'
Public Class DatFileTests

    <Fact>
    Public Sub SavedScoreAndStyleLoadAndStartTheForm()
        ' A fresh folder from NewFolder keeps each run's data file apart from the others.
        Dim file As String = Path.Combine(NewFolder(), "TeTunaGo.dat")
        Dim dat As New ClsDatFile
        dat.fileNameDat = file
        dat.gameHiScore = 1234
        dat.frmStyle = UserStyle.Left
        Assert.True(dat.SaveData())
        Dim back As New ClsDatFile
        back.fileNameDat = file
        back.LoadData()
        Assert.Equal(1234, back.gameHiScore)
        Assert.Equal(UserStyle.Left, back.frmStyle)
        ' The form gets the same path, so its start-up has to pick up the saved style and high
        ' score.
        Using f As Form1 = Start(file)
            Assert.Equal(UserStyle.Left, CType(Value(f, "frmStyle"), UserStyle))
            Dim hs() As PictureBox = CType(Value(f, "pctNumHs"), PictureBox())
            ' 1234 is expected as five digits 0,1,2,3,4; Digit finds each one by which pctNum
            ' image the box shares.
            Assert.Equal(New Integer() {0, 1, 2, 3, 4}, New Integer() {Digit(f, hs(0)), Digit(f, hs(1)), Digit(f, hs(2)), Digit(f, hs(3)), Digit(f, hs(4))})
            ' In the Left style the right arrow ends at or before the board's first cell.
            Assert.True(Box(f, "pctArrowRt").Right <= Cell(f, 0).Left)
        End Using
    End Sub

    <Fact>
    Public Sub SaveThatCannotBeWrittenReturnsFalse()
        Dim dat As New ClsDatFile
        ' The "none" subfolder is never created, so WriteAllLines throws and SaveData returns
        ' False.
        dat.fileNameDat = Path.Combine(NewFolder(), "none", "TeTunaGo.dat")
        Assert.False(dat.SaveData())
    End Sub

    <Fact>
    Public Sub MissingOrUnreadableFileKeepsDefaults()
        Dim folder As String = NewFolder()
        ' "abc" fails CInt, so even with a valid "Left" on the second line neither field changes.
        File.WriteAllText(Path.Combine(folder, "bad.dat"), "abc" & vbLf & "Left" & vbLf)
        For Each name As String In New String() {"missing.dat", "bad.dat"}
            Dim dat As New ClsDatFile
            dat.fileNameDat = Path.Combine(folder, name)
            dat.LoadData()
            Assert.Equal(0, dat.gameHiScore)
            Assert.Equal(UserStyle.Right, dat.frmStyle)
        Next
    End Sub

End Class

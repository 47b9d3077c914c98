<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'
' Form1 をプログラムと同じ道筋で動かすための手助け
'
Friend Module Game

    ''' <summary>
    ''' Public and non-public instance members, so the tests reach Form1's private fields and
    ''' handlers by name.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    '
    ' テスト専用のフォルダ
    '
    Public Function NewFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "same-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    '
    ' Form1 を作って表示し（Load）、オープニングのカウントダウンを終える
    '
    Public Function Start(Optional ByVal datFile As String = Nothing) As Form1
        Dim f As New Form1()
        ' Without a given path the form points at a file that does not exist yet in a new folder.
        If (datFile Is Nothing) Then datFile = Path.Combine(NewFolder(), "TeTunaGo.dat")
        ' Set before Show, because Show raises Load and the path must already be in place then.
        SetValue(f, "fileNameDat", datFile)
        f.Show()
        Countdown(f)
        Return f
    End Function

    '
    ' Start の後、Enter でゲーム開始
    '
    Public Function Play() As Form1
        Dim f As Form1 = Start()
        Press(f, Keys.Enter)
        Return f
    End Function

    Public Function Value(ByVal o As Object, ByVal name As String) As Object
        Dim fi As FieldInfo = o.GetType().GetField(name, Flags)
        ' A field is tried first; if there is none the name is taken as a property, and an unknown
        ' name throws a NullReferenceException on the Nothing from GetProperty.
        If (fi IsNot Nothing) Then Return fi.GetValue(o)
        Return o.GetType().GetProperty(name, Flags).GetValue(o, Nothing)
    End Function

    Public Sub SetValue(ByVal o As Object, ByVal name As String, ByVal v As Object)
        o.GetType().GetField(name, Flags).SetValue(o, v)
    End Sub

    Public Sub Invoke(ByVal o As Object, ByVal name As String, ByVal ParamArray args() As Object)
        ' Calls handlers and overrides such as Timer1_Tick or OnKeyDown directly, without a
        ' running timer or real input.
        o.GetType().GetMethod(name, Flags).Invoke(o, args)
    End Sub

    '
    ' Timer1_Tick を状態の処理が一度走るまで回す
    '
    Public Sub Countdown(ByVal f As Form1)
        ' timDelete is read before each tick, so ticking continues until a tick starts with 100 or
        ' less; a value of 100 or less from the start gives exactly one tick.
        Dim t As Integer
        Do
            t = CInt(Value(f, "timDelete"))
            Invoke(f, "Timer1_Tick", f, EventArgs.Empty)
        Loop While (t > 100)
    End Sub

    '
    ' カウントダウンが無くなるまで回す
    '
    Public Sub Settle(ByVal f As Form1)
        ' Repeats Countdown while timDelete is above 0, working through every pending stage.
        While (CInt(Value(f, "timDelete")) > 0)
            Countdown(f)
        End While
    End Sub

    Public Sub Press(ByVal f As Form1, ByVal key As Keys)
        ' The key goes straight to OnKeyDown, regardless of focus.
        Invoke(f, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Public Function Box(ByVal f As Form1, ByVal name As String) As PictureBox
        Return CType(Value(f, name), PictureBox)
    End Function

    Public Function State(ByVal f As Form1) As String
        Return Value(f, "gameState").ToString()
    End Function

    Public Function Cell(ByVal f As Form1, ByVal i As Integer) As PictureBox
        Return CType(Value(f, "pctBa"), PictureBox())(i)
    End Function

    '
    ' 盤の設定　(位置, 番号) の組
    '
    Public Sub SetBoard(ByVal f As Form1, ByVal ParamArray cells() As Integer)
        For i As Integer = 0 To cells.Length - 1 Step 2
            ' Values come in (cell, number) pairs, -1 meaning empty here: SetBoard(f, 3, 5) puts 5
            ' on cell 3; an odd count runs past the array.
            Cell(f, cells(i)).Tag = cells(i + 1)
        Next
    End Sub

    '
    ' カーソル・Next の Tag（CardsInfoStructure）の値
    '
    Public Function Info(ByVal f As Form1, ByVal pctName As String, ByVal name As String) As Integer
        ' The cursor and Next boxes hold a structure in Tag, and its field is read by name through
        ' Value.
        Return CInt(Value(Box(f, pctName).Tag, name))
    End Function

    Public Sub SetInfo(ByVal f As Form1, ByVal pctName As String, ByVal name As String, ByVal v As Integer)
        Dim pct As PictureBox = Box(f, pctName)
        'Object 同士の代入は構造体をコピーするので ValueType で持つ
        Dim tag As ValueType = CType(pct.Tag, ValueType)
        tag.GetType().GetField(name).SetValue(tag, v)
        ' Storing the modified box back into Tag makes the new value the one the form sees.
        pct.Tag = tag
    End Sub

    Public Function Cursor(ByVal f As Form1) As Integer()
        Return New Integer() {Info(f, "pctCursor1", "baIndex"), Info(f, "pctCursor2", "baIndex")}
    End Function

    '
    ' 操作中の一組のカード番号を決める
    '
    Public Sub SetPair(ByVal f As Form1, ByVal a As Integer, ByVal b As Integer)
        SetInfo(f, "pctCursor1", "cardNo", a)
        SetInfo(f, "pctCursor2", "cardNo", b)
    End Sub

    '
    ' 一組を止まるまで落とし、カウントダウンを終える
    '
    Public Sub Drop(ByVal f As Form1)
        ' Down is pressed until the state leaves "Game", i.e. until the pair can fall no further.
        While (State(f) = "Game")
            Press(f, Keys.Down)
        End While
        Settle(f)
    End Sub

    '
    ' 表示中の数字（pctNum の番号）
    '
    Public Function Digit(ByVal f As Form1, ByVal box As PictureBox) As Integer
        ' The matching index is the digit shown, and -1 means the box shows no pctNum image.
        Return Array.FindIndex(CType(Value(f, "pctNum"), PictureBox()), Function(p) p.Image Is box.Image)
    End Function

End Module

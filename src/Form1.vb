''' <summary>
''' Runs a falling-pair card puzzle on a 5-by-6 grid of picture boxes. A pair of cards under two
''' cursors is steered with the arrow keys or the on-screen arrows and dropped into the grid. Cards
''' whose right or lower neighbour has the same number are then cleared for points, and repeated
''' clears after one drop score more. Grid cells keep their card number in Tag (-1 when empty),
''' while the cursor pair and the preview pair keep a CardsInfoStructure in Tag. Key handlers only
''' move the cursors or switch gameState; Timer1 counts timDelete down and then runs the step for
''' the current state, so locking, falling, clearing and dealing happen as timed steps. ResizeForm
''' lays every control out from the screen size and the chosen style, and the high score and style
''' go to and from a data file.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化は InitializeComponent() 呼び出しの後で行ってください。

    End Sub

    '定数

    Private Const Title As String = "どうぶつたちと手をつなごう"        'Form caption
    Private Const Version As String = "V1.0.0"                          'Form caption
    Private Const FileDat As String = ".\TeTunaGo.dat"                  'Score file path

    ''' <summary>
    ''' Card numbers run 0 to 9; index MaxNumber (10) of pctCards is the empty-cell image and of
    ''' pctNum the plus sign, not a card.
    ''' </summary>
    Private Const MaxNumber As Integer = 10   '0-9
    Private Const MaxSuit As Integer = 4       '0-3
    ''' <summary>
    ''' 44 card slots: ClearCards writes each number 0 to 10 into four slots, but only slots 0 to 39
    ''' are shuffled and dealt.
    ''' </summary>
    Private Const MaxCards As Integer = ((MaxNumber + 1) * MaxSuit)
    Private Const MaxBaX As Integer = 5
    Private Const MaxBaY As Integer = 6
    Private Const MaxBa As Integer = (MaxBaY * MaxBaX)

    '列挙型
    '一行のカード位置
    Private Enum CardsInfoNo
        Next1 = 0 'カード表示位置
        Next2 = 1
        Cursor1 = 2 'カーソル位置
        Cursor2 = 3
        CardsInfoMax
    End Enum

    '一行のカード位置
    Private Structure CardsInfoStructure
        ''' <summary>
        ''' Carried in the Tag of pctCursor1/2 and pctNext1/2; as a structure, CType on a Tag yields
        ''' a copy, so every change must be written back to the Tag to take effect.
        ''' </summary>
        Dim baIndex As Integer         'バックの位置
        Dim cardIndex As Integer       'alCardsのIndex
        Dim cardNo As Integer          'カード番号
    End Structure

    'メッセージ
    Private Enum MessageNo
        Over
        Clear
    End Enum

    'サウンドNo
    Private Enum SoundNo
        Down
        Role
        Over
        Clear
    End Enum

    'レベル
    Private Enum GameLevelType
        Low
        High
    End Enum

    'ゲームの状態
    Private Enum GameStateType
        None
        Initialize
        Opening
        Game
        Pause
        Fall
        Clear
        Ending
    End Enum

    '変数

    Private sizeBox As Integer = 32     'バックとカードのサイズ
    ''' <summary>
    ''' posBaX, posBaY and sizeBox are recomputed by ResizeForm; the other positions are derived
    ''' from them or from pctBa locations.
    ''' </summary>
    Private posBaX As Integer = 104      'バック表示位置開始Ｘ
    Private posBaY As Integer = 8       'バック表示位置開始Ｙ

    ''' <summary>
    ''' Cursor cards are not written into these cells until CursorFix, so move checks treat the
    ''' cursor's own cells as empty.
    ''' </summary>
    Private pctBa(MaxBa - 1) As PictureBox 'Form上にあるバックのObject
    ''' <summary>
    ''' Indexed by card number, so the order of controls assigned in Form1_Load decides which
    ''' picture a number shows.
    ''' </summary>
    Private pctCards(MaxNumber) As PictureBox 'カードの画像
    Private pctSel(MaxNumber) As PictureBox '大きいカードの画像
    ''' <summary>
    ''' Per-arrow countdowns in Timer2 ticks, indexed 0 Up, 1 Down, 2 Left, 3 Right to match
    ''' pctArrow; a non-zero value means that arrow is drawn shrunk.
    ''' </summary>
    Private timeArrow(4) As Integer 'カーソルキー
    Private pctArrow(4) As PictureBox '矢印カーソル
    ''' <summary>
    ''' Digit images 0 to 9 plus the plus sign at 10; digits from DivideNumber5 index straight into
    ''' it.
    ''' </summary>
    Private pctNum(MaxNumber) As PictureBox '数字
    Private pctNumSc(5) As PictureBox 'スコア数字
    Private pctNumHs(5) As PictureBox 'ハイスコア数字
    Private pctNumAdd(5) As PictureBox '加算ポイント数字

    Private randGen As Random               '乱数
    'グローバル変数
    Private cardsAll(MaxCards + 1) As ClsCards  '全てのカード
    ''' <summary>
    ''' Dealt order saved by NewGame so RetryGame can put the same numbers back.
    ''' </summary>
    Private noBackup(MaxCards - 1) As Integer 'カード番号のバックアップ
    Private gameLevel As GameLevelType
    Private selCount As Integer         'Y次のカードのカウント
    Private nxtPos As Integer           '次回の表示位置
    ''' <summary>
    ''' Milliseconds left before Timer1 runs the step for gameState; 0 or less means no step is
    ''' pending.
    ''' </summary>
    Private timDelete As Integer        'タイマー開始時間
    Private frmWidth As Integer = 0     'フォームのサイズ
    Private frmHeight As Integer = 0    'フォームのサイズ
    Private frmStyle As UserStyle = UserStyle.Right  '表示スタイル
    ''' <summary>
    ''' Lets ResizeForm notice a style change even when the screen size is unchanged.
    ''' </summary>
    Private frmStyleBak As UserStyle = UserStyle.Left 'スタイルのバックアップ
    Private gameState As GameStateType = GameStateType.None 'ゲームの状態
    ''' <summary>
    ''' Set to 1 for each cell ClearSameCards will empty; the loops use entries 0 to MaxBa - 1.
    ''' </summary>
    Private markBa(MaxBa) As Integer 'クリア予定のバック
    ''' <summary>
    ''' Counts matching neighbour pairs, not cells.
    ''' </summary>
    Private markCount As Integer        'マーク数
    Private leftCount As Integer        'のこりカード
    Private gameScore As Integer        'スコア
    Private gameHiScore As Integer      'ハイスコア
    ''' <summary>
    ''' Chain depth for one drop: CursorFix resets it and each clearing pass raises it, so later
    ''' passes in a chain score more.
    ''' </summary>
    Private clearRelaition As Integer   'クリアした組数
    ''' <summary>
    ''' Points of the current chain, shown as +n and added to gameScore when the chain ends.
    ''' </summary>
    Private clearPoint As Integer       'クリアした得点
    Private fileNameDat As String = "TeTunaGo.dat"  'データファイルパス

    '
    ' プログラム起動時に実行されます
    ' 
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Builds the control arrays in grid and digit order, creates the card objects, loads the
        ' saved high score and style, then shows the opening screen and arms Timer1 so that about
        ' 0.5 s later the Opening step lays out the screen and deals the first game.
        Dim i As Integer

        frmWidth = Me.Size.Width
        frmHeight = Me.Size.Height

        '二列目以降を目立たなくする
        TextBox1.Visible = False

        'ボックスをサイズ変更できる配列にする
        pctBa = New PictureBox() {pctBa01, pctBa02, pctBa03, pctBa04, pctBa05, pctBa06, _
                                  pctBa07, pctBa08, pctBa09, pctBa10, pctBa11, pctBa12, _
                                  pctBa13, pctBa14, pctBa15, pctBa16, pctBa17, pctBa18, _
                                  pctBa19, pctBa20, pctBa21, pctBa22, pctBa23, pctBa24, _
                                  pctBa25, pctBa26, pctBa27, pctBa28, pctBa29, pctBa30}
        For i = 0 To pctBa.Length - 1
            ' Cells stay hidden until ResizeForm sizes and places them.
            pctBa(i).Tag = -1
            pctBa(i).Visible = False
        Next

        pctCards = New PictureBox() {pctCard01, pctCard02, pctCard03, pctCard04, pctCard05, _
                                     pctCard06, pctCard07, pctCard08, pctCard09, pctCard12, _
                                     pctCard11}
        pctSel = New PictureBox() {pctSel01, pctSel02, pctSel03, pctSel04, pctSel05, _
                                     pctSel06, pctSel07, pctSel08, pctSel09, pctSel10, _
                                     pctCard10}
        For i = 0 To pctSel.Length - 1
            pctSel(i).Tag = i
        Next
        '全てのカードデータ
        For i = 0 To cardsAll.Length - 1
            ' Every slot gets an object here; NewGame and NextCard test slot 0 for Nothing to
            ' detect that this has not run.
            cardsAll(i) = New ClsCards(CInt(Int(i / MaxNumber)), i Mod MaxSuit)
        Next

        '矢印クリック時間
        pctArrow = New PictureBox() {pctArrowUp, pctArrowDn, pctArrowLt, pctArrowRt}
        For i = 0 To timeArrow.Length - 1
            timeArrow(i) = 0
        Next

        '数字テーブル
        pctNum = New PictureBox() {pctNum0, pctNum1, pctNum2, pctNum3, pctNum4, pctNum5, pctNum6, pctNum7, pctNum8, pctNum9, pctNumA}
        For i = 0 To pctNum.Length - 1
            pctNum(i).Tag = i
        Next
        pctNumSc = New PictureBox() {pctScore1, pctScore2, pctScore3, pctScore4, pctScore5}
        For i = 0 To pctNumSc.Length - 1
            pctNumSc(i).Tag = i
        Next
        pctNumHs = New PictureBox() {pctHiSc1, pctHiSc2, pctHiSc3, pctHiSc4, pctHiSc5}
        For i = 0 To pctNumHs.Length - 1
            pctNumHs(i).Tag = i
        Next
        pctNumAdd = New PictureBox() {pctNumAdd1, pctNumAdd2, pctNumAdd3, pctNumAdd4, pctNumAdd5}
        For i = 0 To pctNumAdd.Length - 1
            pctNumAdd(i).Tag = i
        Next

        '初回のみ表示しないオブジェクト
        pctNext1.Visible = False
        pctNext2.Visible = False
        pctCursor1.Visible = False
        pctCursor2.Visible = False
        '乱数
        randGen = New Random()
        pctTitle.Visible = False

        'ハイスコアとスタイル読み込み
        Dim dataDat As New ClsDatFile
        dataDat.fileNameDat = fileNameDat
        dataDat.LoadData()
        gameHiScore = dataDat.gameHiScore
        frmStyle = dataDat.frmStyle

        'オープニング
        Opening()
        'タイマー
        TimStopDel()
        ' TimStopDel then TimStartDel leave a 500 ms countdown, so the first step runs on the
        ' fifth 100 ms tick.
        Timer1.Interval = 100
        Timer1.Enabled = True
        TimStartDel()
        'タイマー2
        Timer2.Interval = 100
        ' Timer2 only drives the arrow press animation through timeArrow.
        Timer2.Enabled = True

    End Sub


    '
    ' プログラム画面サイズ変更
    ' 
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        DebugOut2("Form1_Resize")
        ' frmWidth is 0 only until Form1_Load has built the control arrays, so resize events
        ' before then are skipped.
        If (frmWidth = 0) Then Exit Sub
        ResizeForm()
        UpdateCursorImage()
        UpdateScore()
        UpdateHiScore()
    End Sub

    '
    ' 終了
    ' 
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' The high score and style are saved only on this path; Timer1 is stopped first so no
        ' timed step runs while saving and closing.
        If (MsgBox("終了しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
            Timer1.Enabled = False
            'セーブ
            Dim dataDat As New ClsDatFile
            dataDat.fileNameDat = fileNameDat
            dataDat.gameHiScore = gameHiScore
            dataDat.frmStyle = frmStyle
            If (dataDat.SaveData = False) Then
                MsgBox("Error:Cannot save data.", MsgBoxStyle.Exclamation)
            End If
            'ウィンドウを閉じる
            Me.Close()
        End If
    End Sub

    ' 
    ' ヘルプの表示
    ' 
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' With Timer1 off while the box is open, a pending timDelete countdown pauses instead of
        ' running behind the modal box.
        Timer1.Enabled = False
        MsgBox(Title + " " + Version, MsgBoxStyle.Information)
        Timer1.Enabled = True
    End Sub

    '
    ' メニュー　次
    '
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' Restarts at the low level after a confirmation, going straight into play without the
        ' opening screen.
        NextGame(GameLevelType.Low)
    End Sub

    '
    ' スタイル変更
    ' 
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        ' Flipping frmStyle is enough for ResizeForm to redo the layout, because it compares
        ' frmStyle with frmStyleBak.
        If (frmStyle = UserStyle.Right) Then
            frmStyle = UserStyle.Left
        Else
            frmStyle = UserStyle.Right
        End If
        ResizeForm()
        UpdateCursorImage()
        UpdateScore()
        UpdateHiScore()
    End Sub

    '
    ' 表示サイズ変更
    '
    Private Sub ResizeForm()
        ' Lays out every control from the primary screen size as adjusted by ClsDisplaySize. The
        ' grid is placed first, then the preview pair, score, high score, message and arrows are
        ' placed relative to grid cells, differently for the horizontal and vertical types and for
        ' left or right style. Any exception is shown in a message box and leaves the layout part
        ' done.
        Dim i As Integer
        Dim j As Integer

        Dim posY As Integer
        Dim posX As Integer

        Try
            '画面のサイズをセット
            Dim y As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
            Dim x As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
            Dim dispSize As New ClsDisplaySize
            DebugOut2("ResizeForm()")
            '画面サイズ計算
            dispSize.Check(x, y)
            x = dispSize.Width
            y = dispSize.Height
            Dim dispStyle As ClsDisplaySize.Style = dispSize.Type
            '画面サイズの変更がトリガー
            If (frmWidth = x AndAlso frmHeight = y AndAlso frmStyleBak = frmStyle) Then
                DebugOut2("ResizeForm()exit")
                Exit Sub
            End If
            frmWidth = x
            frmHeight = y
            frmStyleBak = frmStyle

            '決め値からサイズ計算
            sizeBox = 32 * dispSize.Zoom

            'バックの場所決定
            posBaX = CInt((x - (sizeBox * 6.5)) / 2)
            posBaY = CInt((y - (sizeBox * 7)) / 2)

            Me.Height = y
            Me.Width = x

            ' Shifts leave room on one side for the preview pair and arrows: one cell right for
            ' vertical left style; for horizontal, 1.5 cells right for left style or half a cell
            ' left for right style, plus a quarter cell up.
            If (dispStyle = ClsDisplaySize.Style.vertical) Then
                If (frmStyle = UserStyle.Left) Then
                    posBaX = posBaX + sizeBox
                End If
            Else
                If (frmStyle = UserStyle.Left) Then
                    posBaX = CInt(posBaX + sizeBox * 1.5)
                Else
                    posBaX = CInt(posBaX - sizeBox / 2)
                End If
                posBaY = CInt(posBaY - sizeBox / 4)
            End If

            '先頭の場所
            posY = posBaY
            j = 0
            ' Cells are placed row by row, so index = row * 5 + column; cell 7 is row 1, column 2.
            ' The Mod MaxBaX and + MaxBaX steps in MoveLeft, MoveRight, MoveDown and FallDown rely on
            ' this order.
            For i = 1 To MaxBaY
                posX = posBaX
                Dim k As Integer
                For k = 1 To MaxBaX
                    pctBa(j).Width = sizeBox
                    pctBa(j).Height = sizeBox
                    pctBa(j).Location = New Point(posX, posY)
                    pctBa(j).Visible = True
                    posX = posX + sizeBox
                    j += 1
                Next
                posY = posY + sizeBox
            Next
            ' Preview pair sits 2.5 cells left of column 0 or 1.5 cells right of column 4 in
            ' horizontal layouts, or 1.25 cells above the grid in vertical ones.
            If (dispStyle = ClsDisplaySize.Style.Horizontal) Then
                If (frmStyle = UserStyle.Left) Then
                    posX = CInt(pctBa(0).Location.X - sizeBox * 2.5)
                Else
                    posX = CInt(pctBa(4).Location.X + sizeBox * 1.5)
                End If
                posY = pctBa01.Location.Y
                '二列目以降を目立たなくする
                TextBox1.Location = New Point(posX, pctBa(5).Location.Y + sizeBox)
                TextBox1.Width = sizeBox * 2
            Else
                '縦
                If (frmStyle = UserStyle.Left) Then
                    posX = pctBa01.Location.X + sizeBox
                Else
                    posX = pctBa01.Location.X + sizeBox * 2
                End If
                posY = CInt(pctBa01.Location.Y - sizeBox * 1.25)
            End If
            pctNext1.Width = sizeBox
            pctNext1.Height = sizeBox
            pctNext1.Location = New Point(posX, posY)
            pctNext1.Visible = True
            ' Only the cursor sizes are set here; UpdateCursorImage places the cursors on their
            ' cells.
            pctCursor1.Width = sizeBox
            pctCursor1.Height = sizeBox
            posX = posX + sizeBox
            pctNext2.Width = sizeBox
            pctNext2.Height = sizeBox
            pctNext2.Location = New Point(posX, posY)
            pctNext2.Visible = True
            pctCursor2.Width = sizeBox
            pctCursor2.Height = sizeBox

            '画面下部分のスコア
            '縦、左と一段下げる
            If (dispStyle = ClsDisplaySize.Style.Horizontal) Then
                ' Horizontal: the score label sits one cell below the preview pair, starting under
                ' pctNext1.
                posX = posX - sizeBox
                posY = posY + sizeBox
            Else
                '縦
                If (frmStyle = UserStyle.Left) Then
                    posX = pctBa01.Location.X + sizeBox * 3
                Else
                    posX = pctBa01.Location.X + sizeBox * 4
                End If
                posY = CInt(pctBa01.Location.Y - sizeBox * 4 / 3)
            End If
            pctScore.Width = sizeBox * 2
            pctScore.Height = CInt(sizeBox / 2)
            pctScore.Location = New Point(posX, posY)
            'スコア数字
            posX = CInt(posX + sizeBox * 3 / 8)
            posY = pctScore.Location.Y + pctScore.Height
            For i = 0 To 4
                pctNumSc(i).Width = CInt(sizeBox / 4)
                pctNumSc(i).Height = CInt(sizeBox / 2)
                pctNumSc(i).Location = New Point(posX, posY)
                'プラス数字
                pctNumAdd(i).Visible = False
                pctNumAdd(i).Width = CInt(sizeBox / 4)
                pctNumAdd(i).Height = CInt(sizeBox / 2)
                ' The +points digits overlay the score digits, an eighth cell right and a quarter
                ' cell down, hidden until UpdateScoreWithPoint shows them.
                pctNumAdd(i).Location = New Point(CInt(posX + sizeBox / 8), CInt(posY + sizeBox / 4))

                posX = posX + pctNumSc(i).Width
            Next

            'ハイスコア
            '縦、左と一段下げる
            If (dispStyle = ClsDisplaySize.Style.Horizontal) Then
                posX = pctScore.Location.X
                ' Two label heights down leaves room for the score digit row under the score
                ' label.
                posY = pctScore.Location.Y + pctScore.Height * 2
            Else
                '縦
                If (frmStyle = UserStyle.Left) Then
                    posX = pctBa01.Location.X - sizeBox
                Else
                    posX = pctBa01.Location.X
                End If
                posY = CInt(pctBa01.Location.Y - sizeBox * 4 / 3)
            End If
            pctHiScore.Width = sizeBox * 2
            pctHiScore.Height = CInt(sizeBox / 2)
            pctHiScore.Location = New Point(posX, posY)
            'HiScore数字
            posX = CInt(posX + sizeBox * 3 / 8)
            posY = posY + pctHiScore.Height
            For i = 0 To 4
                pctNumHs(i).Width = CInt(sizeBox / 4)
                pctNumHs(i).Height = CInt(sizeBox / 2)
                pctNumHs(i).Location = New Point(posX, posY)
                posX = posX + pctNumHs(i).Width
            Next
            'message
            pctMessage.Width = sizeBox * 2
            pctMessage.Height = CInt(sizeBox / 2)
            ' Centres the message on the 5 by 6 grid: with sizeBox 32 the grid is 160 by 192, so
            ' the 64 by 16 message goes 48 right and 88 down from cell 0.
            pctMessage.Location = New Point(CInt(pctBa01.Location.X + (sizeBox * 5 - pctMessage.Width) / 2), _
                                            CInt(pctBa01.Location.Y + (sizeBox * 6 - pctMessage.Height) / 2))
            If (dispStyle = ClsDisplaySize.Style.Horizontal) Then
                If (frmStyle = UserStyle.Left) Then
                    posX = CInt(pctBa(0).Location.X - sizeBox * 2.5)
                Else
                    posX = CInt(pctBa(pctBa.Length - 1).Location.X + sizeBox * 1.5)
                End If
            Else
                If (frmStyle = UserStyle.Left) Then
                    posX = CInt(pctBa(0).Location.X - sizeBox * 4 / 3)
                Else
                    posX = CInt(pctBa(pctBa.Length - 1).Location.X + sizeBox * 4 / 3)
                End If

            End If
            ' Horizontal layouts form a cross: Left and Right side by side one row above the
            ' bottom row, Up half a cell across and one row higher, Down one row lower. Vertical
            ' layouts stack Up, Right, Left, Down in one column ending level with the bottom row.
            posY = pctBa(pctBa.Length - 1).Location.Y - sizeBox
            pctArrowLt.Width = sizeBox
            pctArrowLt.Height = sizeBox
            pctArrowLt.Location = New Point(posX, posY)
            If (dispStyle = ClsDisplaySize.Style.Horizontal) Then
                posX = posX + sizeBox
            Else
                posY = posY - sizeBox
            End If
            pctArrowRt.Width = sizeBox
            pctArrowRt.Height = sizeBox
            pctArrowRt.Location = New Point(posX, posY)
            If (dispStyle = ClsDisplaySize.Style.Horizontal) Then
                posY = posY - sizeBox
                posX = CInt(posX - (sizeBox / 2))
            Else
                posY = posY - sizeBox
            End If
            pctArrowUp.Width = sizeBox
            pctArrowUp.Height = sizeBox
            pctArrowUp.Location = New Point(posX, posY)
            If (dispStyle = ClsDisplaySize.Style.Horizontal) Then
                posY = posY + sizeBox * 2
            Else
                posY = posY + sizeBox * 3
            End If

            pctArrowDn.Width = sizeBox
            pctArrowDn.Height = sizeBox
            pctArrowDn.Location = New Point(posX, posY)

        Catch ex As System.Exception
            MsgBox("ResizeForm:" + ex.Message)
            Exit Sub
        End Try
    End Sub

    '表示
    ' オープニング
    ' 
    Private Sub Opening()
        '遊び方などの表示
        pctMessage.Image = pctStart.Image
        ' Shows the how-to-play image and resets the score; the cards are dealt later by the
        ' Opening step of Timer1_Tick.
        pctMessage.Visible = True

        gameState = GameStateType.Opening
        gameScore = 0
        clearPoint = 0
        leftCount = MaxCards
        UpdateHiScore()
        UpdateScore()
    End Sub

    ' 新しいゲーム
    ' 
    Private Sub NewGame()
        ' Deals a fresh game: empties the grid, resets card numbers, shuffles, saves the dealt
        ' order, then puts slots 0 and 1 under the cursors and 2 and 3 in the preview, all at
        ' top-row cells 2 and 3. It leaves gameState to its callers.
        DebugOut2("NewGame()")

        If (cardsAll(0) Is Nothing) Then
            MsgBox("error NewGame")
            Exit Sub
        End If
        MakeTable()
        ' ClearCards must come before Shaffle, which only swaps the numbers already in the slots.
        ClearCards()
        Shaffle()

        Dim info As CardsInfoStructure
        'カーソルの指す位置
        Dim txt As String = ""
        DebugOut2(MaxCards.ToString() & " all cards ")
        For i As Integer = 0 To MaxCards - 1
            noBackup(i) = cardsAll(i).No
            txt = txt & noBackup(i).ToString() & " "
            If (i Mod 4 = 3) Then
                txt = txt & vbCrLf
            End If
        Next

        DebugOut2(txt)
        DebugOut2(" end ")

        '次のカードをセットする
        SetNextTag()

        'カーソルの更新
        info.baIndex = 2
        info.cardIndex = 0
        info.cardNo = cardsAll(info.cardIndex).No
        pctCursor1.Tag = info
        info.baIndex = 3
        info.cardIndex = 1
        info.cardNo = cardsAll(info.cardIndex).No
        pctCursor2.Tag = info
        selCount = 0
        gameScore = 0
        UpdateScore()

        UpdateNextImage()
        UpdateCursorImage()

        pctNext1.Visible = True
        pctNext2.Visible = True
        pctCursor1.Visible = True
        pctCursor2.Visible = True
    End Sub

    'テーブルの位置からNext Cardsテーブルに格納
    '
    ' 次のカードをセット
    ' 
    Private Sub SetNextTag()
        ' The preview starts at slots 2 and 3; NextCard moves both on by 2 for each pair played.
        Dim info As CardsInfoStructure

        info.baIndex = 2
        info.cardIndex = 2
        info.cardNo = cardsAll(info.cardIndex).No
        pctNext1.Tag = info
        info.baIndex = 3
        info.cardIndex = 3
        info.cardNo = cardsAll(info.cardIndex).No
        pctNext2.Tag = info
    End Sub

    '
    ' カードテーブルのクリア
    ' 
    Private Sub ClearCards()
        Dim i As Integer
        Dim j As Integer

        ' Number i goes into slots 4i to 4i+3, so slots 0 to 39 hold each number 0 to 9 four times
        ' and slots 40 to 43 hold 10.
        Dim k As Integer = 0
        For i = 0 To MaxNumber
            For j = 0 To MaxSuit - 1
                cardsAll(k).No = i
                cardsAll(k).Index = k
                cardsAll(k).Index1 = (-1)
                cardsAll(k).Index2 = (-1)
                cardsAll(k).State = ClsCards.stateCards.NON
                k += 1
            Next
        Next
    End Sub

    ' 次から始まるゲーム
    ' 
    Private Sub NextGame(ByVal level As GameLevelType)
        ' gameState is set to Game directly, so no start key is needed after the confirmation.
        If (MsgBox("新しく始めますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes) Then
            gameLevel = level
            MakeTable()
            NewGame()
            gameState = GameStateType.Game
            gameScore = 0
            clearPoint = 0
            leftCount = MaxCards
            UpdateHiScore()
            UpdateScore()
            pctMessage.Visible = False

        End If
    End Sub

    ' 同じ問題で再挑戦
    ' 
    Private Sub RetryGame()
        ' Puts the dealt numbers back from noBackup; the grid, cursors and score are left as they
        ' are.
        Dim i As Integer
        For i = 0 To MaxCards - 1
            cardsAll(i).No = noBackup(i)
            cardsAll(i).State = ClsCards.stateCards.OMOTE
        Next
    End Sub


    '
    ' カードをシャッフル
    '
    Private Sub Shaffle()
        Dim i As Integer
        Dim j As Integer
        Dim no As Integer
        ' Rand1(MaxCards - 5) returns 0 to 38, so every swap stays within slots 0 to 39; swaps
        ' only reorder, so the dealt slots still hold each number 0 to 9 four times. Slots 40 to
        ' 43 keep their numbers.
        For i = 0 To MaxCards - 5
            j = Rand1(MaxCards - 5)
            If (i <> j) Then
                no = cardsAll(i).No
                cardsAll(i).No = cardsAll(j).No
                cardsAll(j).No = no
            End If
        Next
        ' Slot 43 is never dealt, because NextCard stops once the preview would reach it.
        cardsAll(MaxCards - 1).No = MaxNumber - 1
    End Sub

    '
    ' ハイスコア表示
    ' 
    Private Sub UpdateHiScore()
        ' Each digit picks its image from pctNum by value; 1234 shows as 0 1 2 3 4.
        Dim numSc() As Integer = DivideNumber5(gameHiScore)

        For i As Integer = 0 To 4
            pctNumHs(i).Image = pctNum(numSc(i)).Image
        Next
    End Sub

    '
    ' スコア更新
    '
    Private Sub UpdateScore()
        Dim numSc() As Integer = DivideNumber5(gameScore)

        For i As Integer = 0 To 4
            pctNumSc(i).Image = pctNum(numSc(i)).Image
            ' Hiding the +points digits here is how the bonus display disappears once a chain is
            ' banked.
            pctNumAdd(i).Visible = False
        Next
    End Sub

    '
    ' スコア（加算ポイント表示付き）
    ' 
    Private Sub UpdateScoreWithPoint()
        'プラス記号
        Dim numSc() As Integer
        ' Redraws the score, then puts a plus sign in the first add slot and clearPoint's digits
        ' after it.
        Dim zero As Boolean = False
        Dim j As Integer = 0
        UpdateScore()

        pctNumAdd(j).Image = pctNum(MaxNumber).Image    'プラス記号
        pctNumAdd(j).Visible = True
        j += 1

        numSc = DivideNumber5(clearPoint)
        ' zero turns True at the first non-zero digit, so leading zeros are left out: a
        ' clearPoint of 14 shows as +14. The ten-thousands digit is not shown.
        For i As Integer = 1 To 4
            If ((zero = False) AndAlso numSc(i) <> 0) Then zero = True
            If (zero) Then
                pctNumAdd(j).Image = pctNum(numSc(i)).Image
                pctNumAdd(j).Visible = True
                j = j + 1
            End If
        Next
    End Sub

#Region "カード操作"

    '次のカードを今のカードテーブル（結局バックアップ）に格納（カードは戻す）
    '
    ' 次のカードをセット
    ' 
    Private Function NextCard() As Boolean
        ' Advances the deal: each cursor takes the card and column of the preview beside it, and
        ' each preview moves two slots on. Returns False without changing any Tag when the preview
        ' would go past slot 41; that happens after pairs (0,1) to (38,39) have been played, so
        ' all 40 dealt cards are used. Returns True otherwise, also after a caught error.
        Dim info As New CardsInfoStructure, info2 As CardsInfoStructure
        DebugOut2("NextCard()")
        If (cardsAll(0) Is Nothing) Then
            MsgBox("error NextCard")
            Return True
        End If

        Try
            'カーソルの指す位置
            '次と今のカードのInfoを取得
            info = CType(pctCursor2.Tag, CardsInfoStructure)
            info2 = CType(pctNext2.Tag, CardsInfoStructure)
            'カーソルの指す位置へ今のカードの情報をセット
            info.baIndex = info2.baIndex
            info.cardIndex = info2.cardIndex
            'Nextの指すカードをインクリメント
            info2.cardIndex += 2

            DebugOut2("cardIndex2=" & info2.cardIndex.ToString() & "/" & MaxCards.ToString())

            ' MaxCards - 2 is 42: from previews at 40 and 41 the next step gives 43, which ends
            ' the stage as cleared.
            If (info2.cardIndex >= MaxCards - 2) Then
                Return False
            End If
            'カード、カーソル位置
            info.cardNo = cardsAll(info.cardIndex).No
            info2.cardNo = cardsAll(info2.cardIndex).No
            pctCursor2.Tag = info
            pctNext2.Tag = info2
            '上
            info = CType(pctCursor1.Tag, CardsInfoStructure)
            info2 = CType(pctNext1.Tag, CardsInfoStructure)
            info.baIndex = info2.baIndex
            info.cardIndex = info2.cardIndex
            info2.cardIndex += 2
            info.cardNo = cardsAll(info.cardIndex).No
            info2.cardNo = cardsAll(info2.cardIndex).No
            pctCursor1.Tag = info
            pctNext1.Tag = info2

        Catch ex As System.Exception
            MsgBox("error NextCard:" & ex.Message)
        End Try
        Return True
    End Function

    '
    ' ステージクリア表示
    '
    Private Sub UpdateClearImage()
        ' At stage end both cursors move onto the preview positions and show the empty-cell image.
        pctCursor1.Image = pctCards(MaxNumber).Image
        pctCursor1.Location = pctNext1.Location
        pctCursor2.Image = pctCards(MaxNumber).Image
        pctCursor2.Location = pctNext2.Location
    End Sub

    '
    ' 次のカード表示
    ' 
    Private Sub UpdateNextImage()
        Dim info As CardsInfoStructure
        info = CType(pctNext1.Tag, CardsInfoStructure)
        ' The preview shows the small pctCards image; the cursors use the larger pctSel image for
        ' the same number.
        pctNext1.Image = pctCards(info.cardNo).Image
        info = CType(pctNext2.Tag, CardsInfoStructure)
        pctNext2.Image = pctCards(info.cardNo).Image
    End Sub

    '
    ' カーソル表示
    ' 
    Private Function UpdateCursorImage() As Boolean
        ' Draws each cursor on its cell and returns True if either cell already holds a card;
        ' CursorNext treats that as game over, since the new pair has no room at the top.
        Dim info As CardsInfoStructure
        Dim ct As Integer
        Dim ret As Boolean = False

        info = CType(pctCursor1.Tag, CardsInfoStructure)
        ct = CType(pctBa(info.baIndex).Tag, Integer)
        If (ct > -1) Then
            ret = True
        End If
        pctCursor1.Image = pctSel(info.cardNo).Image
        pctCursor1.Location = pctBa(info.baIndex).Location

        info = CType(pctCursor2.Tag, CardsInfoStructure)
        ct = CType(pctBa(info.baIndex).Tag, Integer)
        If (ct > -1) Then
            ret = True
        End If
        pctCursor2.Image = pctSel(info.cardNo).Image
        pctCursor2.Location = pctBa(info.baIndex).Location
        Return ret
    End Function

#End Region

#Region "Keyイベント"

    '
    ' テーブル作成　
    ' （主に押されたキーで動く）
    ' 
    Private Sub MakeTable()
        'ハナテンテーブルのクリア（全部空へ）
        For i As Integer = 0 To MaxBa - 1
            ' Empties every cell: Tag -1 and the empty-cell image.
            pctBa(i).Tag = (-1)
            pctBa(i).Image = pctCards(MaxNumber).Image
        Next
    End Sub

    ' Keyイベント　From
    ' 
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        KeyMain(e.KeyCode)
    End Sub

    ' Key 共通処理
    '　ファンクションキー押された場合の処理も含む
    '  e.KeyCodeのみチェック
    '  Keys.*
    ' 
    Private Sub KeyMain(ByVal keycode As Integer)
        ' Routes a key by gameState; in Fall, Clear, Pause and Initialize no game key is handled,
        ' so input is ignored while a drop resolves. R redoes the layout in any state.
        Select Case gameState
            Case GameStateType.Opening
                KeyOpening(keycode)
            Case GameStateType.Game
                KeyGame(keycode)
            Case GameStateType.Ending
                KeyEnding(keycode)
        End Select
        Select Case keycode
            Case Keys.R
                ResizeForm()
                UpdateCursorImage()

        End Select

    End Sub

    'オープニング　キー入力
    '
    ' Key
    ' 以下をもとにKey処理
    '  e.KeyCodeのみチェック
    '  Keys.*
    '  Windows Key
    '  エンターキー押された
    ' 
    Private Sub KeyOpening(ByVal keycode As Integer)
        Select Case keycode
            ' Hides the instructions, shows the cursors and switches to Game, where a timed step
            ' does nothing.
            Case Keys.Enter, Keys.Space
                pctTitle.Visible = False
                pctMessage.Visible = False  '遊び方を消す
                pctCursor1.Visible = True
                pctCursor2.Visible = True
                gameState = GameStateType.Game  'ゲーム中
                TimStartDel()
        End Select

    End Sub

    ' Key/ゲーム　　必要なキーイベントは取り込みます
    '  e.KeyCodeのみチェック
    '  Keys.*
    '
    ' 
    Private Sub KeyGame(ByVal keycode As Integer)
        ' PushAllow must come before TimeStartArrow: it only shrinks an arrow whose counter is 0,
        ' so a repeated press during the countdown just restarts the countdown.
        Select Case keycode
            ' Up rotates the pair instead of moving it.
            Case Keys.Up
                PushAllow(0)
                TimeStartArrow(0)
                CursorRotate()
            Case Keys.Left
                PushAllow(2)
                TimeStartArrow(2)
                CursorLeft()
            Case Keys.Down
                PushAllow(1)
                TimeStartArrow(1)
                CursorDown()
            Case Keys.Right
                PushAllow(3)
                TimeStartArrow(3)
                CursorRight()

        End Select
    End Sub

    ' Key　エンディング
    ' 
    Private Sub KeyEnding(ByVal keycode As Integer)
        Select Case keycode
            ' Deals a new game straight into play after a clear or a game over.
            Case Keys.Enter, Keys.Space
                pctMessage.Visible = False  'message
                NewGame()
                gameState = GameStateType.Game  'ゲーム中
                TimStartDel()
        End Select

    End Sub
#End Region

#Region "タイマー"

    'タイマーの停止
    '
    ' タイマーの停止
    ' 
    Private Sub TimStopDel()
        timDelete = 0
    End Sub

    '
    ' タイマーの開始
    ' 
    Private Sub TimStartDel()
        ' Timer1 subtracts 100 per tick, so 500 runs the step on the fifth tick.
        timDelete = 500 '約0.5秒
    End Sub

    ' 終了から新ゲーム開始
    Private Sub TimStartWait()
        ' Set at stage end; the Ending step does nothing, so play resumes only through KeyEnding.
        timDelete = 2000 '約２秒
    End Sub

    '
    ' 0.1秒間隔のタイマー
    ' 
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' A value of 10 runs on the very next tick and 1000 after ten ticks.
        If (timDelete <= 0) Then Exit Sub
        timDelete = timDelete - Timer1.Interval
        If (timDelete > 0) Then Exit Sub

        Select Case gameState
            Case GameStateType.Initialize
                DebugOut2("Initialize")

            Case GameStateType.Opening '操作説明中
                ' Runs once about 0.5 s after load: lays out the screen and deals the first game
                ' while the instructions are still up; gameState stays Opening until a start key.
                DebugOut2("Opening")
                ResizeForm()
                UpdateCursorImage()
                NewGame()

            Case GameStateType.Game

            Case GameStateType.Pause '一時停止

            Case GameStateType.Fall
                ' Lock: the pair is written into the grid, cards settle, and the Clear step is
                ' scheduled for the next tick.
                DebugOut2("Fix")
                CursorFix()
                ' FallDown returns True while anything moved, so the empty loop repeats until no
                ' card can drop.
                While (FallDown())

                End While
                gameState = GameStateType.Clear
                timDelete = 10


            Case GameStateType.Clear
                ' Each pass clears matches, lets cards settle and checks again about 1 s later;
                ' only a pass with no match ends the chain, banks clearPoint into the score and
                ' deals the next pair.
                DebugOut2("Clear")
                If (ClearSameCards()) Then
                    DebugOut2("Fall")
                    While (FallDown())
                    End While
                    timDelete = 1000
                Else
                    DebugOut2("Fall")
                    gameScore = gameScore + clearPoint
                    UpdateScore()   '加算ポイントを消す同時にスコア加算
                    clearPoint = 0
                    gameState = GameStateType.Game
                    DebugOut2("Next")
                    CursorNext()

                End If

            Case GameStateType.Ending

        End Select
    End Sub

    ' 次にカーソルを動かした時に止める
    Private Sub TimeStartArrow(ByVal no As Integer)
        ' Two Timer2 ticks, about 0.2 s, before NormalAllow restores the arrow.
        timeArrow(no) = 2
    End Sub

    ' カーソル矢印のタイマー
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' NormalAllow runs only when a counter steps from 1 to 0, so each shrink is undone once.
        For i As Integer = 0 To timeArrow.Length - 1
            If (timeArrow(i) > 0) Then
                timeArrow(i) -= 1

                If (timeArrow(i) = 0) Then
                    NormalAllow(i)
                End If
            End If
        Next

    End Sub

#End Region

#Region "同じカードのチェック"


    '
    ' カード落下
    ' 
    Private Function FallDown() As Boolean
        ' Moves each card down one cell where the cell below is empty, scanning the first 25
        ' cells, the rows that have a row below, top to bottom. A card moved into the next row is
        ' checked again when that row is scanned, so it can fall several rows in one pass. Returns
        ' True if anything moved.
        Dim fall As Boolean = False
        Dim cardCur As Integer
        Dim cardNext As Integer
        Dim nextBa As Integer

        For i As Integer = 0 To MaxBa - 6
            nextBa = i + MaxBaX
            cardCur = CType(pctBa(i).Tag, Integer)
            cardNext = CType(pctBa(nextBa).Tag, Integer)
            If (cardCur >= 0) AndAlso (cardNext < 0) Then
                pctBa(nextBa).Tag = cardCur
                pctBa(nextBa).Image = pctBa(i).Image
                pctBa(i).Tag = (-1)
                pctBa(i).Image = pctCards(MaxNumber).Image
                fall = True
            End If
        Next
        Return fall
    End Function

    '
    ' horizontal same number card clear
    ' 
    Private Function ClearSameCards() As Boolean
        ' Marks every card whose right or lower neighbour has the same number, then empties all
        ' marked cells at once and adds points; three equal cards in a row mark three cells but
        ' count as two pairs. Each cleared cell adds 2 to the power clearRelaition, so a lone pair
        ' in the first pass after a drop earns 2 + 2 = 4, and three in a row earn 6. Returns True
        ' when anything was cleared.
        Dim cardCur As Integer
        Dim cardRhtX As Integer
        Dim cardDwnY As Integer
        Dim clearFlag As Boolean = False

        'マークテーブルをクリア
        For i As Integer = 0 To MaxBa - 1
            markBa(i) = 0
        Next
        markCount = 0
        For i As Integer = 0 To MaxBa - 1 Step MaxBaX
            For j As Integer = 0 To MaxBaX - 1
                cardCur = CType(pctBa(i + j).Tag, Integer)
                '右端は右隣なし
                If (j = (MaxBaX - 1)) Then
                    cardRhtX = -1
                Else
                    cardRhtX = CType(pctBa(i + j + 1).Tag, Integer)
                End If
                If ((i + MaxBaX) < MaxBa) Then
                    cardDwnY = CType(pctBa(i + j + MaxBaX).Tag, Integer)
                Else

                    cardDwnY = -1
                End If
                If (cardCur >= 0) Then
                    '同じカードチェック
                    If (cardCur = cardRhtX) Then
                        markBa(i + j) = 1
                        markBa(i + j + 1) = 1
                        markCount += 1
                    End If
                    If (cardCur = cardDwnY) Then
                        markBa(i + j) = 1
                        markBa(i + j + MaxBaX) = 1
                        markCount += 1

                    End If
                End If
            Next
        Next
        If (markCount > 0) Then
            ' Raised before points are added, so the first clearing pass after CursorFix pays 2
            ' per cell and the second pays 4.
            clearRelaition += 1 '繋がり数
            clearFlag = True '一組みでも揃っていればTrue
        Else
            clearFlag = False
        End If

        Dim s As String = ""
        For i As Integer = 0 To MaxBa - 1
            s = s & " " & markBa(i).ToString()
            If (i Mod MaxBaX = MaxBaX) Then
                DebugOut2(s)
                s = ""
            End If

            'マークした候補を消す
            If (markBa(i) > 0) Then
                pctBa(i).Image = pctCards(MaxNumber).Image
                pctBa(i).Tag = (-1)
                clearPoint += CInt(Math.Pow(2, clearRelaition))  '加算ポイント
            End If
        Next
        'スコアの加算
        UpdateScoreWithPoint()
        Return clearFlag
    End Function

#End Region

#Region "カーソル操作"

    '
    ' カーソルの位置をハナテンテーブルへ移す
    ' 
    Private Function CursorFix() As Integer
        ' Writes both cursor cards into their cells as locked cards and starts a new chain by
        ' resetting clearRelaition; the cursors stay hidden until CursorNext deals the next pair.
        Dim cardInfo1 As CardsInfoStructure = CType(pctCursor1.Tag, CardsInfoStructure)
        Dim cardInfo2 As CardsInfoStructure = CType(pctCursor2.Tag, CardsInfoStructure)

        pctCursor1.Visible = False
        pctCursor2.Visible = False

        pctBa(cardInfo1.baIndex).Tag = cardInfo1.cardNo
        pctBa(cardInfo1.baIndex).Image = pctCards(cardInfo1.cardNo).Image
        pctBa(cardInfo2.baIndex).Tag = cardInfo2.cardNo
        pctBa(cardInfo2.baIndex).Image = pctCards(cardInfo2.cardNo).Image
        clearRelaition = 0
    End Function

    '
    ' ステージクリア
    ' 
    Private Sub StageClear(ByVal msg As MessageNo)
        '次のカード
        UpdateClearImage()
        ' gameHiScore is raised only here, and reaches the data file only when the exit menu saves
        ' it.
        If (msg = MessageNo.Clear) Then
            pctMessage.Image = pctClear.Image
        Else
            pctMessage.Image = pctOver.Image
        End If
        'message表示
        pctMessage.Visible = True
        gameState = GameStateType.Ending

        '最後にハイスコア表示
        If (gameHiScore < gameScore) Then
            gameHiScore = gameScore
            UpdateHiScore()
        End If

        TimStartWait()
        DebugOut2("ステージクリア")
    End Sub

    '
    ' カーソルの場所をNextカードにする　0-続行
    '
    Private Function CursorNext() As Integer
        ' Out of cards means a clear; a new pair landing on a taken top cell means game over;
        ' otherwise the cursors are shown again on the new pair.
        pctCursor1.Visible = False
        pctCursor2.Visible = False
        If (NextCard() = False) Then
            StageClear(MessageNo.Clear)
            Return True
        Else
            UpdateNextImage()
            If (UpdateCursorImage()) Then
                StageClear(MessageNo.Over)
                Return True
            End If
            pctCursor1.Visible = True
            pctCursor2.Visible = True
        End If
        Return 0
    End Function

    '
    ' カーソル回転  contextMenuより移動
    ' 
    Private Function CursorRotate() As Integer
        ' Rotates the pair about cursor 1, which keeps its cell. From vertical it needs the cell
        ' right of cursor 1 empty, swaps the two cards and puts cursor 2 there; from horizontal it
        ' needs the cell below cursor 1 empty and moves cursor 2 there. For A at 7 and B at 8,
        ' presses give A over B at 7 and 12, then B A at 7 and 8, then B over A, then A B again.
        Dim cardInfo1 As CardsInfoStructure
        Dim cardInfo2 As CardsInfoStructure
        Dim rtn1 As Integer
        Dim tempInfo As CardsInfoStructure

        ' 0  1対の絶対位置を最大に移した時、今置いてあるカードをどこに入れるか
        cardInfo1 = CType(pctCursor1.Tag, CardsInfoStructure)
        cardInfo2 = CType(pctCursor2.Tag, CardsInfoStructure)
        ' Cursor 2 is always right of or below cursor 1, so a gap over 1 (a vertical pair gives 5)
        ' means vertical.
        If ((cardInfo2.baIndex - cardInfo1.baIndex) > 1) Then
            ' 横でなく縦
            rtn1 = CInt(MoveRight(cardInfo1.baIndex))
            If (rtn1 = 0) Then Return 0
            tempInfo = cardInfo1
            cardInfo1.cardIndex = cardInfo2.cardIndex
            cardInfo1.cardNo = cardInfo2.cardNo

            cardInfo2.cardIndex = tempInfo.cardIndex
            cardInfo2.cardNo = tempInfo.cardNo

            cardInfo2.baIndex = tempInfo.baIndex + rtn1
            pctCursor1.Image = pctSel(cardInfo1.cardNo).Image
            pctCursor1.Location = pctBa(cardInfo1.baIndex).Location
            pctCursor1.Tag = cardInfo1
            pctCursor2.Image = pctSel(cardInfo2.cardNo).Image
            pctCursor2.Location = pctBa(cardInfo2.baIndex).Location
            pctCursor2.Tag = cardInfo2
        Else
            ' 横
            rtn1 = CInt(MoveDown(cardInfo1.baIndex))
            If (rtn1 = 0) Then Return 0
            cardInfo2.baIndex = cardInfo1.baIndex + rtn1
            pctCursor2.Location = pctBa(cardInfo2.baIndex).Location
            pctCursor2.Tag = cardInfo2
        End If

        ' Reached only when the rotation happened; a blocked rotation returns 0 before the sound.
        PlaySG(SoundNo.Role)

        Return True
    End Function

    '
    ' カーソル左
    ' 
    Private Function CursorLeft() As Integer
        ' Both cursors must be able to move, or neither moves; for a horizontal pair cursor 2's
        ' check looks at cursor 1's cell, which is still empty in the grid.
        Dim cardInfo1 As CardsInfoStructure
        Dim cardInfo2 As CardsInfoStructure
        Dim rtn1 As Integer
        Dim rtn2 As Integer
        DebugOut2("CursorLeft()")
        cardInfo1 = CType(pctCursor1.Tag, CardsInfoStructure)
        rtn1 = CInt(MoveLeft(cardInfo1.baIndex))

        cardInfo2 = CType(pctCursor2.Tag, CardsInfoStructure)
        rtn2 = CInt(MoveLeft(cardInfo2.baIndex))

        If (rtn1 = 0) OrElse (rtn2 = 0) Then Return 0

        ' Writing the Tag back is what stores the move, since cardInfo1 is a copy of the boxed
        ' structure.
        cardInfo1.baIndex += rtn1
        pctCursor1.Location = pctBa(cardInfo1.baIndex).Location
        pctCursor1.Tag = cardInfo1  ' 念のため
        cardInfo2.baIndex += rtn2
        pctCursor2.Location = pctBa(cardInfo2.baIndex).Location
        pctCursor2.Tag = cardInfo2  ' 念のため
        Return True
    End Function

    '
    ' カーソル右
    ' 
    Private Function CursorRight() As Integer

        ' Same as CursorLeft but with MoveRight, so for a horizontal pair cursor 1's check looks
        ' at cursor 2's still-empty cell.
        Dim cardInfo1 As CardsInfoStructure
        Dim cardInfo2 As CardsInfoStructure
        Dim rtn1 As Integer
        Dim rtn2 As Integer
        DebugOut2("CursorRight()")
        cardInfo1 = CType(pctCursor1.Tag, CardsInfoStructure)
        rtn1 = CInt(MoveRight(cardInfo1.baIndex))

        cardInfo2 = CType(pctCursor2.Tag, CardsInfoStructure)
        rtn2 = CInt(MoveRight(cardInfo2.baIndex))

        If (rtn1 = 0) OrElse (rtn2 = 0) Then Return 0

        cardInfo1.baIndex += rtn1
        pctCursor1.Location = pctBa(cardInfo1.baIndex).Location
        pctCursor1.Tag = cardInfo1  ' 念のため
        cardInfo2.baIndex += rtn2
        pctCursor2.Location = pctBa(cardInfo2.baIndex).Location
        pctCursor2.Tag = cardInfo2  ' 念のため
        Return True
    End Function

    '
    ' カーソル下
    ' 
    Private Function CursorDown() As Integer
        ' If either cursor cannot go down, the pair locks: gameState becomes Fall, Timer1 fixes it
        ' about 0.5 s later, and KeyMain handles no game keys in the meantime.
        Dim cardInfo1 As CardsInfoStructure
        Dim cardInfo2 As CardsInfoStructure
        Dim rtn1 As Integer
        Dim rtn2 As Integer

        DebugOut2("CursorDown()")
        cardInfo1 = CType(pctCursor1.Tag, CardsInfoStructure)
        rtn1 = CInt(MoveDown(cardInfo1.baIndex))

        cardInfo2 = CType(pctCursor2.Tag, CardsInfoStructure)
        rtn2 = CInt(MoveDown(cardInfo2.baIndex))

        If (rtn1 = 0) OrElse (rtn2 = 0) Then
            ' 空に下げる
            gameState = GameStateType.Fall
            TimStartDel()
            PlaySG(SoundNo.Down)
            Return False
        Else
            cardInfo1.baIndex += rtn1
            pctCursor1.Location = pctBa(cardInfo1.baIndex).Location
            pctCursor1.Tag = cardInfo1  ' 念のため
            cardInfo2.baIndex += rtn2
            pctCursor2.Location = pctBa(cardInfo2.baIndex).Location
            pctCursor2.Tag = cardInfo2  ' 念のため
            Return True
        End If

    End Function

    '
    ' カーソル左移動チェック
    ' 
    Private Function MoveLeft(ByVal no As Integer)
        ' Returns the index step, -1 when the cell is not in column 0 and its left neighbour is
        ' empty, else 0; cell 10 gives 0, and cell 11 gives -1 if cell 10 is empty.
        Dim rtn1 As Integer = 0

        If (no Mod MaxBaX <> 0) Then
            'まだ左にすすめる
            Dim ct As Integer = CType(pctBa(no - 1).Tag, Integer)
            If (ct < 0) Then
                rtn1 = -1

            End If
        End If

        Return rtn1
    End Function

    '
    ' カーソル右移動チェック
    ' 
    Private Function MoveRight(ByVal no As Integer)
        ' 1 when the cell is not in column 4 and its right neighbour is empty, else 0; cell 9
        ' gives 0 because 9 Mod 5 = 4.
        Dim rtn1 As Integer = 0

        If (no Mod MaxBaX <> MaxBaX - 1) Then
            'まだ右にすすめる
            Dim ct As Integer = CType(pctBa(no + 1).Tag, Integer)
            If (ct < 0) Then
                rtn1 = 1
            End If
        End If

        Return rtn1
    End Function

    '
    ' カーソル下移動チェック
    ' 
    Private Function MoveDown(ByVal no As Integer)
        ' MaxBaX (5) when the cell is above the bottom row, index below 25, and the cell below is
        ' empty, else 0.
        Dim rtn1 As Integer = 0

        If (no < MaxBa - MaxBaX) Then
            Dim ct As Integer = CType(pctBa(no + MaxBaX).Tag, Integer)
            If (ct < 0) Then
                rtn1 = MaxBaX
            End If
        End If
        Return rtn1
    End Function
#End Region

#Region "汎用ルーチン"

    '
    ' 乱数発生 
    '
    Private Function Rand1(ByVal max As Integer) As Integer
        ' Returns 0 to max - 1.
        Return randGen.Next(max)
    End Function

    ' message戻す
    ' 
    Private Sub DebugOut(ByVal message As String)
    End Sub

    ' Screenに表示
    ' 
    Private Sub DebugOut2(ByVal message As String)
        ' Newest message first, in TextBox1, which Form1_Load hides.
        TextBox1.Text = message & vbCrLf & TextBox1.Text
    End Sub


#End Region

#Region "イベント"

    '
    ' カーソルのクリックされたという風にしてみる
    ' 
    Private Sub PushAllow(ByVal no As Integer)
        ' Shrinks the arrow to two thirds and moves it by a sixth of a cell so it stays centred;
        ' with sizeBox 32 that is a 5 pixel shift and a 21 pixel size. Skipped while the counter
        ' runs, so an arrow is never shrunk twice.
        Dim px As Integer
        Dim py As Integer
        If (timeArrow(no) > 0) Then Exit Sub
        px = CInt(pctArrow(no).Location.X + sizeBox / 3 / 2)
        py = CInt(pctArrow(no).Location.Y + sizeBox / 3 / 2)
        pctArrow(no).Location = New Point(px, py)
        pctArrow(no).Width = CInt(sizeBox * 2 / 3)
        pctArrow(no).Height = CInt(sizeBox * 2 / 3)
    End Sub

    ' Allowを通常に戻す
    ' 
    Private Sub NormalAllow(ByVal no As Integer)
        Dim px As Integer
        Dim py As Integer

        ' Undoes PushAllow with the same rounded shift and restores the full cell size.
        px = CInt(pctArrow(no).Location.X - sizeBox / 3 / 2)
        py = CInt(pctArrow(no).Location.Y - sizeBox / 3 / 2)
        pctArrow(no).Location = New Point(px, py)
        pctArrow(no).Width = sizeBox
        pctArrow(no).Height = sizeBox
    End Sub

    ' カーソルとロケーション
    ' 
    Private Sub pctArrowLt_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctArrowLt.MouseDown
        ' On-screen arrows go through KeyMain, so they follow the same state rules as the keys.
        KeyMain(Keys.Left)
    End Sub

    ' カーソルとロケーション
    ' 
    Private Sub pctArrowRt_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctArrowRt.MouseDown
        KeyMain(Keys.Right)
    End Sub

    ' カーソルとロケーション
    ' 
    Private Sub pctArrowDn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctArrowDn.MouseDown
        KeyMain(Keys.Down)
    End Sub

    ' カーソルとロケーション
    ' 
    Private Sub pctArrowUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctArrowUp.MouseDown
        KeyMain(Keys.Up)
    End Sub

    ' カーソルとロケーション
    ' 
    Private Sub pctTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctTitle.Click
        KeyMain(Keys.Enter)
    End Sub

    ' 動かすきっかけを作られた時の処理へ
    ' 
    Public Shared Function GetAppPath()

        ' Folder of the running executable; PlaySG looks for its sounds in the wave subfolder
        ' there.
        Return System.IO.Path.GetDirectoryName( _
            System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function

    ' バッククリック
    ' 
    Private Sub pctBa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctBa30.Click, pctBa29.Click, pctBa28.Click, pctBa27.Click, pctBa26.Click, pctBa25.Click, pctBa24.Click, pctBa23.Click, pctBa22.Click, pctBa21.Click, pctBa20.Click, pctBa19.Click, pctBa18.Click, pctBa17.Click, pctBa16.Click, pctBa15.Click, pctBa14.Click, pctBa13.Click, pctBa12.Click, pctBa11.Click, pctBa10.Click, pctBa09.Click, pctBa08.Click, pctBa07.Click, pctBa06.Click, pctBa05.Click, pctBa04.Click, pctBa03.Click, pctBa02.Click, pctBa01.Click
        ' A click on any cell acts as Enter, which starts play from the opening or ending screen.
        KeyMain(Keys.Enter)
    End Sub

#End Region

#Region "サウンド"

    '
    ' サウンド再生
    '
    Private Sub PlaySG(ByVal no As SoundNo)
        Const SG_DOWN As String = "kon.wav"
        Const SG_ROLE As String = "kurun.wav"
        Const SG_CLEAR As String = "wanapon.wav"
        Const SG_OVER As String = "kwanwvwav"
        Dim soundFile As String
        ' Silent unless the sound menu item is checked.
        If (MenuItem6.Checked = False) Then Exit Sub
        Select Case no
            Case SoundNo.Down
                soundFile = SG_DOWN
            Case SoundNo.Role
                soundFile = SG_ROLE
            Case SoundNo.Over
                soundFile = SG_OVER
            Case SoundNo.Clear
                soundFile = SG_CLEAR
            Case Else
                Exit Sub
        End Select

        ' The file is looked up as wave\<name> under the executable's folder.
        Dim snd As New Sound(System.IO.Path.Combine(GetAppPath(), "wave", soundFile))
        snd.Play()
    End Sub

    '
    ' サウンドオンオフ
    ' 
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Dim item As MenuItem
        item = CType(sender, MenuItem)
        ' Only toggles the check; PlaySG reads it each time it plays.
        If (item.Checked = False) Then
            item.Checked = True
        Else
            item.Checked = False

        End If
    End Sub

#End Region

    ' 数値を５桁に分割/配列戻り
    ' 
    Private Function DivideNumber5(ByVal n As Integer) As Integer()
        ' Returns five digits, most significant first, in entries 0 to 4, with entry 5 left at 0:
        ' 1234 gives 0,1,2,3,4. Only the last five digits are kept, so 123456 gives 2,3,4,5,6.
        Dim aryNum(5) As Integer
        Dim num2 As Integer
        Dim loop1 As Integer

        For loop1 = 4 To 0 Step -1
            If (n = 0) Then
                aryNum(loop1) = 0
            Else
                ' Int on the Double quotient drops the last digit, and n - num2 * 10 recovers that
                ' digit.
                num2 = CInt(Int(n / 10))
                aryNum(loop1) = n - num2 * 10
                If (aryNum(loop1) > 9 Or aryNum(loop1) < 0) Then MsgBox(n.ToString() & "," & num2.ToString() & "," & aryNum(loop1).ToString())
                n = num2
            End If
        Next
        Return aryNum
    End Function
End Class

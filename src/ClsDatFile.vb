'
' ハイスコアとスタイルのファイル
' 一行目にハイスコア、二行目にスタイルを書く
'
Public Class ClsDatFile

    Public fileNameDat As String                    'データファイルパス
    Public gameHiScore As Integer = 0               'ハイスコア
    Public frmStyle As UserStyle = UserStyle.Right  '表示スタイル

    '
    ' 読み込み　ファイルが無い、読めない時は初期値のまま
    '
    Public Sub LoadData()
        Try
            ' Reading and both parses run inside the Try before either field is assigned, so a
            ' missing file, a file with fewer than two lines, or an unparsable value leaves both
            ' defaults untouched.
            Dim lines() As String = System.IO.File.ReadAllLines(fileNameDat)
            Dim score As Integer = CInt(lines(0))
            Dim style As UserStyle = CType([Enum].Parse(GetType(UserStyle), lines(1)), UserStyle)
            gameHiScore = score
            frmStyle = style
        Catch ex As System.Exception
        End Try
    End Sub

    '
    ' 書き込み　書けない時はFalse
    '
    Public Function SaveData() As Boolean
        Try
            ' Writes the score and the enum name on two lines, e.g. "1234" and "Left", which
            ' LoadData reads back with CInt and Enum.Parse.
            System.IO.File.WriteAllLines(fileNameDat, New String() {gameHiScore.ToString(), frmStyle.ToString()})
        Catch ex As System.Exception
            Return False
        End Try
        Return True
    End Function

End Class

'
' 画面サイズから表示の大きさとスタイルを決める
'
Public Class ClsDisplaySize

    '画面の向き
    Public Enum Style
        vertical
        Horizontal
    End Enum

    Public Width As Integer             'フォームのサイズ
    Public Height As Integer            'フォームのサイズ
    Public Zoom As Integer              '32ドットのボックスの倍率
    Public Type As Style                '画面の向き

    '
    ' 画面の幅と高さからサイズ計算
    ' ボックス横6.5個、縦7個が入る最大の整数倍（最低1倍）
    '
    Public Sub Check(ByVal x As Integer, ByVal y As Integer)
        Width = x
        Height = y
        ' Largest whole scale at which 6.5 boxes (208 px) fit across and 7 boxes (224 px) fit
        ' down: 1280x1024 gives Min(6, 4) = 4.
        Zoom = CInt(Math.Min(Int(x / (32 * 6.5)), Int(y / (32 * 7))))
        If (Zoom < 1) Then Zoom = 1
        ' A square screen falls to the Else branch and counts as Horizontal.
        If (y > x) Then
            Type = Style.vertical
        Else
            Type = Style.Horizontal
        End If
    End Sub

End Class

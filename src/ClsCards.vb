'
' カード一枚の情報
'
Public Class ClsCards

    'カードの状態
    Public Enum stateCards
        NON
        OMOTE
    End Enum

    ''' <summary>
    ''' Unset by the constructor, so every new card starts as NON, the zero value of stateCards.
    ''' </summary>
    Public No As Integer                'カード番号
    Public Index As Integer             '全てのカードの中の位置
    Public Index1 As Integer
    Public Index2 As Integer
    Public State As stateCards          'カードの状態

    '
    ' 番号と柄からカードを作る（柄は番号をそろえるのに使わない）
    '
    Public Sub New(ByVal number As Integer, ByVal suit As Integer)
        ' Only the number is kept; the suit argument is dropped, so equal numbers match whatever
        ' their suit.
        No = number
    End Sub

End Class

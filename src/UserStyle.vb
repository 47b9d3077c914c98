'
' 表示スタイル（ボードの左右）
'
Public Enum UserStyle
    ''' <summary>
    ''' Right has the value 0 and is also the style ClsDatFile keeps when nothing is loaded.
    ''' </summary>
    Right
    Left
End Enum

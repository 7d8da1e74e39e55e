Namespace xData
    ''' <summary>Where a 3D button puts its text (g3D_Data.文字表示位置); the numbers match en.表示位置.</summary>
    Public Enum eVal_g3d表示位置
        センタリング = 0
        左寄せ = 1
        右寄せ = 2
        指定なし = -1
    End Enum

    ''' <summary>
    ''' Colours and text of one 3D button or frame, passed to gグラフィック関係_Data.draw3Dボタン
    ''' and draw3D矩形. A value type: a copy taken from a list must be put back after a change.
    ''' </summary>
    Public Structure g3D_Data
        Public 表面色 As Color
        Public 明影色 As Color
        Public 暗影色 As Color
        Public 文字列 As String
        Public 文字色 As Color
        ''' <summary>Nothing uses the font made last by drawフォント作成.</summary>
        Public 文字フォント As Font
        Public 文字表示位置 As Integer
        ''' <summary>Left offset of left-aligned text.</summary>
        Public 文字表示X座標 As Integer
        Public 文字表示Topマージン As Integer
        ''' <summary>Face drawn as a gradient from 開始_暗影色 to 終了_明影色.</summary>
        Public Isグラデーション As Boolean
        Public 開始_暗影色 As Color
        Public 終了_明影色 As Color
    End Structure
End Namespace

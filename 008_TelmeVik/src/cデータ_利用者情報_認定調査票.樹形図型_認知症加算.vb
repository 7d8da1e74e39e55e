' Holds the second-stage helpers of the survey-data class and the logic that turns a first-stage
' result into extra dementia minutes. Small nested classes evaluate one comparison node, pick a
' value by a 1-based string selector, and combine two flags. Enums name the nodes of each tree and
' the care levels. The public 認知症加算 functions each start from 一次判定_結果(基準時間合計()). They map that
' level to minute values, and 認知症加算 adds a first-step amount gated by a score above 0.5 to a
' second-step amount gated by an item count.
Imports System.Math

Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本

#Region "２次判定"

#Region "〔医療関係〕"
    ''' <summary>
    ''' One comparison node. 比較対象の値 holds the answer as text, and 結果 picks 結果1, 結果2 or "0" from it.
    ''' </summary>
    Private Class c樹形図
        Public アドレス As String
        Public 比較対象の値 As String
        Public a比較値1 As Double()
        Public 結果1 As String
        Public a比較値2 As Double()
        Public 結果2 As String

        Public Sub New(ByVal p1 As String, ByVal p2 As String, ByVal a1 As Double(), ByVal a2 As String, ByVal a3 As Double(), ByVal a4 As String)
            アドレス = p1
            比較対象の値 = p2
            a比較値1 = a1
            結果1 = a2
            a比較値2 = a3
            結果2 = a4
        End Sub

        ''' <summary>
        ''' There are two modes, and the first element of a比較値2 chooses between them. For example,
        ''' with a比較値1 = {3} and a比較値2 = {0}, a value of "2.5" gives 結果1 and "4" gives 結果2.
        ''' </summary>
        Public ReadOnly Property 結果 As String
            Get
                Dim ret As String = "0"
                ' An empty answer always yields "0", whatever the thresholds are.
                If 比較対象の値 = "" Then Return ret
                ' Threshold mode uses only a比較値1(0) as an inclusive upper bound. a比較値2 must hold
                ' at least one element, or this index fails.
                If a比較値2(0) = 0 Then
                    ' Val reads the leading number, so non-numeric text compares as 0 and
                    ' therefore falls at or under any threshold that is not negative.
                    If Val(比較対象の値) <= a比較値1(0) Then
                        Return 結果1
                    Else
                        Return 結果2
                    End If
                Else
                    ' Membership mode uses exact equality, and a比較値1 is checked first. A value
                    ' listed in both arrays therefore returns 結果1.
                    Dim d1 As Double
                    Dim d2 As Double
                    For Each d1 In a比較値1
                        If Val(比較対象の値) = d1 Then Return 結果1
                    Next
                    For Each d2 In a比較値2
                        If Val(比較対象の値) = d2 Then Return 結果2
                    Next
                    ' A value found in neither list gives the same "0" as an empty answer.
                    Return ret
                End If
            End Get
        End Property
    End Class
#End Region

    ''' <summary>
    ''' Members are numbered from 0 in declared order. The Select Case blocks below test only 非該当
    ''' through 要介護２, and any later level reaches Case Else or no case at all.
    ''' </summary>
    Public Enum 判定結果
        非該当
        要支援１
        要支援２
        要介護２
        要介護３
        要介護４
        要介護５
    End Enum  '判定結果

#End Region

#Region "　移行実行現在（2009/8/19）"

#Region "証票特記事項テキスト（調査票816特記事項.txt）"
    ''' <summary>
    ''' Pairs a selector string with a table of scores. 結果 returns the score whose 1-based position
    ''' matches the selector.
    ''' </summary>
    Private Class c中間評価
        Public Str判定 As String
        Public aDbl結果 As Double()

        Public Sub New(ByVal p1 As String, ByVal p2 As Double())
            Str判定 = p1
            aDbl結果 = p2
        End Sub

        Public ReadOnly Property 結果 As Double
            Get
                Dim d1 As Double
                ' The match is a string match against "1", "2", and so on. For example, "3" with
                ' {1.2, 3.4, 5.6} yields 5.6, but " 3" or "03" match nothing.
                For ii As Integer = 0 To UBound(aDbl結果)
                    If Str判定 = CStr(ii + 1) Then
                        d1 = aDbl結果(ii)
                        Exit For
                    End If
                Next
                ' With no match, or with an empty array (UBound -1 skips the loop), d1 keeps its
                ' default of 0.
                Return d1
            End Get
        End Property
    End Class
#End Region

#End Region

    ''' <summary>
    ''' Holds a row number, a set of limb flags, and the paralysis category that this flag pattern
    ''' maps to.
    ''' </summary>
    Private Class c麻痺の種類
        Public Int番号 As Integer
        Public Is麻痺 As Boolean()
        Public 麻痺_結果 As 麻痺の種類

        Public Sub New(ByVal p1 As Integer, ByVal p2 As Boolean(), ByVal p3 As 麻痺の種類)
            Int番号 = p1
            Is麻痺 = p2
            麻痺_結果 = p3
        End Sub
    End Class

    ''' <summary>
    ''' Numbering starts at 1 here, not at 0 as in the other enums.
    ''' </summary>
    Public Enum 麻痺の種類
        ない = 1
        いずれか一肢のみ = 2
        両下肢のみ = 3
        左上下肢あるいは右上下肢 = 4
        その他の四肢の麻痺 = 5
    End Enum

    ''' <summary>
    ''' Each name combines a level prefix (L1, L2_1, and so on) with a survey item. Values run from
    ''' 0 in declared order, so inserting a member shifts every value after it.
    ''' </summary>
    Public Enum ad_BPSD
        L1_精神行動障害
        L2_1_麻痺の種類
        L2_2_精神行動障害
        L3_1_意思の伝達
        L3_2_外出して戻れない
        L3_3_意思の伝達
        L3_4_精神行動障害
        L4_1_歩行
        L4_2_身体機能起居動作
        L4_3_徘徊
        L4_4_麻痺の種類
        L4_5_身体機能起居動作
        L5_1_身体機能起居動作
        L5_2_座位保持
        L5_3_日常の意思決定
        L5_4_身体機能起居動作
        L5_5_認知機能
        L5_6_口腔清潔
        L6_1_認知機能
        L6_2_歩行
    End Enum

    Public Enum ad_医療関連行為
        L1_えん下
        L2_1_移動
        L2_2_視力
        L3_1_移乗
        L3_2_歩行
        L3_3_精神行動障害
        L3_4_身体機能起居動作
        L4_1_立ち上がり
        L4_2_精神行動障害
        L4_3_認知機能
        L4_4_麻痺の種類
        L4_5_身体機能起居動作
        L5_1_外出頻度
        L5_2_場所の理解
        L5_3_片足での立位
        L5_4_意思の伝達
        L5_5_身体機能起居動作
        L6_1_社会生活への適応
        L6_2_身体機能起居動作
        L6_3_生活機能
        L6_4_毎日の日課を理解
        L7_1_生活機能
        L7_2_生活機能
        L7_3_自分の名前をいう
        L8_食事摂取
        L9_精神行動障害
        L10_精神行動障害
    End Enum

    Public Enum ad_排泄
        L1_生活機能
        L2_1_移乗
        L2_2_排便
        L3_1_排便
        L3_2_精神行動障害
        L3_3_生活機能
        L3_4_ズボン等の着脱
        L4_1_認知機能
        L4_2_口腔清潔
        L4_3_日常の意思決定
        L4_4_身体機能起居動作
        L4_5_両足での立位
        L4_6_身体機能起居動作
        L4_7_生活機能
        L5_1_生活機能
        L5_2_両足での立位
        L5_3_麻痺の種類
        L6_1_身体機能起居動作
        L6_2_身体機能起居動作
        L6_3_社会生活への適応
        L7_1_身体機能起居動作
        L7_2_精神行動障害
        L7_3_生活機能
        L8_1_生活機能
        L8_2_日常の意思決定
        L8_3_拘縮_股関節
        L9_1_精神行動障害
        L9_2_視力
        L10_精神行動障害
        L11_生活機能
        L12_拘縮_肩関節
        L13_精神行動障害
    End Enum

    Public Enum ad_機能訓練行為
        L1_場所の理解
        L2_1_拘縮_肩関節
        L2_2_麻痺の種類
        L3_1_身体機能起居動作
        L3_2_生活機能
        L3_3_えん下
        L3_4_麻痺の種類
        L4_1_麻痺の種類
        L4_2_精神行動障害
        L4_3_日常の意思決定
        L4_4_えん下
        L4_5_日常の意思決定
        L4_6_集団への不適応
        L5_1_精神行動障害
        L5_2_社会生活への適応
        L5_3_つめ切り
        L5_4_排尿
        L5_5_認知機能
        L5_6_日常の意思決定
        L5_7_身体機能起居動作
        L6_1_生活機能
        L6_2_生活機能
        L6_3_精神行動障害
        L6_4_薬の内服
        L6_5_意思の伝達
        L6_6_麻痺の種類
        L6_7_視力
        L7_1_精神行動障害
        L7_2_認知機能
        L7_3_集団への不適応
        L7_4_日常の意思決定
        L7_5_精神行動障害
        L7_6_精神行動障害
        L7_7_生活機能
        L8_1_麻痺の種類
        L8_2_身体機能起居動作
        L9_1_移乗
    End Enum

    Public Enum ad_清潔保持
        L1_生活機能
        L2_1_起きあがり
        L2_2_上衣の着脱
        L3_1_精神行動障害
        L3_2_意思の伝達
        L3_3_生活機能
        L3_4_身体機能起居動作
        L4_1_身体機能起居動作
        L4_2_外出して戻れない
        L4_3_短期記憶
        L4_4_視力
        L4_5_認知機能
        L4_6_身体機能起居動作
        L4_7_排尿
        L4_8_社会生活への適応
        L5_1_生活機能
        L5_2_麻痺の種類
        L5_3_精神行動障害
        L5_4_精神行動障害
        L5_5_生活機能
        L5_6_生活機能
        L5_7_拘縮_膝関節
        L5_8_精神行動障害
        L6_1_麻痺の種類
        L6_2_自分の名前をいう
        L6_3_麻痺の種類
        L6_4_精神行動障害
        L6_5_身体機能起居動作
        L6_6_聴力
        L6_7_身体機能起居動作
        L6_8_生活機能
        L6_9_身体機能起居動作
        L7_1_食事摂取
        L7_2_認知機能
        L8_1_精神行動障害
        L8_2_精神行動障害
    End Enum

    Public Enum ad_移動
        L1_生活機能
        L2_1_生活機能
        L2_2_生活機能
        L3_1_精神行動障害
        L3_2_移動
        L3_3_排便
        L3_4_移動
        L4_1_聴力
        L4_2_生活機能
        L4_3_社会生活への適応
        L4_4_短期記憶
        L4_5_移乗
        L4_6_ズボン等の着脱
        L4_7_身体機能起居動作
        L5_1_身体機能起居動作
        L5_2_日常の意思決定
        L5_3_認知機能
        L5_4_寝返り
        L5_5_麻痺の種類
        L5_6_認知機能
        L6_1_移乗
        L6_2_身体機能起居動作
        L6_3_今の季節を理解
        L6_4_身体機能起居動作
        L7_1_洗身
        L7_2_座位保持
        L7_3_身体機能起居動作
        L8_食事摂取
        L9_麻痺の種類
        L10_認知機能
    End Enum

    Public Enum ad_蓋然性
        L1_認知機能
        L2_1_医_日常の意思決定
        L2_2_医_日常の意思決定
        L3_1_社会生活への適応
        L3_2_金銭の管理
        L3_3_精神行動障害
        L3_4_日常の意思決定
        L4_1_認知機能
        L4_2_日常の意思決定
        L4_3_薬の内服
        L4_4_薬の内服
        L5_1_医_日常の意思決定
        L5_2_医_短期記憶
        L5_3_精神行動障害
        L5_4_医_日常の意思決定
        L6_精神行動障害
        L7_精神行動障害
    End Enum

    Public Enum ad_間接生活
        L1_生活機能
        L2_1_自分の名前をいう
        L2_2_精神行動障害
        L3_1_認知機能
        L3_2_身体機能起居動作
        L3_3_外出頻度
        L3_4_移乗
        L4_1_生活機能
        L4_2_精神行動障害
        L4_3_意思の伝達
        L4_4_寝返り
        L4_5_金銭の管理
        L4_6_認知機能
        L5_1_視力
        L5_2_精神行動障害
        L5_3_意思の伝達
        L5_4_ズボン等の着脱
        L5_5_口腔清潔
        L6_1_精神行動障害
        L6_2_移乗
        L6_3_生活機能
        L6_4_生活機能
        L6_5_社会生活への適応
        L6_6_身体機能起居動作
        L7_1_意思の伝達
        L7_2_生活機能
        L7_3_片足での立位
        L7_4_食事摂取
        L7_5_えん下
        L8_1_精神行動障害
        L8_2_移乗
        L9_1_視力
        L9_2_移動
        L10_精神行動障害
    End Enum

    Public Enum ad_食事
        L1_食事摂取
        L2_1_生活機能
        L2_2_えん下
        L3_1_認知機能
        L3_2_移動
        L3_3_生活機能
        L4_1_精神行動障害
        L4_2_短期記憶
        L4_3_短期記憶
        L4_4_認知機能
        L4_5_口腔清潔
        L5_1_外出頻度
        L5_2_身体機能起居動作
        L5_3_身体機能起居動作
        L5_4_生活機能
        L5_5_寝返り
        L6_1_生活機能
        L6_2_視力
        L6_3_麻痺の種類
    End Enum

#Region "　認知症加算のロジック"
    ''' <summary>
    ''' Carries two flags and a result label. 判定結果 is True only when both flags are True.
    ''' </summary>
    Private Class c給付区分評価
        Public 医_判定 As Boolean
        Public 認_判定 As Boolean
        Public 結果 As String

        Public Sub New(ByVal p1 As Boolean, ByVal p2 As Boolean, ByVal a1 As String)
            医_判定 = p1
            認_判定 = p2
            結果 = a1
        End Sub

        Public ReadOnly Property 判定結果 As Boolean
            Get
                If 医_判定 Then
                    If 認_判定 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Decides whether the second-step add-on applies. The item count needed rises with the
    ''' first-stage level: at least 1 for 非該当, 2 for 要支援１, 4 for 要支援２, and exactly 5 for 要介護２.
    ''' </summary>
    Public Function 認知症加算_2段階適用基準() As Boolean
        Dim 項目数 As Integer = 認知症加算_2段階適用基準_項目数()
        ' Each public function here calls this again, so 基準時間合計 and 一次判定_結果 must give the same
        ' level on every call for the results to stay consistent.
        Select Case 一次判定_結果(基準時間合計())
            Case 判定結果.非該当
                If 項目数 >= 1 Then
                    Return True
                Else
                    Return False
                End If
            Case 判定結果.要支援１
                If 項目数 >= 2 Then
                    Return True
                Else
                    Return False
                End If
            Case 判定結果.要支援２
                If 項目数 >= 4 Then
                    Return True
                Else
                    Return False
                End If
            Case 判定結果.要介護２
                ' Here the test is equality rather than a minimum, so a count above 5 gives False.
                If 項目数 = 5 Then
                    Return True
                Else
                    Return False
                End If
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Gives the first-step minutes by level: 7, 12.5, 19 or 20.
    ''' </summary>
    Public Function 認知症加算_1段階加算_分数() As Double
        Dim 分数 As Double
        Select Case 一次判定_結果(基準時間合計())
            Case 判定結果.非該当
                分数 = 7
            Case 判定結果.要支援１
                分数 = 12.5
            Case 判定結果.要支援２
                分数 = 19
            Case 判定結果.要介護２
                分数 = 20
        End Select
        ' Levels not listed leave 分数 at its default of 0.
        Return 分数
    End Function

    ''' <summary>
    ''' Gives the second-step minutes by level: 12.5, 19, 20 and 20. Other levels get 0.
    ''' </summary>
    Public Function 認知症加算_2段階加算_分数() As Double
        Dim 分数 As Double
        Select Case 一次判定_結果(基準時間合計())
            Case 判定結果.非該当
                分数 = 12.5
            Case 判定結果.要支援１
                分数 = 19
            Case 判定結果.要支援２
                分数 = 20
            Case 判定結果.要介護２
                分数 = 20
        End Select
        Return 分数
    End Function

    ''' <summary>
    ''' Total dementia add-on in minutes. For example, at 要支援１ with a score of 0.7 and 3 qualifying
    ''' items, the result is 12.5 + 19 = 31.5.
    ''' </summary>
    Public Function 認知症加算() As Double
        Dim 分数 As Double
        Select Case 一次判定_結果(基準時間合計())
            Case 判定結果.非該当, 判定結果.要支援１, 判定結果.要支援２
                ' The first step needs the score to exceed 0.5 strictly, so a score of exactly 0.5
                ' adds nothing.
                If 認知症加算ロジック_要介護1以下() > 0.5 Then
                    分数 = 認知症加算_1段階加算_分数()
                Else
                    分数 = 0
                End If
            Case 判定結果.要介護２
                If 認知症加算ロジック_要介護2() > 0.5 Then
                    分数 = 認知症加算_1段階加算_分数()
                Else
                    分数 = 0
                End If
        End Select
        ' This step is checked on its own, so it can add minutes even when the first step gave 0.
        ' For levels outside the four listed, both steps give 0.
        If 認知症加算_2段階適用基準() Then 分数 += 認知症加算_2段階加算_分数()
        Return 分数
    End Function
#End Region

End Class

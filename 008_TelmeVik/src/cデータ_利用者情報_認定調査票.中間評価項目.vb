' Turns survey answers into intermediate scores and checks whether each survey section is filled
' in. Sections 1 to 5 each build an array of c中間評価 items, pairing one answer with a table of point
' values, and add up the items' 結果 through sum中間評価項目. Section 6 instead adds fixed points for each
' checked special-care box. A flag on PropIni makes sections 1 to 5 return their Debug properties
' instead of the computed sum. The 入力チェック properties report completion per section, and
' Get入力チェックAll joins sections 1 to 7.
Option Strict Off
Option Explicit On

Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本

#Region "特記事項へまとめて書く場合"

    ''' <summary>
    ''' Turns the shoulder contracture checkbox into a string answer, "2" when checked and "1" when
    ''' not, so it can be passed to c中間評価 like the other text answers; the hip and knee properties
    ''' below follow the same rule.
    ''' </summary>
    Public ReadOnly Property K1_2拘縮_肩関節() As String
        Get
            If K1_2_拘縮_2_肩関節 Then
                Return "2"
            Else
                Return "1"
            End If
        End Get
    End Property

    Public ReadOnly Property K1_2拘縮_股関節() As String
        Get
            If K1_2_拘縮_3_股関節 Then
                Return "2"
            Else
                Return "1"
            End If
        End Get
    End Property

    Public ReadOnly Property K1_2拘縮_膝関節() As String
        Get
            If K1_2_拘縮_4_膝関節 Then
                Return "2"
            Else
                Return "1"
            End If
        End Get
    End Property

#End Region

#Region "調査項目中間評価"
    ''' <summary>
    ''' Adds the 結果 of every item in order, and an empty array gives 0. Every slot of the arrays
    ''' built below is filled before this is called, so no unassigned element reaches the loop.
    ''' </summary>
    Private Function sum中間評価項目(ByVal aClass() As c中間評価) As Double
        Dim dbl As Double

        For Each p As c中間評価 In aClass
            dbl += p.結果
        Next

        Return dbl

    End Function

    ''' <summary>
    ''' Fixed values returned in place of the computed sums when the debug flag on PropIni is set;
    ''' in this file they are read only by the scoring functions below.
    ''' </summary>
    Public Property Debug中間評価項目1_身体起居() As Double
    Public Property Debug中間評価項目2_生活機能() As Double
    Public Property Debug中間評価項目3_認知機能() As Double
    Public Property Debug中間評価項目4_精神行動障害() As Double
    Public Property Debug中間評価項目5_社会生活への適応() As Double

#Region "仮定計算による 特記事項を入れない場合"

#Region "調査項目1-身体起居"
    Public Function 中間評価項目1_身体起居() As Double

        ' Fifteen items at indexes 0 to 14. The three contracture items take the "1"/"2" strings
        ' from the properties above, each paired with a two-value table ending in 0.
        Dim aClass(14) As c中間評価
        aClass(0) = New c中間評価(K1_1麻痺の種類, New Double() {6.5, 5.5, 3.9, 3.3, 0})
        aClass(1) = New c中間評価(K1_2拘縮_肩関節, New Double() {2.3, 0})
        aClass(2) = New c中間評価(K1_2拘縮_股関節, New Double() {2.7, 0})
        aClass(3) = New c中間評価(K1_2拘縮_膝関節, New Double() {1.1, 0})

        aClass(4) = New c中間評価(K1_3_寝返り, New Double() {9, 6.5, 0})
        aClass(5) = New c中間評価(K1_4_起きあがり, New Double() {8.8, 6.7, 0})
        aClass(6) = New c中間評価(K1_5_座位保持, New Double() {10, 8.4, 4.7, 0})

        aClass(7) = New c中間評価(K1_6_両足での立位, New Double() {8.7, 6.2, 0})
        aClass(8) = New c中間評価(K1_7_歩行, New Double() {7.6, 5.5, 0})
        aClass(9) = New c中間評価(K1_8_立ち上がり, New Double() {9.7, 7.1, 0})
        aClass(10) = New c中間評価(K1_9_片足での立位, New Double() {7.3, 5.4, 0})

        aClass(11) = New c中間評価(K1_10_洗身, New Double() {6.2, 4.4, 0, 0})
        aClass(12) = New c中間評価(K1_11_つめ切り, New Double() {4.1, 2.8, 0})
        aClass(13) = New c中間評価(K1_12_視力, New Double() {5.2, 4, 2.9, 0, 0})
        aClass(14) = New c中間評価(K1_13_聴力, New Double() {10.8, 10.6, 9.8, 9, 0})

        ' The debug check comes after the array is built, so the items are still constructed even
        ' when the fixed debug value is returned; the same order holds in sections 2 to 5.
        If PropIni.IsDebug認定調査_中間評価項目 Then Return _Debug中間評価項目1_身体起居

        Return sum中間評価項目(aClass)

    End Function
#End Region

#Region "調査項目2-生活機能"
    Public Function 中間評価項目2_生活機能() As Double

        ' Twelve items at indexes 0 to 11, one per section 2 answer; the result is their plain sum
        ' unless the debug override applies.
        Dim aClass(11) As c中間評価
        aClass(0) = New c中間評価(K2_1_移乗, New Double() {9.1, 6.9, 3.5, 0})
        aClass(1) = New c中間評価(K2_2_移動, New Double() {8.1, 6.4, 3.7, 0})
        aClass(2) = New c中間評価(K2_3_えん下, New Double() {10.2, 7.2, 0})
        aClass(3) = New c中間評価(K2_4_食事摂取, New Double() {9.8, 6.8, 4.6, 0})

        aClass(4) = New c中間評価(K2_5_排尿, New Double() {7.2, 5.9, 5.1, 0})
        aClass(5) = New c中間評価(K2_6_排便, New Double() {7.2, 5.7, 4.9, 0})
        aClass(6) = New c中間評価(K2_7_口腔清潔, New Double() {9.3, 5.2, 0})
        aClass(7) = New c中間評価(K2_8_洗顔, New Double() {9, 5.1, 0})
        aClass(8) = New c中間評価(K2_9_整髪, New Double() {7.9, 4.1, 0})
        aClass(9) = New c中間評価(K2_10_上衣の着脱, New Double() {9.4, 8, 5.7, 0})
        aClass(10) = New c中間評価(K2_11_ズボン等の着脱, New Double() {8.7, 7.3, 5.4, 0})
        aClass(11) = New c中間評価(K2_12_外出頻度, New Double() {4.1, 3.4, 0})

        If PropIni.IsDebug認定調査_中間評価項目 Then Return _Debug中間評価項目2_生活機能

        Return sum中間評価項目(aClass)

    End Function

#End Region

#Region "調査項目3-認知機能"
    Public Function 中間評価項目3_認知機能() As Double

        ' Nine items; six of them carry a two-value table whose second value is 0.
        Dim aClass(8) As c中間評価
        aClass(0) = New c中間評価(K3_1_意思の伝達, New Double() {17.7, 12.5, 4.2, 0})
        aClass(1) = New c中間評価(K3_2_毎日の日課を理解, New Double() {7.6, 0})
        aClass(2) = New c中間評価(K3_3_生年月日をいう, New Double() {11.3, 0})
        aClass(3) = New c中間評価(K3_4_短期記憶, New Double() {7, 0})

        aClass(4) = New c中間評価(K3_5_自分の名前を言う, New Double() {16.3, 0})
        aClass(5) = New c中間評価(K3_6_今の季節を理解, New Double() {9.1, 0})
        aClass(6) = New c中間評価(K3_7_場所の理解, New Double() {11.6, 0})
        aClass(7) = New c中間評価(K3_8_徘徊, New Double() {9.5, 2.7, 0})
        aClass(8) = New c中間評価(K3_9_外出して戻れない, New Double() {9.9, 4.7, 0})

        If PropIni.IsDebug認定調査_中間評価項目 Then Return _Debug中間評価項目3_認知機能

        Return sum中間評価項目(aClass)

    End Function
#End Region

#Region "調査項目4-精神行動障害"
    Public Function 中間評価項目4_精神行動障害() As Double

        ' Fifteen items, each with a three-value table ending in 0.
        Dim aClass(14) As c中間評価
        aClass(0) = New c中間評価(K4_1_被害的, New Double() {7, 3.2, 0})
        aClass(1) = New c中間評価(K4_2_作話, New Double() {8.2, 3.4, 0})
        aClass(2) = New c中間評価(K4_3_感情が不安定, New Double() {5, 2.5, 0})
        aClass(3) = New c中間評価(K4_4_昼夜逆転, New Double() {4.2, 1.9, 0})
        aClass(4) = New c中間評価(K4_5_同じ話をする, New Double() {4.9, 3, 0})

        aClass(5) = New c中間評価(K4_6_大声を出す, New Double() {7, 2.8, 0})
        aClass(6) = New c中間評価(K4_7_介護に抵抗, New Double() {6.1, 2.4, 0})
        aClass(7) = New c中間評価(K4_8_落ち着きなし, New Double() {7.8, 2.1, 0})
        aClass(8) = New c中間評価(K4_9_一人で出たがる, New Double() {8.7, 2.3, 0})
        aClass(9) = New c中間評価(K4_10_収集癖, New Double() {8.3, 1.6, 0})

        aClass(10) = New c中間評価(K4_11_物や衣類を壊す, New Double() {10.7, 2.3, 0})
        aClass(11) = New c中間評価(K4_12_ひどい物忘れ, New Double() {4, 3.3, 0})
        aClass(12) = New c中間評価(K4_13_独り言独り笑い, New Double() {6.5, 2.3, 0})
        aClass(13) = New c中間評価(K4_14_自分勝手に行動する, New Double() {6.3, 3, 0})
        aClass(14) = New c中間評価(K4_15_話がまとまらない, New Double() {5.3, 1.9, 0})

        If PropIni.IsDebug認定調査_中間評価項目 Then Return _Debug中間評価項目4_精神行動障害

        Return sum中間評価項目(aClass)

    End Function
#End Region

#Region "調査項目5-社会生活への適応"
    Public Function 中間評価項目5_社会生活への適応() As Double

        ' Six items; their tables hold the largest point values among sections 1 to 5, up to 22.5.
        Dim aClass(5) As c中間評価
        aClass(0) = New c中間評価(K5_1_薬の内服, New Double() {21.2, 9.9, 0})
        aClass(1) = New c中間評価(K5_2_金銭の管理, New Double() {18.2, 9.5, 0})
        aClass(2) = New c中間評価(K5_3_日常の意思決定, New Double() {22.5, 13.7, 5.5, 0})
        aClass(3) = New c中間評価(K5_4_集団への不適応, New Double() {6.1, 1.8, 0})
        aClass(4) = New c中間評価(K5_5_買い物, New Double() {16.6, 9.2, 7.4, 0})
        aClass(5) = New c中間評価(K5_6_簡単な調理, New Double() {15.4, 9, 8.6, 0})

        If PropIni.IsDebug認定調査_中間評価項目 Then Return _Debug中間評価項目5_社会生活への適応

        Return sum中間評価項目(aClass)

    End Function
#End Region

#Region "調査項目6-特別な医療"
    Public Function 中間評価項目6_特別な医療() As Double

        ' The order of this array fixes the index tested by the Select Case below, so inserting or
        ' reordering an entry would shift every point value onto a different box.
        Dim aBo() As Boolean = New Boolean() _
               {K6_1_点滴の管理, K6_2_中心静脈栄養, K6_3_透析, K6_4_ストーマの処置 _
               , K6_5_酸素療法, K6_6_レスピレーター, K6_7_気管切開の処置, K6_8_疼痛の介護, K6_9_経管栄養 _
               , K6_10_モニター測定, K6_11_じょくそうの処置, K6_12_カテーテル}

        Dim dbl As Double
        For i As Integer = 0 To UBound(aBo)
            If Not aBo(i) Then Continue For
            ' Each checked index adds its fixed points, and indexes 0 to 2 share 8.5. For example,
            ' with only 点滴の管理 (index 0) and 酸素療法 (index 4) checked, the result is 8.5 + 0.8 = 9.3.
            ' With no box checked the result is 0, and the debug flag is not consulted here.
            Select Case i
                Case Is = 0, 1, 2
                    dbl += 8.5
                Case Is = 3
                    dbl += 3.8
                Case Is = 4
                    dbl += 0.8
                Case Is = 5
                    dbl += 4.5
                Case Is = 6
                    dbl += 5.6
                Case Is = 7
                    dbl += 2.1
                Case Is = 8
                    dbl += 9.1
                Case Is = 9
                    dbl += 3.6
                Case Is = 10
                    dbl += 4.0
                Case Is = 11
                    dbl += 8.2
            End Select
        Next
        Return dbl
    End Function
#End Region

#End Region

#End Region

#Region "入力チェック"
    ''' <summary>
    '''   1
    ''' </summary>
    Public ReadOnly Property Get入力チェック_1_済() As Boolean
        Get
            ' Section 1 counts as done only when at least one paralysis box and at least one
            ' contracture box are checked and every text answer from 寝返り to 聴力 is non-empty. VB's
            ' And and Or evaluate every operand, so all these properties are read each time.
            If (K1_1_麻痺_1_ない Or K1_1_麻痺_2_左上肢 Or K1_1_麻痺_3_右上肢 Or K1_1_麻痺_4_左下肢 Or K1_1_麻痺_5_右下肢 Or K1_1_麻痺_6_その他) _
                And _
               (K1_2_拘縮_1_ない Or K1_2_拘縮_2_肩関節 Or K1_2_拘縮_3_股関節 Or K1_2_拘縮_4_膝関節 Or K1_2_拘縮_5_その他) _
                And _
                K1_3_寝返り <> "" And K1_4_起きあがり <> "" And K1_5_座位保持 <> "" _
                And _
                K1_6_両足での立位 <> "" And K1_7_歩行 <> "" And K1_8_立ち上がり <> "" And K1_9_片足での立位 <> "" _
                And _
                K1_10_洗身 <> "" And K1_11_つめ切り <> "" And K1_12_視力 <> "" And K1_13_聴力 <> "" _
                Then Return True
            Return False
        End Get
    End Property

    ''' <summary>
    '''   2
    ''' </summary>
    Public ReadOnly Property Get入力チェック_2_済() As Boolean
        Get
            '2項目
            Dim aStr() As String = New String() _
                {K2_1_移乗, K2_2_移動, K2_3_えん下, K2_4_食事摂取 _
                , K2_5_排尿, K2_6_排便, K2_7_口腔清潔, K2_8_洗顔, K2_9_整髪 _
                , K2_10_上衣の着脱, K2_11_ズボン等の着脱, K2_12_外出頻度}

            ' True only if all twelve section 2 answers are non-empty.
            Return funReturn判定(aStr)
        End Get
    End Property

    ''' <summary>
    '''   3
    ''' </summary>
    Public ReadOnly Property Get入力チェック_3_済() As Boolean
        Get
            Dim aStr() As String = New String() _
               {K3_1_意思の伝達, K3_2_毎日の日課を理解, K3_3_生年月日をいう, K3_4_短期記憶 _
                , K3_5_自分の名前を言う, K3_6_今の季節を理解, K3_7_場所の理解 _
                , K3_8_徘徊, K3_9_外出して戻れない}
            ' All nine section 3 answers must be non-empty.
            Return funReturn判定(aStr)
        End Get
    End Property

    ''' <summary>
    '''   4
    ''' </summary>
    Public ReadOnly Property Get入力チェック_4_済() As Boolean
        Get
            Dim aStr() As String = New String() _
                       {K4_1_被害的, K4_2_作話, K4_3_感情が不安定, K4_4_昼夜逆転, K4_5_同じ話をする, K4_6_大声を出す, K4_7_介護に抵抗, K4_8_落ち着きなし _
                       , K4_9_一人で出たがる, K4_10_収集癖, K4_11_物や衣類を壊す, K4_12_ひどい物忘れ, K4_13_独り言独り笑い, K4_14_自分勝手に行動する, K4_15_話がまとまらない}
            ' All fifteen section 4 answers must be non-empty.
            Return funReturn判定(aStr)
        End Get
    End Property

    ''' <summary>
    '''   5
    ''' </summary>
    Public ReadOnly Property Get入力チェック_5_済() As Boolean
        Get
            Dim aStr() As String = New String() _
                {K5_1_薬の内服, K5_2_金銭の管理, K5_3_日常の意思決定, K5_4_集団への不適応, K5_5_買い物, K5_6_簡単な調理}

            ' All six section 5 answers must be non-empty.
            Return funReturn判定(aStr)
        End Get
    End Property

    ''' <summary>
    '''   6
    ''' </summary>
    Public ReadOnly Property Get入力チェック_6_済() As Boolean
        Get
            ' Section 6 is done when any box is checked, including 該当するものなし; with none checked it
            ' stays incomplete.
            If K6_1_点滴の管理 Or K6_2_中心静脈栄養 Or K6_3_透析 Or K6_4_ストーマの処置 Or K6_5_酸素療法 Or K6_6_レスピレーター Or K6_7_気管切開の処置 _
                Or K6_8_疼痛の介護 Or K6_9_経管栄養 Or K6_10_モニター測定 Or K6_11_じょくそうの処置 Or K6_12_カテーテル Or K6_該当するものなし Then Return True

            Return False
        End Get
    End Property

    ''' <summary>
    '''   7
    ''' </summary>
    Public ReadOnly Property Get入力チェック_7_済() As Boolean
        Get
            'プラス 7
            Dim aStr() As String = New String() {K7_1_障害高齢者の日常生活自立度, K7_2_認知症高齢者の日常生活自立度}
            ' Both independence-level answers must be non-empty.
            Return funReturn判定(aStr)
        End Get
    End Property

    ''' <summary>
    '''   8
    ''' </summary>
    Public ReadOnly Property Get入力チェック_8_済() As Boolean
        Get
            'プラス 8
            Dim aStr() As String = New String() _
                {D1_短期記憶, D2_日常の意思決定, D3_意思伝達能力, D4_食事自己動作, D5_認知症高齢者の日常生活自立度}
            ' Five answers are checked here; this result is not part of Get入力チェックAll.
            Return funReturn判定(aStr)
        End Get
    End Property

    ''' <summary>
    ''' Stops at the first empty answer and returns False, while an empty array returns True. VB's
    ''' string = treats Nothing as equal to "", so an unset answer also counts as empty.
    ''' </summary>
    Private Function funReturn判定(ByVal aStr As String()) As Boolean
        Dim bol As Boolean = True
        For Each pStr As String In aStr
            If pStr = "" Then
                bol = False
                Exit For
            End If
        Next

        Return bol
    End Function

    ''' <summary>
    ''' Joins sections 1 to 7 with And, which does not short-circuit, so every section check runs
    ''' each time; section 8 is not included.
    ''' </summary>
    Public ReadOnly Property Get入力チェックAll() As Boolean
        Get
            '本文が入ってればTrue

            If Get入力チェック_1_済 And Get入力チェック_2_済 And Get入力チェック_3_済 And Get入力チェック_4_済 _
                And Get入力チェック_5_済 And Get入力チェック_6_済 And Get入力チェック_7_済 Then Return True

            Return False
        End Get
    End Property
#End Region

End Class

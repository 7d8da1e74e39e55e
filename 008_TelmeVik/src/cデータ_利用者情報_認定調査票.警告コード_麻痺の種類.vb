' Checks the certification survey answers on this class for contradictory pairs and works out a
' paralysis category from four limb flags. Get警告コード tests fixed pairs of item answers in turn and
' returns the first contradiction as a numbered message, or an empty string when none applies.
' K1_1麻痺の種類 builds a table of all sixteen combinations of the four limb flags and uses Check麻痺の種類
' to find the row that equals the stored flags. It returns that row's category as text. When the
' PropIni debug flag for interim evaluation items is set, that property returns the value stored
' through Debug麻痺の種類 instead.
Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本
#Region "メンバ変数 - 機能訓練"
    '--------------------------------------------------------
    ' 機能訓練
    '--------------------------------------------------------
#End Region


    ''' <summary>
    ''' Rules are tested from top to bottom and only the first match is returned, so their order
    ''' decides which of several contradictions is reported. For example, answers 1-3 "3", 1-4 "3"
    ''' and 1-10 "1" meet both rule 01 and rule 03, and only the 01 message comes back. Each rule
    ''' compares answers as strings to single-digit codes, so an item that is empty or holds any
    ''' other text never fires a rule.
    ''' </summary>
    Public ReadOnly Property Get警告コード() As String
        Get

            '1
            If K1_3_寝返り = "3" And K1_10_洗身 = "1" Then
                ' Each result starts with the two-digit rule number, which always fills the first
                ' two characters, then a separator, then text naming both items and the answers
                ' that conflict.
                Return "01" & Space(2) & "【1-3 寝返り】が「3.できない」にもかかわらず、【1-10 洗身】が「1.介助されていない」"
            End If
            '2
            If K1_4_起きあがり = "3" And K1_8_立ち上がり = "1" Then
                Return "02" & Space(2) & "【1-4 起き上がり】が「3.できない」にもかかわらず、【1-8 立ち上がり】が「1.できる」"
            End If
            '3
            If K1_4_起きあがり = "3" And K1_10_洗身 = "1" Then
                Return "03" & Space(2) & "【1-4 起き上がり】が「3.できない」にもかかわらず、【1-10 洗身】が「1.介助されていない」"
            End If
            '4
            If K1_5_座位保持 = "3" And K1_9_片足での立位 = "1" Then
                Return "04" & Space(2) & "【1-5 座位保持】が「3.支えが必要」にもかかわらず、【1-9 片足での立位】が「1.できる」"
            End If
            '5      
            If K1_5_座位保持 = "4" And K1_6_両足での立位 = "1" Then
                Return "05" & Space(2) & "【1-5 座位保持】が「4.できない」にもかかわらず、【1-6 両足での立位】が「1.できる」"
            End If
            '6      
            If K1_5_座位保持 = "4" And K1_7_歩行 = "1" Then
                Return "06" & Space(2) & "【1-5 座位保持】が「4.できない」にもかかわらず、【1-7 歩行】が「1.できる」"
            End If
            '7
            If K1_5_座位保持 = "4" And K1_8_立ち上がり = "1" Then
                Return "07" & Space(2) & "【1-5 座位保持】が「4.できない」にもかかわらず、【1-8 立ち上がり】が「1.できる」"
            End If
            '8
            If K1_5_座位保持 = "4" And K1_9_片足での立位 = "1" Then
                Return "08" & Space(2) & "【1-5 座位保持】が「4.できない」にもかかわらず、【1-9 片足での立位】が「1.できる」"
            End If
            '9      
            If K1_5_座位保持 = "4" And K1_10_洗身 = "1" Then
                Return "09" & Space(2) & "【1-5 座位保持】が「4.できない」にもかかわらず、【1-10 洗身】が「1.介助されていない」"
            End If
            '10 Add2017
            If K1_6_両足での立位 = "3" And K1_7_歩行 = "1" Then
                ' Rules 10 to 12 apply the same pattern to standing on both feet as rules 05 to 08
                ' apply to sitting. Standing marked impossible conflicts with walking, standing up
                ' or standing on one foot marked able.
                Return "10" & Space(2) & "【1-6 両足での立位】が「3.できない」にもかかわらず、【1-7 歩行】が「1.できる」"
            End If
            '11 Add2017
            If K1_6_両足での立位 = "3" And K1_8_立ち上がり = "1" Then
                Return "11" & Space(2) & "【1-6 両足での立位】が「3.できない」にもかかわらず、【1-8 立ち上がり】が「1.できる」"
            End If
            '12 Add2017
            If K1_6_両足での立位 = "3" And K1_9_片足での立位 = "1" Then
                Return "12" & Space(2) & "【1-6 両足での立位】が「3.できない」にもかかわらず、【1-9 片足での立位】が「1.できる」"
            End If
            '13      
            If K1_7_歩行 = "1" And K2_1_移乗 = "4" Then
                ' This rule crosses survey groups: walking answered "1" while transfer (2-1) is
                ' answered "4", full assistance.
                Return "13" & Space(2) & "【1-7 歩行】が「1.できる」にもかかわらず、【2-1 移乗】が「4.全介助」"
            End If
            '14
            If K1_7_歩行 = "3" And K1_9_片足での立位 = "1" Then
                Return "14" & Space(2) & "【1-7 歩行】が「3.できない」にもかかわらず、【1-9 片足での立位】が「1.できる」"
            End If
            '15      
            If K2_1_移乗 = "4" And K1_9_片足での立位 = "1" Then
                Return "15" & Space(2) & "【2-1 移乗】が「4.全介助」にもかかわらず、【1-9 片足での立位】が「1.できる」"
            End If
            '16
            If K1_8_立ち上がり = "3" And K1_9_片足での立位 = "1" Then
                Return "16" & Space(2) & "【1_8 立ち上がり】が「3.できない」にもかかわらず、【1-9 片足での立位】が「1.できる」"
            End If
            '17      
            If K2_3_えん下 = "3" And K2_4_食事摂取 = "1" Then
                ' Rules 17 and 18 flag swallowing answered "3" while eating or taking medicine is
                ' answered "1", no assistance.
                Return "17" & Space(2) & "【2-3 えん下】が「3.できない」にもかかわらず、【2-4 食事摂取】が「1.介助されていない」"
            End If
            '18      
            If K2_3_えん下 = "3" And K5_1_薬の内服 = "1" Then
                Return "18" & Space(2) & "【2-3 えん下】が「3.できない」にもかかわらず、【5-1 薬の内服】が「1.介助されていない」"
            End If
            '19
            If K1_11_つめ切り = "1" And K4_11_物や衣類を壊す = "3" Then
                ' Rules 19 to 24 pair a self-care or management item answered "1" with a behaviour
                ' item answered "3", present.
                Return "19" & Space(2) & "【1-11 つめ切り】が「1.介助されていない」にもかかわらず、【4-11 物や衣服を壊す】が「3.ある」"
            End If
            '20      
            If K5_1_薬の内服 = "1" And K4_11_物や衣類を壊す = "3" Then
                Return "20" & Space(2) & "【5-1 薬の内服】が「1.介助されていない」にもかかわらず、【4-11 物や衣服を壊す】が「3.ある」"
            End If
            '21      
            If K5_2_金銭の管理 = "1" And K3_8_徘徊 = "3" Then
                ' Money management answered "1" is checked in turn against wandering, wanting to
                ' go out alone, hoarding and breaking things. The first of these behaviours found
                ' present decides the code, from 21 to 24.
                Return "21" & Space(2) & "【5-2 金銭の管理】が「1.介助されていない」にもかかわらず、【3-8 徘徊】が「3.ある」"
            End If
            '22      
            If K5_2_金銭の管理 = "1" And K4_9_一人で出たがる = "3" Then
                Return "22" & Space(2) & "【5-2 金銭の管理】が「1.介助されていない」にもかかわらず、【4-9 一人で出たがる】が「3.ある」"
            End If
            '23      
            If K5_2_金銭の管理 = "1" And K4_10_収集癖 = "3" Then
                Return "23" & Space(2) & "【5-2 金銭の管理】が「1.介助されていない」にもかかわらず、【4-10 収集癖】が「3.ある」"
            End If
            '24      
            If K5_2_金銭の管理 = "1" And K4_11_物や衣類を壊す = "3" Then
                Return "24" & Space(2) & "【5-2 金銭の管理】が「1.介助されていない」にもかかわらず、【4-11 物や衣服を壊す】が「3.ある」"
            End If
            '25
            If K1_12_視力 = "5" And K3_1_意思の伝達 = "1" Then
                Return "25" & Space(2) & "【1-12 視力】が「5.判断不能」にもかかわらず、【3-1 意思の伝達】が「1.できる」"
            End If
            '26
            If K1_13_聴力 = "5" And K3_1_意思の伝達 = "1" Then
                Return "26" & Space(2) & "【1-13 聴力】が「5.判断不能」にもかかわらず、【3-1 意思の伝達】が「1.できる」"
            End If
            '27
            If K1_12_視力 = "5" And K3_6_今の季節を理解 = "1" And K3_3_生年月日をいう = "1" And K3_2_毎日の日課を理解 = "1" And K3_4_短期記憶 = "1" And K3_7_場所の理解 = "1" And K3_5_自分の名前を言う = "1" Then
                ' Rules 27 and 28 fire only when the vision or hearing answer is "5" and all six
                ' group 3 cognition items are "1". Their message continues on a second line after
                ' vbCr, indented by sixteen spaces.
                Return "27" & Space(2) & "【1-12 視力】が「5.判断不能」にもかかわらず、" & _
                        "第３群の【3-6 今の季節を理解】【3-3 生年月日をいう】【3-2 毎日の日課を理解】【3-4 短期記憶】" & vbCr & _
                       Space(16) & "【3-7 場所の理解】【3-5 自分の名前を言う】の６項目がいずれも「1.できる」"
            End If
            '28
            If K1_13_聴力 = "5" And K3_6_今の季節を理解 = "1" And K3_3_生年月日をいう = "1" And K3_2_毎日の日課を理解 = "1" And K3_4_短期記憶 = "1" And K3_7_場所の理解 = "1" And K3_5_自分の名前を言う = "1" Then
                Return "28" & Space(2) & "【1-13 聴力】が「5.判断不能」にもかかわらず、第３群の【3-6 今の季節を理解】【3-3 生年月日をいう】【3-2 毎日の日課を理解】【3-4 短期記憶】" & vbCr & _
                       Space(16) & "【3-7 場所の理解】【3-5 自分の名前を言う】の６項目がいずれも「1.できる」"
            End If
            '29
            If K1_13_聴力 = "5" And K5_3_日常の意思決定 = "1" Then
                Return "29" & Space(2) & "【1-13 聴力】が「5.判断不能」にもかかわらず、【5-3 日常の意思決定】が「1.できる」"
            End If
            '30
            If K1_12_視力 = "5" And K5_3_日常の意思決定 = "1" Then
                Return "30" & Space(2) & "【1-12 視力】が「5.判断不能」にもかかわらず、【5-3 日常の意思決定】が「1.できる」"
            End If
            '31
            If K1_13_聴力 = "5" And K2_6_排便 = "1" Then
                Return "31" & Space(2) & "【1-13 聴力】が「5.判断不能」にもかかわらず、【2-6 排便】が「1.介助されていない」"
            End If
            '32
            If K3_1_意思の伝達 = "4" And K5_3_日常の意思決定 = "1" Then
                ' From here on, some messages put one full-width space inside the literal after
                ' the number instead of Space(2), so the separator differs between rules.
                Return "32　【3-1 意思の伝達】が「4.できない」にもかかわらず、【5-3 日常の意思決定】が「1.できる」"
            End If
            '33
            If K1_13_聴力 = "5" And K2_5_排尿 = "1" Then
                Return "33" & Space(2) & "【1-13 聴力】が「5.判断不能」にもかかわらず、【2-5 排尿】が「1.介助されていない」"
            End If
            '34
            If K1_13_聴力 = "5" And K2_2_移動 = "1" Then
                Return "34" & Space(2) & "【1-13 聴力】が「5.判断不能」にもかかわらず、【2-2　移動】が「1.介助されていない」"
            End If

            '35
            If K4_11_物や衣類を壊す = "3" And K5_3_日常の意思決定 = "1" Then
                Return "35　【4-11 物や衣服を壊す】が「3.ある」にもかかわらず、【5-3 日常の意思決定】が「1.できる」"
            End If
            '36
            If K3_5_自分の名前を言う = "2" And K5_3_日常の意思決定 = "1" Then
                Return "36　【3-5 自分の名前を言う】が「2.できない」にもかかわらず、【5-3 日常の意思決定】が「1.できる」"
            End If
            '37
            If K1_12_視力 = "5" And K2_6_排便 = "1" Then
                Return "37" & Space(2) & "【1-12 視力】が「5.判断不能」にもかかわらず、【2-6 排便】が「1.介助されていない」"
            End If
            '38
            If K1_12_視力 = "5" And K2_5_排尿 = "1" Then
                Return "38" & Space(2) & "【1-12 視力】が「5.判断不能」にもかかわらず、【2-5 排尿】が「1.介助されていない」"
            End If
            '39
            If K1_12_視力 = "5" And K2_2_移動 = "1" Then
                Return "39" & Space(2) & "【1-12 視力】が「5.判断不能」にもかかわらず、【2-2 移動】が「1.介助されていない」"
            End If
            '40      
            If K1_5_座位保持 = "4" And K5_5_買い物 = "1" Then
                ' Rule 40 tests sitting answered "4" again, this time against shopping. A record
                ' with sitting "4" and shopping "1" reaches it only if none of rules 05 to 09
                ' matched first.
                Return "40" & Space(2) & "【1-5 座位保持】が「4.できない」にもかかわらず、【5-5 買い物】が「1.できる」"
            End If
            '41
            If K2_8_洗顔 = "3" And K5_6_簡単な調理 = "1" Then
                Return "41　【2-8　洗顔】が「3.全介助」にもかかわらず、【5-6 簡単な調理】が「1.できる」"
            End If
            '42
            If K2_9_整髪 = "3" And K5_6_簡単な調理 = "1" Then
                Return "42　【2-9　整髪】が「3.全介助」にもかかわらず、【5-6 簡単な調理】が「1.できる」"
            End If
            '43
            If K5_2_金銭の管理 = "3" And K5_5_買い物 = "1" Then
                Return "43　【5-2　金銭の管理】が「3.全介助」にもかかわらず、【5-5 買い物】が「1.できる」"
            End If
            '44
            If K5_3_日常の意思決定 = "4" And K5_5_買い物 = "1" Then
                Return "44　【5-3 日常の意思決定】が「4.できない」にもかかわらず、【5-5 買い物】が「1.できる」"
            End If
            '45
            If K3_1_意思の伝達 = "4" And K5_5_買い物 = "1" Then
                Return "45　【3-1 意思の伝達】が「4.できない」にもかかわらず、【5-5 買い物】が「1.できる」"
            End If
            '46
            If K4_11_物や衣類を壊す = "3" And K4_14_自分勝手に行動する = "1" Then
                Return "46　【4-11　物や衣類を壊す】が「3.ある」にもかかわらず、【4-14　自分勝手に行動する】が「1.ない」"
            End If
            '47      
            If K1_3_寝返り = "3" And K1_4_起きあがり = "1" Then
                ' Rules 47 to 57 compare items within the same group or between adjacent groups,
                ' such as rolling over against getting up, or dressing the upper body against
                ' dressing the lower body.
                Return "47　【1-3　寝返り】が「3.できない」にもかかわらず、【1-4　起きあがり】が「1.できる」"
            End If
            '48      
            If K1_3_寝返り = "3" And K1_8_立ち上がり = "1" Then
                Return "48　【1-3　寝返り】が「3.できない」にもかかわらず、【1-8　立ち上がり】が「1.できる」"
            End If
            '49      
            If K1_4_起きあがり = "1" And K1_5_座位保持 = "4" Then
                Return "49　【1-4　起きあがり】が「1.できる」にもかかわらず、【1-5　座位保持】が「4.できない」"
            End If
            '50      
            If K1_7_歩行 = "1" And K2_2_移動 = "4" Then
                Return "50　【1-7　歩行】が「1.できる」にもかかわらず、【2-2 移動】が「4.全介助」"
            End If
            '51      
            If K2_1_移乗 = "4" And K1_8_立ち上がり = "1" Then
                Return "51　【2-1　移乗】が「4.全介助」にもかかわらず、【1-8 立ち上がり】が「1.できる」"
            End If
            '52      
            If K1_10_洗身 = "1" And K2_8_洗顔 = "3" Then
                Return "52　【1-10　洗身】が「1.介助されていない」にもかかわらず、【2-8　洗顔】が「3.全介助」"
            End If
            '53      
            If K1_10_洗身 = "1" And K2_10_上衣の着脱 = "4" Then
                Return "53　【1-10　洗身】が「1.介助されていない」にもかかわらず、【2-10　上衣の着脱】が「4.全介助」"
            End If
            '54      
            If K1_10_洗身 = "1" And K2_11_ズボン等の着脱 = "4" Then
                Return "54　【1-10　洗身】が「1.介助されていない」にもかかわらず、【2-11　ズボン着脱】が「4.全介助」"
            End If
            '55      
            If K2_8_洗顔 = "3" And K1_11_つめ切り = "1" Then
                Return "55　【2-8　洗顔】が「3.全介助」にもかかわらず、【1-11　つめ切り】が「1.介助されていない」"
            End If
            '56      
            If K1_11_つめ切り = "1" And K1_12_視力 = "5" Then
                Return "56　【1-11　つめ切り】が「1.介助されていない」にもかかわらず、【1-12 視力】が「5.判断不能」"
            End If
            '57      
            If K2_10_上衣の着脱 = "4" And K2_11_ズボン等の着脱 = "1" Then
                Return "57　【2-10　上衣着脱】が「4.全介助」にもかかわらず、【2-11　ズボン着脱】が「1.介助されていない」"
            End If



            ' An empty string means that no rule matched the current answers.
            Return ""
        End Get
    End Property
#Region "麻痺の種類"
    ''' <summary>
    ''' Returns p麻痺_結果 when each stored limb flag equals the matching element of pIs麻痺, and 0
    ''' otherwise. The elements are taken in the order left upper, right upper, left lower, right
    ''' lower. The caller treats a result of 0 as no match. pIs麻痺 must hold at least four elements,
    ''' because indexes 0 to 3 are read.
    ''' </summary>
    Public Function Check麻痺の種類(ByVal pIs麻痺() As Boolean, ByVal p麻痺_結果 As 麻痺の種類) As 麻痺の種類

        ' And does not short-circuit, so all four elements are read even after the first mismatch.
        If K1_1_麻痺_2_左上肢 = pIs麻痺(0) _
            And K1_1_麻痺_3_右上肢 = pIs麻痺(1) _
            And K1_1_麻痺_4_左下肢 = pIs麻痺(2) _
            And K1_1_麻痺_5_右下肢 = pIs麻痺(3) Then

            Return p麻痺_結果
        Else
            ' The literal 0 is converted to the enum return type, giving the caller a single value
            ' to test.
            Return 0

        End If

    End Function

    Public ReadOnly Property K1_1麻痺の種類() As String
        Get
            ' Flag order in each row is left upper, right upper, left lower, right lower. For
            ' example, left upper and left lower alone give {True, False, True, False}, which is
            ' row 7, 左上下肢あるいは右上下肢. The right-side pair is row 10, with the same category. Both
            ' legs alone is row 11, 両下肢のみ. Each single limb is one of rows 2 to 5, いずれか一肢のみ. Every
            ' other pattern of two or more limbs is その他の四肢の麻痺.
            Dim l() As c麻痺の種類 = { _
                New c麻痺の種類(1, New Boolean() {False, False, False, False}, cデータ_利用者情報_認定調査票.麻痺の種類.ない), _
                New c麻痺の種類(2, New Boolean() {True, False, False, False}, cデータ_利用者情報_認定調査票.麻痺の種類.いずれか一肢のみ), _
                New c麻痺の種類(3, New Boolean() {False, True, False, False}, cデータ_利用者情報_認定調査票.麻痺の種類.いずれか一肢のみ), _
                New c麻痺の種類(4, New Boolean() {False, False, True, False}, cデータ_利用者情報_認定調査票.麻痺の種類.いずれか一肢のみ), _
                New c麻痺の種類(5, New Boolean() {False, False, False, True}, cデータ_利用者情報_認定調査票.麻痺の種類.いずれか一肢のみ), _
                New c麻痺の種類(6, New Boolean() {True, True, False, False}, cデータ_利用者情報_認定調査票.麻痺の種類.その他の四肢の麻痺), _
                New c麻痺の種類(7, New Boolean() {True, False, True, False}, cデータ_利用者情報_認定調査票.麻痺の種類.左上下肢あるいは右上下肢), _
                New c麻痺の種類(8, New Boolean() {True, False, False, True}, cデータ_利用者情報_認定調査票.麻痺の種類.その他の四肢の麻痺), _
                New c麻痺の種類(9, New Boolean() {False, True, True, False}, cデータ_利用者情報_認定調査票.麻痺の種類.その他の四肢の麻痺), _
                New c麻痺の種類(10, New Boolean() {False, True, False, True}, cデータ_利用者情報_認定調査票.麻痺の種類.左上下肢あるいは右上下肢), _
                New c麻痺の種類(11, New Boolean() {False, False, True, True}, cデータ_利用者情報_認定調査票.麻痺の種類.両下肢のみ), _
                New c麻痺の種類(12, New Boolean() {True, True, True, False}, cデータ_利用者情報_認定調査票.麻痺の種類.その他の四肢の麻痺), _
                New c麻痺の種類(13, New Boolean() {True, True, False, True}, cデータ_利用者情報_認定調査票.麻痺の種類.その他の四肢の麻痺), _
                New c麻痺の種類(14, New Boolean() {True, False, True, True}, cデータ_利用者情報_認定調査票.麻痺の種類.その他の四肢の麻痺), _
                New c麻痺の種類(15, New Boolean() {False, True, True, True}, cデータ_利用者情報_認定調査票.麻痺の種類.その他の四肢の麻痺), _
                New c麻痺の種類(16, New Boolean() {True, True, True, True}, cデータ_利用者情報_認定調査票.麻痺の種類.その他の四肢の麻痺) _
            }

            ' Stays 0 when no row matches; otherwise it holds the matched category's enum value
            ' converted to Integer.
            Dim cnt As Integer = 0
            For Each li As c麻痺の種類 In l
                ' The sixteen rows are all different, so at most one row can match, and Exit For
                ' only skips the comparisons that remain.
                If Check麻痺の種類(li.Is麻痺, li.麻痺_結果) <> 0 Then

                    cnt = li.麻痺_結果
                    Exit For
                End If

            Next


            ' In the debug branch the computed result is discarded, although the table is still
            ' built and searched on every read.
            If PropIni.IsDebug認定調査_中間評価項目 Then
                Return Me._Debug麻痺の種類
            Else
                ' Returns the category's numeric value as text, for example "0" when nothing
                ' matched.
                Return CStr(cnt)
            End If
        End Get

    End Property

    ''' <summary>
    ''' Holds the value that K1_1麻痺の種類 returns in the debug branch. Setting it changes nothing
    ''' unless the PropIni debug flag is on.
    ''' </summary>
    Public Property Debug麻痺の種類() As String
        Get
            Return Me._Debug麻痺の種類
        End Get
        Set(ByVal Value As String)
            Me._Debug麻痺の種類 = Value
        End Set
    End Property
#End Region

End Class

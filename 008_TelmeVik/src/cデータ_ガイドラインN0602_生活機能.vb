' Holds one record of the daily-living assessment section (meals, excretion, outings, water
' intake) as public fields and lays it out as a printed page. Through the interface it can create
' an empty instance and, when a new record is made, copy the user key, name and registration
' sequence from a parent guideline record. Printガイドライン builds a list of print cells from top to
' bottom: a heading, a care-level table fed mostly by the certification survey, then meal,
' excretion and outing blocks. Each block is placed from the bottom position that the previous
' helper call leaves in pri2, and a framed box goes under the care-level table. The finished list
' is appended to m印刷処理.PrintDataListOfList.
Option Strict On
Option Explicit On

''' <summary>
''' Choice fields are strings compared with fixed label texts when printing, so a value must equal
''' its label exactly to print as a filled box; anything else prints every box empty.
''' </summary>
Public Class cデータ_ガイドラインN0602_生活機能
    Inherits Abstractデータ_アセスメント_ガイドライン
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''==6-②生活機能（食事・排泄等）==
    '1.食事
    Public S1_移乗介助_家族 As String
    ''' <summary>
    ''' Each four-field group (S, H and G prefixes) is passed in family, service, wish, needs-help
    ''' order as one row to Printガイドライン要援助目欄.
    ''' </summary>
    Public S1_移乗介助_サービス As String
    Public S1_移乗介助_希望 As String
    Public S1_移乗介助_要援助 As String
    Public S2_移動介助_家族 As String
    Public S2_移動介助_サービス As String
    Public S2_移動介助_希望 As String
    Public S2_移動介助_要援助 As String
    Public S3_摂食介助_家族 As String
    Public S3_摂食介助_サービス As String
    Public S3_摂食介助_希望 As String
    Public S3_摂食介助_要援助 As String
    '2-4 食事摂取 の関連       !!!読込みは 2-4 食事摂取から
    Public 主食_現状_普通食 As Boolean
    Public 主食_現状_粥食 As Boolean
    Public 主食_現状_経口栄養 As Boolean
    Public 主食_現状_経管栄養 As Boolean
    Public 主食_現状_その他 As Boolean
    Public 主食_現状_その他_内容 As String
    Public 副食_現状_普通食 As Boolean
    Public 副食_現状_刻み食 As Boolean
    Public 副食_現状_ミキサー食 As Boolean
    Public 副食_現状_その他 As Boolean
    Public 副食_現状_その他_内容 As String
    ''' <summary>
    ''' Checks the first (見守り) box only for "見守りのみ" and the second (介助) box only for "介助あり"; other
    ''' text leaves both unchecked.
    ''' </summary>
    Public 摂食介助_現状 As String

    Public 主食_計画_普通食 As Boolean
    Public 主食_計画_粥食 As Boolean
    Public 主食_計画_経口栄養 As Boolean
    Public 主食_計画_経管栄養 As Boolean
    Public 主食_計画_その他 As Boolean
    Public 主食_計画_その他_内容 As String
    Public 副食_計画_普通食 As Boolean
    Public 副食_計画_刻み食 As Boolean
    Public 副食_計画_ミキサー食 As Boolean
    Public 副食_計画_その他 As Boolean
    Public 副食_計画_その他_内容 As String
    ''' <summary>
    ''' Matched against different texts than the current value: "見守り必要" and "介助必要".
    ''' </summary>
    Public 摂食介助_計画 As String

    Public 特記_食事 As String
    ''' <summary>
    ''' Compared with the labels 食堂, 居室ベッド上, 布団上, その他居室内 and その他 to choose the filled box.
    ''' </summary>
    Public 食事場所 As String
    Public 食事場所_その他_内容 As String
    Public 食堂までの段差 As String
    ''' <summary>
    ''' 咀嚼の状況 picks between 問題なし and 問題あり; 咀嚼の状況_内容 picks one of the three detail choices printed
    ''' beneath them.
    ''' </summary>
    Public 咀嚼の状況 As String
    Public 咀嚼の状況_内容 As String
    Public 食事の内容 As String
    Public 食事の内容_キロカロリー As String
    Public 食事の内容_グラム As String
    Public 食事の内容_その他_内容 As String
    '2.排泄等
    Public H1_準備後始末_家族 As String
    Public H1_準備後始末_サービス As String
    Public H1_準備後始末_希望 As String
    Public H1_準備後始末_要援助 As String
    Public H2_移乗移動_家族 As String
    Public H2_移乗移動_サービス As String
    Public H2_移乗移動_希望 As String
    Public H2_移乗移動_要援助 As String
    Public H3_排尿介助_家族 As String
    Public H3_排尿介助_サービス As String
    Public H3_排尿介助_希望 As String
    Public H3_排尿介助_要援助 As String
    Public H4_排便介助_家族 As String
    Public H4_排便介助_サービス As String
    Public H4_排便介助_希望 As String
    Public H4_排便介助_要援助 As String
    Public H5_口腔清潔介助_家族 As String
    Public H5_口腔清潔介助_サービス As String
    Public H5_口腔清潔介助_希望 As String
    Public H5_口腔清潔介助_要援助 As String
    Public H6_洗面介助_家族 As String
    Public H6_洗面介助_サービス As String
    Public H6_洗面介助_希望 As String
    Public H6_洗面介助_要援助 As String
    Public H7_整容介助_家族 As String
    Public H7_整容介助_サービス As String
    Public H7_整容介助_希望 As String
    Public H7_整容介助_要援助 As String
    Public H8_更衣介助_家族 As String
    Public H8_更衣介助_サービス As String
    Public H8_更衣介助_希望 As String
    Public H8_更衣介助_要援助 As String
    '2-5 排尿介助 の関連
    Public 排尿介助_現状 As String
    Public 排尿介助_現状_トイレ As Boolean
    Public 排尿介助_現状_ポータブルトイレ As Boolean
    Public 排尿介助_現状_尿収器 As Boolean
    Public 排尿介助_現状_導尿 As Boolean
    Public 排尿介助_現状_おむつ As Boolean
    '2-6 排便介助 の関連       !!!読込みは 2-5 トイレ内で終わる
    Public 排便介助_現状 As String
    Public 排便介助_現状_トイレ As Boolean
    Public 排便介助_現状_ポータブルトイレ As Boolean
    Public 排便介助_現状_差し込み便器 As Boolean
    Public 排便介助_現状_おむつ As Boolean
    Public 排便介助_現状_摘便 As Boolean
    Public 排便介助_現状_浣腸 As Boolean
    Public 排便介助_現状_人工肛門 As Boolean
    '2-5 排尿介助 の関連
    Public 排尿介助_計画 As String
    Public 排尿介助_計画_トイレ As Boolean
    Public 排尿介助_計画_ポータブルトイレ As Boolean
    Public 排尿介助_計画_尿収器 As Boolean
    Public 排尿介助_計画_導尿 As Boolean
    Public 排尿介助_計画_おむつ As Boolean
    '2-6 排便介助 の関連       !!!読込みは 2-5 トイレ内で終わる
    Public 排便介助_計画 As String
    Public 排便介助_計画_トイレ As Boolean
    Public 排便介助_計画_ポータブルトイレ As Boolean
    Public 排便介助_計画_差し込み便器 As Boolean
    Public 排便介助_計画_おむつ As Boolean
    Public 排便介助_計画_摘便 As Boolean
    Public 排便介助_計画_浣腸 As Boolean
    Public 排便介助_計画_人工肛門 As Boolean

    Public 特記_排泄 As String
    ''' <summary>
    ''' 尿意 and 便意 are each matched against ある, ときどきある and ない.
    ''' </summary>
    Public 尿意 As String
    Public 便意 As String
    '3.外出（介助の状況）
    Public G1_移送外出_家族 As String
    Public G1_移送外出_サービス As String
    Public G1_移送外出_希望 As String
    Public G1_移送外出_要援助 As String

    Public 特記_移送外出 As String
    '3.その他
    Public N2_13_飲水 As String
    '==================================================================
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_ガイドラインN0602_生活機能
    End Function
    ''' <summary>
    ''' CType throws InvalidCastException if the parent is not a cデータ_ガイドライン00_基準, and member access
    ''' fails on Nothing. Only the three key fields are copied; all assessment fields keep their
    ''' defaults.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        With CType(ParentData, cデータ_ガイドライン00_基準)
            Me.FK_利用者 = .FK_利用者
            Me.氏名 = .氏名
            Me.登録seq番号 = .登録seq番号
        End With
    End Sub

    ''' <summary>
    ''' Returns the runtime type, so a derived class would report itself rather than this class.
    ''' </summary>
    Public Overloads Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Binds the record to its table with no item list.
    ''' </summary>
    Sub New()
        MyClass.New(Nothing, "T_アセスメント_ガイドライン0602_生活機能")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    ''' <summary>
    ''' pdList is replaced with a new list, and because it is ByRef the caller sees that list.
    ''' Positions flow forward through pri2 and pri要介護認定, which are read after helper calls to place
    ''' the next block.
    ''' </summary>
    Public Overrides Sub Printガイドライン(ByRef pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal printWidth As Short, ByVal grayColor As System.Drawing.Color, ByVal arg基準データ As cデータ_ガイドライン00_基準, ByVal argデータ_認定調査 As cデータ_利用者情報_認定調査票)
        Dim pri要介護認定 As Integer
        Dim pri1 As Integer
        Dim pri2 As Integer

        pdList = New List(Of c印刷_Cell)
        Dim cl0 As New c印刷_Cell
        Dim DetailCell1 As c印刷_Cell
        Dim cellItem As c印刷_Cell
        '--------------------------
        cl0 = New c印刷_Cell
        ' The cell is added before it is styled; later settings still show because the list holds
        ' the same object, and copies made from it inherit the font and frame settings.
        pdList.Add(cl0)
        With cl0
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "●６-②生活機能（食事・排泄等）"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 0
            .top = 50
            .height = 50
            .width = 780
        End With
        '要介護認定
        With argデータ_認定調査
            ' Bounds of 12 give thirteen slots, indexes 0 through 12, one per survey item 2-1 to
            ' 2-13.
            Dim Aryデータ(12) As mガイドライン_印刷.cPrint要介護認定項目欄
            Aryデータ(0) = New mガイドライン_印刷.cPrint要介護認定項目欄("2-1", "移乗", .K2_1_移乗, 6)
            Aryデータ(1) = New mガイドライン_印刷.cPrint要介護認定項目欄("2-2", "移動", .K2_2_移動, 5)
            Aryデータ(2) = New mガイドライン_印刷.cPrint要介護認定項目欄("2-3", "えん下", .K2_3_えん下, 3)
            Aryデータ(3) = New mガイドライン_印刷.cPrint要介護認定項目欄("2-4", "食事摂取", .K2_4_食事摂取, 3)
            Aryデータ(4) = New mガイドライン_印刷.cPrint要介護認定項目欄("2-5", "排尿", .K2_5_排尿, 4)

            Aryデータ(5) = New mガイドライン_印刷.cPrint要介護認定項目欄("2-6", "排便", .K2_6_排便, 3)
            Aryデータ(6) = New mガイドライン_印刷.cPrint要介護認定項目欄("2-7", "口腔清潔", .K2_7_口腔清潔, 3)
            Aryデータ(7) = New mガイドライン_印刷.cPrint要介護認定項目欄("2-8", "洗顔", .K2_8_洗顔, 3)
            Aryデータ(8) = New mガイドライン_印刷.cPrint要介護認定項目欄("2-9", "整髪", .K2_9_整髪, 3)
            Aryデータ(9) = New mガイドライン_印刷.cPrint要介護認定項目欄("2-10", "上衣の着脱", .K2_10_上衣の着脱, 4)
            Aryデータ(10) = New mガイドライン_印刷.cPrint要介護認定項目欄("2-11", "ズボン等の着脱", .K2_11_ズボン等の着脱, 3)
            Aryデータ(11) = New mガイドライン_印刷.cPrint要介護認定項目欄("2-12", "外出頻度", .K2_12_外出頻度, 5)
            ' The last item comes from this record rather than from the survey data.
            Aryデータ(12) = New mガイドライン_印刷.cPrint要介護認定項目欄("2-13", "飲水摂取", Me.N2_13_飲水, 4)
            ' The value left in pri要介護認定 is used much later to place the framed box under this
            ' table.
            mガイドライン_印刷.Printガイドライン要介護認定項目欄(pdList, cl0, Aryデータ, 90, 380, 230, 1, pri要介護認定)
        End With
        '食事
        cl0 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.右)    '隣りにコピー,
        With cl0
            .Text1 = "食事"
            .width = 680
        End With
        '食事摂取（介助有りは"2-3 えん下"の情報を表示）
        DetailCell1 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With DetailCell1
            .AttrLine = True
            .left -= 70 : .top += 45
            .width = 90 : .height = 0
        End With
        '項目名
        For jj As Integer = 1 To 3
            DetailCell1 = DetailCell1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With DetailCell1
                .top += 90
                .width = 35
            End With
        Next jj
        ' Keeps the lowest of the three so the next run of strokes continues from it.
        Dim cellTemp As c印刷_Cell = DetailCell1   '次の座標にコピーするため
        '  義歯
        DetailCell1 = DetailCell1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With DetailCell1
            ' Moving up 270, the three steps of 90, and giving height 270 draws one vertical
            ' stroke spanning those three rows.
            .top -= 270 : .left += 35
            .height = 270 : .width = 0
        End With
        '  刻み食・粗刻み食
        Dim cellsub As New c印刷_Cell
        ' Eight more rows 90 apart. On the first pass cellTemp is moved to the new cell, so it
        ' ends at the first of these rows; the eighth, narrower at 20, is kept in cellsub.
        For jj As Integer = 1 To 8
            If jj = 1 Then
                DetailCell1 = cellTemp.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                cellTemp = DetailCell1
            Else
                DetailCell1 = DetailCell1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            End If
            With DetailCell1
                .top += 90
                If jj = 8 Then .width = 20 Else .width = 40
            End With
            If jj = 8 Then cellsub = DetailCell1
        Next jj
        '  現状・計画
        DetailCell1 = cellTemp.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With DetailCell1
            .height = 810 : .width = 0
        End With
        DetailCell1 = DetailCell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With DetailCell1
            .height = 0 : .width = 35
        End With
        '  項目名
        DetailCell1 = cellsub.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With DetailCell1
            .height = 1300 : .width = 0
        End With
        DetailCell1 = DetailCell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With DetailCell1
            .height = 0 : .width = 50
        End With
        DetailCell1 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.右)    '隣りにコピー,
        With DetailCell1
            .AttrLine = True
            .height = 0
            .left -= 80 : .top += 340
            .width = 80
        End With
        ' Three help rows; pri2 afterwards holds the bottom position used to place the special
        ' notes.
        mガイドライン_印刷.Printガイドライン要援助目欄(pdList, cl0, 100, New String() {"6-②2-1～", "2-4関係"}, New String(,) {
                {"移乗介助", Me.S1_移乗介助_家族, Me.S1_移乗介助_サービス, Me.S1_移乗介助_希望, Me.S1_移乗介助_要援助},
                {"移動介助", Me.S2_移動介助_家族, Me.S2_移動介助_サービス, Me.S2_移動介助_希望, Me.S2_移動介助_要援助},
                {"摂食介助", Me.S3_摂食介助_家族, Me.S3_摂食介助_サービス, Me.S3_摂食介助_希望, Me.S3_摂食介助_要援助}}, pri2)
        '-食事摂取（現状）-（計画）-
        'チェックボックス項目名
        Dim chk現状(,) As Boolean = New Boolean(2, 5) {
            {主食_現状_普通食, 主食_現状_粥食, 主食_現状_経口栄養, 主食_現状_経管栄養, 主食_現状_その他, False},
            {副食_現状_普通食, 副食_現状_刻み食, 副食_現状_ミキサー食, 副食_現状_その他, False, False},
            {False, False, False, False, False, False}}
        Select Case Me.摂食介助_現状
            Case "見守りのみ" : chk現状(2, 0) = True
            Case "介助あり" : chk現状(2, 1) = True
        End Select

        Dim chk計画(,) As Boolean = New Boolean(2, 5) {
            {主食_計画_普通食, 主食_計画_粥食, 主食_計画_経口栄養, 主食_計画_経管栄養, 主食_計画_その他, False},
            {副食_計画_普通食, 副食_計画_刻み食, 副食_計画_ミキサー食, 副食_計画_その他, False, False},
            {False, False, False, False, False, False}}
        Select Case Me.摂食介助_計画
            Case "見守り必要" : chk計画(2, 0) = True
            Case "介助必要" : chk計画(2, 1) = True
        End Select
        '現状
        cellItem = cl0.CellCopy(pdList, en.印刷セル_コピー方向.右)
        cellItem.top += 250
        ' The counts {6, 5, 2} say how many columns each row uses. The その他 detail column shows
        ' current and plan text together: with current X and plan Y the cell gets vbCr & "X/Y".
        mガイドライン_印刷.Printガイドライン現状_計画(pdList, cellItem, New String() {"主　食", "副　食", "摂食介助"}, New Integer() {6, 5, 2}, New String(,) {
            {"普通食", "粥食", "経口栄養", "経管栄養", "その他", vbCr & Me.主食_現状_その他_内容 & "/" & Me.主食_計画_その他_内容},
            {"普通食", "刻み食", "ミキサー食", "その他", vbCr & Me.副食_現状_その他_内容 & "/" & Me.副食_計画_その他_内容, ""},
            {"見守り", "介助", "", "", "", ""}}, chk現状, chk計画, 180, pri1)
        ' Notes start 40 below the bottom that the help block left in pri2, and the call updates
        ' pri2 again.
        cl0 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.下) : cl0.top = pri2 + 40  '下にコピー
        mガイドライン_印刷.Printガイドライン特記(pdList, cl0, Me.特記_食事, 18, 20, 720, 600, pri2)
        '排泄等
        cl0 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.下)    '下にコピー
        With cl0
            .top = pri2 + 20
            .Text1 = "排泄等"
            .width = 680
        End With
        ' Short horizontal and vertical strokes built from one another that rule the excretion
        ' grid.
        DetailCell1 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With DetailCell1
            .AttrLine = True
            .height = 0
            .left -= 40 : .top += 170
            .width = 40
        End With


        DetailCell1 = DetailCell1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With DetailCell1
            .width = 0 : .height = 160
        End With

        DetailCell1 = DetailCell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With DetailCell1
            .left -= 40 : .width = 40
            .height = 0
        End With
        DetailCell1 = DetailCell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With DetailCell1
            .top += 90
        End With

        DetailCell1 = DetailCell1.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With DetailCell1
            .width = 0 : .height = 70
        End With
        DetailCell1 = DetailCell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With DetailCell1
            .width = 40 : .height = 0
        End With

        ' Eight help rows; pri2 again carries the bottom position forward.
        mガイドライン_印刷.Printガイドライン要援助目欄(pdList, cl0, 100, New String() {"6-②2-5～", "2-11関係"}, New String(,) {
              {"準備・後始末", Me.H1_準備後始末_家族, Me.H1_準備後始末_サービス, Me.H1_準備後始末_希望, Me.H1_準備後始末_要援助},
              {"移乗移動介助", Me.H2_移乗移動_家族, Me.H2_移乗移動_サービス, Me.H2_移乗移動_希望, Me.H2_移乗移動_要援助},
              {"排尿介助", Me.H3_排尿介助_家族, Me.H3_排尿介助_サービス, Me.H3_排尿介助_希望, Me.H3_排尿介助_要援助},
              {"排便介助", Me.H4_排便介助_家族, Me.H4_排便介助_サービス, Me.H4_排便介助_希望, Me.H4_排便介助_要援助},
              {"口腔清潔介助", Me.H5_口腔清潔介助_家族, Me.H5_口腔清潔介助_サービス, Me.H5_口腔清潔介助_希望, Me.H5_口腔清潔介助_要援助},
              {"洗面介助", Me.H6_洗面介助_家族, Me.H6_洗面介助_サービス, Me.H6_洗面介助_希望, Me.H6_洗面介助_要援助},
              {"整容介助", Me.H7_整容介助_家族, Me.H7_整容介助_サービス, Me.H7_整容介助_希望, Me.H7_整容介助_要援助},
              {"更衣介助", Me.H8_更衣介助_家族, Me.H8_更衣介助_サービス, Me.H8_更衣介助_希望, Me.H8_更衣介助_要援助}},
               pri2)
        'チェックボックス項目名
        Dim chk現状排便排尿(,) As Boolean = New Boolean(1, 8) {
            {False, False, 排尿介助_現状_トイレ, 排尿介助_現状_ポータブルトイレ, 排尿介助_現状_尿収器, 排尿介助_現状_導尿, 排尿介助_現状_おむつ, False, False},
            {False, False, 排便介助_現状_トイレ, 排便介助_現状_ポータブルトイレ, 排便介助_現状_差し込み便器, 排便介助_現状_おむつ, 排便介助_現状_摘便, 排便介助_現状_浣腸, 排便介助_現状_人工肛門}}

        Select Case Me.排尿介助_現状
            Case "見守りのみ" : chk現状排便排尿(0, 0) = True
            Case "介助あり" : chk現状排便排尿(0, 1) = True
        End Select
        Select Case Me.排便介助_現状
            Case "見守りのみ" : chk現状排便排尿(1, 0) = True
            Case "介助あり" : chk現状排便排尿(1, 1) = True
        End Select
        Dim chk計画排便排尿(,) As Boolean = New Boolean(1, 8) {
            {False, False, 排尿介助_計画_トイレ, 排尿介助_計画_ポータブルトイレ, 排尿介助_計画_尿収器, 排尿介助_計画_導尿, 排尿介助_計画_おむつ, False, False},
            {False, False, 排便介助_計画_トイレ, 排便介助_計画_ポータブルトイレ, 排便介助_計画_差し込み便器, 排便介助_計画_おむつ, 排便介助_計画_摘便, 排便介助_計画_浣腸, 排便介助_計画_人工肛門}}
        Select Case Me.排尿介助_計画
            Case "見守り必要" : chk計画排便排尿(0, 0) = True
            Case "介助必要" : chk計画排便排尿(0, 1) = True
        End Select
        Select Case Me.排便介助_計画
            Case "見守り必要" : chk計画排便排尿(1, 0) = True
            Case "介助必要" : chk計画排便排尿(1, 1) = True
        End Select
        cellItem = cl0.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' The counts {7, 9} stop the urine row after its seven used columns.
        mガイドライン_印刷.Printガイドライン現状_計画(pdList, cellItem, New String() {"排尿介助（2-5）", "排便介助（2-6）"}, New Integer() {7, 9}, New String(,) {
            {"見守り", "介助", "トイレ", "ﾎﾟｰﾀﾌﾞﾙﾄｲﾚ", "尿収器", "導尿", "おむつ", "", ""},
            {"見守り", "介助", "トイレ", "ﾎﾟｰﾀﾌﾞﾙﾄｲﾚ", "差し込み便器", "おむつ", "摘便", "浣腸", "人工肛門"}}, _
            chk現状排便排尿, chk計画排便排尿, 180, pri1)
        ' Excretion notes start 60 below the help block.
        cl0 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.下) : cl0.top = pri2 + 60  '下にコピー
        mガイドライン_印刷.Printガイドライン特記(pdList, cl0, Me.特記_排泄, 5, 32, 200, 1000, pri2)

        ' The outing block follows 10 below the excretion notes.
        cl0 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.下)    '下にコピー
        With cl0
            .top = pri2 + 10
            .Text1 = "外出"
            .width = 680
        End With
        mガイドライン_印刷.Printガイドライン要援助目欄(pdList, cl0, 100, New String() {"6-②2-12", "関係"}, New String(,) {
            {"移送・" & vbCr & "外出介助", Me.G1_移送外出_家族, Me.G1_移送外出_サービス, Me.G1_移送外出_希望, Me.G1_移送外出_要援助}}, pri2)
        cl0 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.下) : cl0.top = pri2 + 10  '下にコピー
        mガイドライン_印刷.Printガイドライン特記(pdList, cl0, Me.特記_移送外出, 3, 32, 160, 1000, pri2)

        'その他
        cl0 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cl0
            .width = 710 : .left = 0
            .top = pri要介護認定 + 20
            .NoFrame = False
            .height = 520
        End With

        '食
        DetailCell1 = cl0
        ' A centred title strip 50 high drawn at the same position as the framed box.
        cl0 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cl0
            .Fontsize = 8
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "<その他食事の現状（6-②2-4関係）>"
            .height = 50
        End With
        cl0 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cl0
            .top += 10
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .height = 40
            .Fontsize = 8
            .Text1 = "ア．食事場所"
            .width = 200
        End With

        Dim pri1text() As String
        ' Widths are indexed by the same jj as the labels.
        Dim pri1width As Integer() = New Integer() {100, 200, 150, 200, 100, 400}
        ' An empty place note still prints an empty pair of brackets 20 spaces wide. A filled one
        ' is bracketed. Either way the bracketed text is kept in a local, and this field is left
        ' as it is.
        Dim 食事場所_その他_表示 As String
        If Me.食事場所_その他_内容 = "" Then
            食事場所_その他_表示 = "（" & Space(20) & "）"
        Else
            食事場所_その他_表示 = "（" & Me.食事場所_その他_内容 & "）"
        End If
        pri1text = New String() {"食堂", "居室ベッド上", "布団上", "その他居室内", "その他", 食事場所_その他_表示}
        ' Layout: 0 and 1 on the label row, 2 and 3 on the next row, 4 on a third row, each new
        ' row indented 40. jj = 5 matches no case, so the bracket text is appended to the その他 cell
        ' and its width becomes 400.
        For jj As Integer = 0 To 5
            Select Case jj
                Case 0
                    cellItem = cl0.CellCopy(pdList, en.印刷セル_コピー方向.右)    '隣りにコピー,
                Case 1, 3
                    cellItem = cellItem.CellCopy(pdList, en.印刷セル_コピー方向.右)    '隣りにコピー,
                Case 2, 4
                    cellItem = cellItem.CellCopy(pdList, en.印刷セル_コピー方向.下)    '下にコピー
                    cellItem.left = cl0.left + 40
            End Select
            With cellItem
                ' The bracket entry gets no box because it belongs to the その他 option.
                If jj <> 5 Then
                    If pri1text(jj) = Me.食事場所 Then .Text1 = "■" Else .Text1 = "□"
                End If
                .Text1 &= pri1text(jj)
                .width = pri1width(jj)
            End With
        Next jj
        '食堂までの段差
        cl0 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cl0
            ' Skips past the two option rows below the label, with height 40 giving a drop of 80.
            .top += (.height * 2)
            .Text1 = "イ．食堂までの段差"
            .width = 300
        End With
        pri1text = New String() {"あり", "なし"}
        pri1width = New Integer() {120, 120}
        For jj As Integer = 0 To 1
            If jj = 0 Then
                cellItem = cl0.CellCopy(pdList, en.印刷セル_コピー方向.右)    '隣りにコピー,
            Else
                cellItem = cellItem.CellCopy(pdList, en.印刷セル_コピー方向.右)    '隣りにコピー,
            End If
            With cellItem
                If pri1text(jj) = Me.食堂までの段差 Then .Text1 = "■" Else .Text1 = "□"
                .Text1 &= pri1text(jj)
                .width = pri1width(jj)
            End With
        Next jj
        '咀嚼の状況
        cl0 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cl0
            .Text1 = "ウ．咀嚼の状況"
            .width = 250
        End With
        pri1text = New String() {"問題なし", "問題あり", "噛みにくい", "時々噛みにくい", "とても噛みにくい"}
        pri1width = New Integer() {200, 200, 250, 250, 250}
        Dim pri1text1 As String
        ' Same row layout as the place options, with "→ " and three spaces prefixed on the second
        ' and third rows to line the detail choices up.
        For jj As Integer = 0 To 4
            Select Case jj
                Case 0
                    cellItem = cl0.CellCopy(pdList, en.印刷セル_コピー方向.右)    '隣りにコピー,
                Case 1, 3
                    cellItem = cellItem.CellCopy(pdList, en.印刷セル_コピー方向.右)    '隣りにコピー,
                Case 2, 4
                    cellItem = cellItem.CellCopy(pdList, en.印刷セル_コピー方向.下)    '下にコピー
                    cellItem.left = cl0.left + 40
            End Select
            With cellItem
                If jj = 2 Then
                    .Text1 = "→ "
                ElseIf jj = 4 Then
                    .Text1 = "   "
                End If
                ' The first two choices are compared with 咀嚼の状況; the rest are compared with
                ' 咀嚼の状況_内容.
                If jj <= 1 Then pri1text1 = Me.咀嚼の状況 Else pri1text1 = Me.咀嚼の状況_内容
                If pri1text(jj) = pri1text1 Then
                    .Text1 &= "■"
                Else
                    .Text1 &= "□"
                End If
                .Text1 &= pri1text(jj)
                .width = pri1width(jj)
            End With
        Next jj
        '食事の内容
        cl0 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cl0
            .top += (.height * 2)
            .Text1 = "エ．食事の内容"
            .width = 250
        End With
        pri1text = New String() {"一般食", "糖尿食", "高血圧食", "抗潰瘍食", "その他"}
        pri1width = New Integer() {150, 150, 300, 150, 400}
        For jj As Integer = 0 To 4
            Select Case jj
                Case 0
                    ' Unlike the other groups, the first option starts on a row below the label
                    ' rather than beside it.
                    cellItem = cl0.CellCopy(pdList, en.印刷セル_コピー方向.下)    '下にコピー
                    cellItem.left = cl0.left + 40
                Case 1, 3
                    cellItem = cellItem.CellCopy(pdList, en.印刷セル_コピー方向.右)    '隣りにコピー,
                Case 2, 4
                    cellItem = cellItem.CellCopy(pdList, en.印刷セル_コピー方向.下)    '下にコピー
                    cellItem.left = cl0.left + 40
            End Select
            With cellItem
                If pri1text(jj) = Me.食事の内容 Then
                    .Text1 &= "■"
                Else
                    .Text1 &= "□"
                End If
                .Text1 &= pri1text(jj)
                .width = pri1width(jj)
                ' Adds amounts to the 糖尿食 and 高血圧食 entries. A calorie value of 1600 adds " 1600
                ' K㌍"; an empty one adds five spaces before the unit so it still prints.
                Select Case jj
                    Case 1
                        If Me.食事の内容_キロカロリー <> "" Then
                            .Text1 &= " " & Me.食事の内容_キロカロリー & " K㌍"
                        Else
                            .Text1 &= Space(5) & "K㌍"
                        End If
                    Case 2
                        If Me.食事の内容_グラム <> "" Then
                            .Text1 &= " " & Me.食事の内容_グラム & "ｇ"
                        Else
                            .Text1 &= Space(5) & "ｇ"
                        End If
                    Case 4
                        If Me.食事の内容_その他_内容 = "" Then
                            .Text1 &= "（" & Space(20) & "）"
                        Else
                            .Text1 &= "（" & Me.食事の内容_その他_内容 & "）"
                        End If
                End Select
            End With
        Next jj
        'その他排泄の状況
        cl0 = DetailCell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cl0
            .top += 30
            .height = 260
        End With
        cl0 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cl0
            .Fontsize = 8
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "<その他排泄の状況（6-②2-5,2-6関係）>"
            .height = 50
        End With
        ' Pairs each label with the value its options are compared against.
        Dim pri1text3(,) As String = New String(1, 1) {
            {"ア．尿意", Me.尿意},
            {"イ．便意", Me.便意}}
        pri1text = New String() {"ある", "ときどきある", "ない"}
        pri1width = New Integer() {120, 300, 120}
        For jj As Integer = 0 To 1
            cl0 = cl0.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With cl0
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = pri1text3(jj, 0)
                .width = 300
                ' The second label drops one extra cell height so it clears the first option row.
                If jj = 1 Then .top += .height
            End With
            For kk As Integer = 0 To 2
                If kk = 0 Then
                    ' The option row sits below its label, indented 40.
                    cellItem = cl0.CellCopy(pdList, en.印刷セル_コピー方向.下)    '下にコピー
                    cellItem.left += 40
                Else
                    cellItem = cellItem.CellCopy(pdList, en.印刷セル_コピー方向.右)    '隣りにコピー
                End If
                With cellItem
                    If pri1text(kk) = pri1text3(jj, 1) Then
                        .Text1 = "■"
                    Else
                        .Text1 = "□"
                    End If
                    .Text1 &= pri1text(kk)
                    .width = pri1width(kk)
                End With
            Next kk
        Next jj

        '--------------------------   ページ追加終了  --------------------------
        m印刷処理.PrintDataListOfList.Add(pdList)
    End Sub
End Class

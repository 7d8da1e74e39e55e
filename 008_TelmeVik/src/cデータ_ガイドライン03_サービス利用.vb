''' <summary>
''' Holds the service-use section of a care assessment guideline record and turns it into positioned
''' print cells. The public fields hold the entered answers. Strings mark a service as used when
''' they are non-empty, and many also carry a monthly count or free text. Booleans cover plain
''' yes/no items, a numeric code gives the most recent admission, and a date gives the point in
''' time. The interface members create a blank instance and, when a new record is made, copy the
''' user key, name and registration number from a parent base record. Printガイドライン reads the fields
''' and builds the section in two lists of c印刷_Cell: the heading and home-service grid go into the
''' caller's list, which is queued on m印刷処理.PrintDataListOfList before a fresh list takes the other
''' blocks.
''' </summary>
Public Class cデータ_ガイドライン03_サービス利用
    Inherits Abstractデータ_アセスメント_ガイドライン
    Implements Iデータ_計画書系_新規_複写_関連データ有

#Region " フラグデータ 宣言部 "

    '在宅利用
    '訪問介護　訪問入浴　訪問看護　訪問ﾘﾊﾋﾞﾘ　居宅療養　通所介護　通所ﾘﾊﾋﾞﾘ　特養　老健　特定施設
    '福祉用具　住宅改修　 ↓↓   認知症対応　地域密着型特定施設入居者生活介護　地域密着型介護老人福祉施設

    Public 訪問介護, 訪問入浴介護, 訪問看護, 訪問リハビリ, 居宅療養, 通所介護, 通所リハビリ, 短期特養, 短期老健, 認知症対応 As String
    ''' <summary>
    ''' Like the fields above, these strings are printed by testing only whether they are empty: any
    ''' non-empty value ticks the service's box, and for most of them the same text also fills the
    ''' monthly count. A value of "4" therefore both marks the service as used and prints 4 beside 月
    ''' 回. 住宅改修 is instead compared with あり and なし, and 市町村特別給付 is printed as bracketed text.
    ''' </summary>
    Public 特定施設, 福祉用具貸与, 福祉用具購入, 福祉用具販売, 住宅改修, 市町村特別給付 As String
    Public 介護予防 As String
    Public 介護予防_回数 As String
    Public 夜間対応型訪問介護 As String
    Public 認知症対応型通所介護 As String
    Public 小規模多機能型居宅介護 As String
    Public 地域密着型特定施設入居者生活介護 As String
    Public 地域密着型介護老人福祉施設 As String
    ''' <summary>
    ''' Printed without the （介護予防） prefix, but each still gets a count cell showing its value.
    ''' </summary>
    Public 生活支援員, ふれあい As String

    ''' <summary>
    ''' Four free-text rows for other services. その他_n is the name, split into two printed lines, and
    ''' その他_回数_n is its monthly count. The row's box follows the count, while the count is printed
    ''' only when the name is non-empty.
    ''' </summary>
    Public その他_0, その他_1, その他_2, その他_3 As String
    Public その他_回数_0, その他_回数_1, その他_回数_2, その他_回数_3 As String

    '食事サービス
    Public 訪問食事, 洗濯, 移送, 友愛, 老人福祉, 憩いの家, ガイドヘルパー As String

    ''' <summary>
    ''' Pension kinds: a non-empty value ticks the box, and its first 12 characters print in
    ''' parentheses after the label; an empty value prints blank parentheses.
    ''' </summary>
    Public 身障, 老齢, 障害, 遺族 As String

    ''' <summary>
    ''' Each of these Booleans maps directly to a filled or empty box in the welfare-system block.
    ''' </summary>
    Public 恩給, 特別障害者手当, 生活保護, 生活福祉資金貸付, 高齢者住宅整備資金貸付, 地域福祉権利擁護事業 As Boolean
    ''' <summary>
    ''' 成年後見人制度 is compared exactly with 後見, 保佐 and 補助 for the three option boxes, and any value
    ''' other than empty or なし ticks the main box. 後見人等 prints only when both fields are non-empty.
    ''' </summary>
    Public 成年後見人制度, 後見人等 As String

    ''' <summary>
    ''' On paper the indexes appear as 0 国保, 1 組合健保, 2 国公共済, 3 私立学校共済, 4 協会けんぽ, 5 日雇い, 6 地方共済, 7
    ''' 労災保険, 8 船員. The left column takes 0 to 3 and 7, the right column 4, 5, 6 and 8, so the
    ''' printed order differs from the index order.
    ''' </summary>
    Public 健康保険_0, 健康保険_1, 健康保険_2, 健康保険_3, 健康保険_4, 健康保険_5, 健康保険_6, 健康保険_7, 健康保険_8 As Boolean
    ''' <summary>
    ''' Free text shown inside the 労災保険 parentheses; that row's box follows 健康保険_7, not this field.
    ''' </summary>
    Public 労災保険 As String

    Public 健康手帳の交付, 健康診査, _
            健康教育, _
            訪問指導, _
            健康相談, _
            機能訓練 As Boolean

    ''' <summary>
    ''' Read through Val as a code from 1 to 8 that picks one box in the 直近の入所 block. Empty or
    ''' non-numeric text gives 0, so no box is filled. For example "3" fills only 介護療養型医療施設.
    ''' </summary>
    Public 直近の入所 As String
    ''' <summary>
    ''' Passed to MakeSentence with width 17, and its second and third pieces become the two
    ''' small-font lines beside 施設名.
    ''' </summary>
    Public 施設名 As String
    ''' <summary>
    ''' Printed after the 〒 label, cut to its first 12 characters.
    ''' </summary>
    Public 所在地 As String
    ''' <summary>
    ''' 住所 prints as its first 15 characters on one line and up to 30 more on the next; tel prints
    ''' unchanged.
    ''' </summary>
    Public 住所, tel As String

    ''' <summary>
    ''' Reference date printed beside the title; when isNullDate reports it as empty, a blank 年 月 日
    ''' frame prints instead of the converted era date.
    ''' </summary>
    Public 時点_年月日 As DateTime

#End Region

    ''' <summary>
    ''' Returns a fresh empty instance of this class, so shared new/copy logic can create this
    ''' record through the interface without knowing its type.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_ガイドライン03_サービス利用()
    End Function
    ''' <summary>
    ''' Links a newly created section to its parent base record by copying the user key, name and
    ''' registration sequence. DirectCast throws InvalidCastException for any other parent type, so
    ''' callers must pass a cデータ_ガイドライン00_基準.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        With DirectCast(ParentData, cデータ_ガイドライン00_基準)
            Me.FK_利用者 = .FK_利用者
            Me.氏名 = .氏名
            Me.登録seq番号 = .登録seq番号
        End With
    End Sub

    ''' <summary>
    ''' Uses the runtime type, so a derived class reports its own type rather than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType

    End Function

#Region " Constructor "
    Sub New()
        ' Default construction binds the record to the service-use assessment table with no preset
        ' item list.
        Me.New(Nothing, "T_アセスメント_ガイドライン03_サービス利用")
    End Sub
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub
#End Region

    ''' <summary>
    ''' Lays out section 3 by adding cells at absolute coordinates. pdList is ByRef because, partway
    ''' through, the filled list is queued on m印刷処理.PrintDataListOfList and replaced with a new list
    ''' for the remaining cells, so the caller ends up holding only that second list. printWidth
    ''' spans the date line and grayColor fills the header and label cells.
    ''' </summary>
    Public Overrides Sub Printガイドライン(ByRef pdList As List(Of c印刷_Cell), _
                                           ByVal printWidth As Short, _
                                           ByVal grayColor As Color, _
                                           ByVal arg基準データ As cデータ_ガイドライン00_基準, _
                                           ByVal argデータ_認定調査 As cデータ_利用者情報_認定調査票)

        ' Vertical origin for the heading cells of the first list; cells added after the list
        ' switch use coordinates that start again from 0.
        Dim baseTop As Integer = 1420

        With Me

            ' pd works as a cursor: most cells are CellCopy results of the cell before, inheriting
            ' its font, size, alignment and frame, so each block sets only the properties that
            ' change.
            Dim pd As c印刷_Cell
            Dim titletop As Integer

            'タイトル***************************************************************************************************
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                ' Black filled box, 150 wide, behind the section number; the number cell starts at
                ' 100, inside this box, and draws in white.
                .FontName = "ＭＳ ゴシック" : .Fontsize = 13 : .FontBold = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = False
                .BackColor = Color.Black
                .left = 0 : .top = baseTop + 660 : .height = 50 : .width = 150
            End With

            ' Frameless white section number laid over the black box.
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .Text1 = "3" : .FontName = "ＭＳ ゴシック" : .Fontsize = 13 : .FontBold = True : .FontColor = Color.White
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 100 : .top = baseTop + 660 : .height = 50 : .width = 150
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 13 : .FontBold = True : .Text1 = "サービス利用状況"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                .NoFrame = True
                .left = 150 : .top = baseTop + 660 + 48 : titletop = .top : .height = 0
            End With

            Dim tdate As String
            ' The date copies the title cell's position and is then right-aligned across the full
            ' printWidth, so it shares the title's line at the far right.
            pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With pd
                .Fontsize = 9 : .FontBold = False

                ' With no date, full-width spaces keep the 年 月 日 frame so it can be filled by
                ' hand.
                If isNullDate(時点_年月日) = True Then
                    tdate = "　　年　月　日"
                Else
                    tdate = fc.d日付関係.和暦YMD(時点_年月日, False)

                End If
                .Text1 = "（" & tdate & "時点）"
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .left = 0 : .width = printWidth
            End With

            'ヘッド*****************************************************************************************************
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 7 : .FontBold = True
                .Text1 = "在宅利用（過去３ヶ月間の平均回数を記入（介護予防）福祉用具貸与は調査日、特定（介護予防）福祉用具販売は過去６ヶ月の品目数を記載）"

                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = False
                ' Header row is 1800 wide, the same full width the frame boxes on the second list
                ' use; the grid starts right under it at titletop + 80.
                .left = 0 : .top = titletop + 20 : .height = 60 : .width = 1800
                .BackColor = grayColor
            End With

            '在宅利用グループ********
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .NoFrame = False
                ' Left half of the home-service frame, 900 wide and 400 high; the copy to the
                ' right that follows makes the right half, matching the two columns the loop
                ' fills.
                .left = 0 : .top = titletop + 80 : .height = 400 : .width = 900
            End With

            'マス********************************
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)

            ' titles and serviceTypes are parallel arrays: index i holds the label and the entered
            ' value for the same service. Index 0 is left empty so the loop runs from 1 to 22 and
            ' the case numbers match array positions.
            Dim titles(), serviceTypes() As String

            serviceTypes = {"",
                      訪問介護,
                      訪問入浴介護,
                      訪問看護,
                      訪問リハビリ,
                      居宅療養,
                      通所介護,
                      通所リハビリ,
                      短期特養,
                      短期老健,
                      特定施設,
                      市町村特別給付,
                      福祉用具貸与,
                      福祉用具販売,
                      住宅改修,
                      夜間対応型訪問介護,
                      認知症対応型通所介護,
                      小規模多機能型居宅介護,
                      認知症対応,
                      地域密着型特定施設入居者生活介護,
                      地域密着型介護老人福祉施設,
                      生活支援員,
                      ふれあい}

            titles = {"",
                            "訪問介護(ホームヘルプサービス)",
                         "訪問入浴介護",
                         "訪問看護",
                            "訪問リハビリテーション",
                            "居宅療養管理指導",
                            "通所介護(デイサービス)",
                            "通所リハビリテーション(デイケア)",
                            "短期入所生活介護（特養等）",
                            "短期入所生活介護（老健・診療所等）",
                            "特定施設入居者生活介護",
                            "市町村特別給付",
                            "福祉用具貸与",
                            "福祉用具販売",
                            "住宅改修",
                            "夜間対応型訪問介護",
                            "認知症対応型通所介護",
                            "小規模多機能型居宅介護",
                            "認知症対応型共同生活介護",
                            "地域密着型特定施設入居者生活介護",
                            "地域密着型介護老人福祉施設",
                            "生活支援員の訪問（日常生活自立支援事業）",
                            "ふれあい・いきいきサロン"}

            ' Both arrays already hold 23 elements (the empty slot plus 22 services), so these
            ' keep the size at 23. Adding a service means changing these bounds, the loop bound
            ' and the case numbers together.
            ReDim Preserve serviceTypes(23 - 1)
            ReDim Preserve titles(23 - 1)

            'サービス種類　ｂｙ　マス
            Dim pd2 As c印刷_Cell = New c印刷_Cell()
            ' pdSide builds the cells to the right of a row without moving pd, which must stay on
            ' the row label so the next row can be copied below it.
            Dim pdSide As c印刷_Cell

            ' Rows 1 to 11 fill the left column and rows 12 to 22 the right one.
            For i = 1 To 23 - 1
                ' The first row is built from scratch, and pd2 keeps it as the anchor for starting
                ' the second column.
                If i = 1 Then
                    pd = New c印刷_Cell() : pdList.Add(pd)
                    With pd
                        .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .NoFrame = True
                        .left = 10 : .top = titletop + 90 : .height = 35 : .width = 700
                    End With
                    pd2 = pd
                ElseIf i = 12 Then
                    pd = pd2.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With pd
                        .left += 200
                    End With
                Else
                    ' Every other row is copied directly below the previous row label, so all rows
                    ' share the 8-point font and the 35 height.
                    pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
                End If

                With pd
                    Select Case i
                        ' 市町村特別給付 shows its text in brackets and gets no count cell. When empty,
                        ' 20 spaces fill the brackets as a blank to write in.
                        Case 11
                            .Text1 = titles(i)
                            If serviceTypes(i) = "" Then
                                .Text1 = "□ " & .Text1 & "[" & Mid(Space(20), 1, 20) & "]"
                            Else
                                .Text1 = "■ " & .Text1 & "　[" & serviceTypes(i) & "]"
                            End If
                        ' 住宅改修 is an あり/なし answer, so なし leaves the box empty just as an empty
                        ' value does; the circled choice is added after the Select.
                        Case 14
                            .Text1 = titles(i)
                            If serviceTypes(i) = "" Or serviceTypes(i) = "なし" Then
                                .Text1 = "□ " & .Text1
                            Else
                                .Text1 = "■ " & .Text1
                            End If
                        ' Rows 15 and 19 to 22 have no （介護予防） variant and get just a box mark and
                        ' the title.
                        Case 15, 19 To 22
                            If serviceTypes(i) = "" Then
                                .Text1 = "□ " & titles(i)
                            Else
                                .Text1 = "■ " & titles(i)
                            End If
                        ' The remaining rows get the （介護予防） prefix; row 13 also gets 特定 in front,
                        ' giving 特定（介護予防）福祉用具販売. The box mark here is joined to the text with no
                        ' space.
                        Case Else
                            .Text1 = "（介護予防）" & titles(i)
                            If i = 13 Then
                                .Text1 = " 特定" & .Text1
                            End If
                            If serviceTypes(i) = "" Then
                                .Text1 = "□" & .Text1
                            Else
                                .Text1 = "■" & .Text1
                            End If
                    End Select
                End With

                ' For 住宅改修, あり ・ なし cells go to the right, and the one equal to the stored value
                ' is circled. With 住宅改修 = "あり" the box is ticked and あり is circled; with "なし" the
                ' box stays empty and なし is circled; any other non-empty text ticks the box but
                ' circles neither.
                If i = 14 Then

                    pdSide = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With pdSide
                        .Text1 = "あり" : .width = 60

                        If .Text1 = serviceTypes(i) Then .WithCircle = c印刷_Cell.EN_丸囲み種別.ラインのみ

                    End With
                    pdSide = pdSide.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With pdSide
                        .Text1 = "・" : .width = 40
                    End With
                    pdSide = pdSide.CellCopy(pdList, en.印刷セル_コピー方向.右)
                    With pdSide
                        .Text1 = "なし" : .width = 60

                        If .Text1 = serviceTypes(i) Then .WithCircle = c印刷_Cell.EN_丸囲み種別.ラインのみ

                    End With
                Else
                    ' Every row except 11 and 14 gets a 200-wide 月 回 label. A second cell at the
                    ' same spot, moved 10 right, narrowed to 80 and right-aligned, then writes the
                    ' stored value into the gap between 月 and 回.
                    If i <> 11 Then
                        pdSide = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
                        With pdSide
                            .Text1 = "月　　　回" : .width = 200
                        End With
                        pdSide = pdSide.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                        With pdSide
                            .Text1 = serviceTypes(i)
                            .left += 10 : .width = 80 : .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        End With
                    End If
                End If
            Next

            ' Closes the first part: the list so far is queued for printing and pdList is
            ' replaced. Everything below goes into the new list with coordinates starting again at
            ' 0, and because pdList is ByRef the caller now holds this new list.
            m印刷処理.PrintDataListOfList.Add(pdList)
            pdList = New List(Of c印刷_Cell)

            'マス********************************
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .NoFrame = False
                ' Outer frame of the other-services area from 0 to 400. Its copy below, cut to 230
                ' high, frames the 直近の入所 band from 400 to 630.
                .left = 0 : .top = 0 : .height = 400 : .width = 1800
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            pd.height = 230

            '食事サービス
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = "訪問食事サービス"
                ' These services only tick a box here; their text, cut to 3 characters, is printed
                ' later as the monthly count.
                If 訪問食事 = "" Then .Text1 = "□" & .Text1 Else .Text1 = "■" & .Text1
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 10 : .top = 5 : .height = 50 : .width = 900
            End With

            ' Each service row is copied below the previous one and inherits the 9-point font and
            ' the 50 height.
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "洗濯サービス"
                If 洗濯 = "" Then .Text1 = "□" & .Text1 Else .Text1 = "■" & .Text1
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "移送サービス"
                If 移送 = "" Then .Text1 = "□" & .Text1 Else .Text1 = "■" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "友愛訪問"
                If 友愛 = "" Then .Text1 = "□" & .Text1 Else .Text1 = "■" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "老人福祉センター"
                If 老人福祉 = "" Then .Text1 = "□" & .Text1 Else .Text1 = "■" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "老人憩いの家"
                If 憩いの家 = "" Then .Text1 = "□" & .Text1 Else .Text1 = "■" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "ガイドヘルパー"
                If ガイドヘルパー = "" Then .Text1 = "□" & .Text1 Else .Text1 = "■" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "身障／補装具・日常生活用具"
                ' 身障 has no count; instead its first 12 characters follow the label in
                ' parentheses.
                If 身障 = "" Then .Text1 = "□" & .Text1 Else .Text1 = "■" & .Text1 & "(" & Left(身障, 12) & ")"
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = "月　　　回"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                ' 月 回 labels at 700, one for each of the first seven rows; the 身障 row gets none.
                .left = 700 : .top = 5 : .height = 50 : .width = 200
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "月　　　回"
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "月　　　回"
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "月　　　回"
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "月　　　回"
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "月　　　回"
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "月　　　回"
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = Left(訪問食事, 3)
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                ' Counts start at 740, 40 into the 月 回 label, and are centred in 100 so up to 3
                ' characters sit between 月 and 回. For example, 訪問食事 = "12回以上" prints 12回.
                .left = 740 : .top = 5 : .height = 50 : .width = 100
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = Left(洗濯, 3)
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = Left(移送, 3)
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = Left(友愛, 3)
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = Left(老人福祉, 3)
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = Left(憩いの家, 3)
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = Left(ガイドヘルパー, 3)
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                ' Right of the divider at 900: four その他 rows, each 100 high, each with a box, a
                ' two-line name, a parenthesis frame and a count. The box follows the count field,
                ' not the name.
                If その他_回数_0 = "" Then .Text1 = "□" Else .Text1 = "■"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 910 : .top = 0 : .height = 100 : .width = 50

            End With

            Dim tmpPd As c印刷_Cell

            tmpPd = New c印刷_Cell()
            ' tmpPd holds the name cell to the right of the box, so pd stays in the box column and
            ' the next row can be copied below it.
            tmpPd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)

            With tmpPd
                Dim tmpStr(0) As String
                ' MakeSentence splits the name with width 12. ReDim Preserve then fixes the result
                ' at three elements, so elements 1 and 2 can always be read even when fewer pieces
                ' come back, and any pieces beyond index 2 are dropped.
                tmpStr = MakeSentence(その他_0, 12, vbCrLf, False)

                ReDim Preserve tmpStr(3 - 1)

                .left += 20
                .Text1 = tmpStr(1)
                .Text2 = tmpStr(2)
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                If その他_回数_1 = "" Then .Text1 = "□" Else .Text1 = "■"
            End With

            tmpPd = New c印刷_Cell()
            tmpPd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With tmpPd
                Dim tmpStr(0) As String
                tmpStr = MakeSentence(その他_1, 12, vbCrLf, False)

                ReDim Preserve tmpStr(3 - 1)

                .left += 20
                .Text1 = tmpStr(1)
                .Text2 = tmpStr(2)
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                If その他_回数_2 = "" Then .Text1 = "□" Else .Text1 = "■"
            End With

            tmpPd = New c印刷_Cell()
            tmpPd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With tmpPd
                Dim tmpStr(0) As String
                tmpStr = MakeSentence(その他_2, 12, vbCrLf, False)

                ReDim Preserve tmpStr(3 - 1)

                .left += 20
                .Text1 = tmpStr(1)
                .Text2 = tmpStr(2)
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                If その他_回数_3 = "" Then .Text1 = "□" Else .Text1 = "■"
            End With

            tmpPd = New c印刷_Cell()
            tmpPd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With tmpPd
                Dim tmpStr(0) As String
                tmpStr = MakeSentence(その他_3, 12, vbCrLf, False)

                ReDim Preserve tmpStr(3 - 1)

                .left += 20
                .Text1 = tmpStr(1)
                .Text2 = tmpStr(2)
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 18 : .FontBold = False
                ' Large 18-point parentheses frame the space where the two name lines print.
                .Text1 = "(　　　　　　 )"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 930 : .top = 0 : .height = 100 : .width = 500
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "(　　　　　　 )"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "(　　　　　　 )"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "(　　　　　　 )"
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = "月　　　回"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                ' Same label-plus-count layout as the food column: labels at 1510, counts at 1540,
                ' one per その他 row.
                .left = 1510 : .top = 5 : .height = 100 : .width = 200
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "月　　　回"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "月　　　回"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "月　　　回"
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = Left(その他_回数_0, 3)
                ' When the name is empty, the count is not printed even if it was entered.
                If その他_0 = "" Then .Text1 = ""
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                .left = 1540 : .top = 5 : .height = 100 : .width = 100
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = Left(その他_回数_1, 3)
                If その他_1 = "" Then .Text1 = ""
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = Left(その他_回数_2, 3)
                If その他_2 = "" Then .Text1 = ""
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = Left(その他_回数_3, 3)
                If その他_3 = "" Then .Text1 = ""
            End With

            '直近の入所*************************************************************************************************
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = "介護老人福祉施設"
                ' Each option tests the same code, so only the number that matches, from 1 to 8,
                ' gets a filled box.
                If Val(直近の入所) = 1 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 90 : .top = 415 : .height = 40 : .width = 900
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "介護老人保健施設"
                If Val(直近の入所) = 2 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "介護療養型医療施設"
                If Val(直近の入所) = 3 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "認知症対応型共同生活介護適用施設(グループホーム)"
                If Val(直近の入所) = 4 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "特定施設入所者生活介護適用施設（ケアハウス）"
                If Val(直近の入所) = 5 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = "医療機関(医療保険"
                If Val(直近の入所) = 6 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 900 : .top = 415 : .height = 40 : .width = 400
            End With

            ' The second line of this two-line label is a separate cell below; tmpPd is used for
            ' it so pd stays on the first line.
            tmpPd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With tmpPd
                .Text1 = "　適用療養病床)"

            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "医療機関"
                ' Copying below moves only one row, so top += height skips the continuation line.
                ' With height 40, 医療機関 lands two rows below 医療機関(医療保険.
                .top += pd.height
                If Val(直近の入所) = 7 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With
            tmpPd = pd.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With tmpPd
                .Text1 = "　(療養病床以外)"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "その他の施設"
                .top += pd.height
                If Val(直近の入所) = 8 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            '事業所情報**********************************************************************************************************************
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False
                .Text1 = "施設名"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                ' Labels for the facility block start at 1250; the values go into separate cells
                ' further right at their own coordinates.
                .left = 1250 : .top = 405 : .height = 55 : .width = 500
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "所在地　〒"

            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                ' Blank label row kept for the second address line.
                .Text1 = ""
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "電話"
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                ' Underlines below the name line at 455 and, after the copy, at 570.
                .left = 1250 : .top = 455 : .height = 0 : .width = 500
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .top = 570
            End With

            Dim strvar() As String
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 6 : .FontBold = False
                ' The name is split with width 17 and printed at 6 points. The array is fixed at
                ' three elements so elements 1 and 2 fill the two text lines even for a short
                ' name.
                strvar = MakeSentence(施設名, 17, vbCrLf, False)
                ReDim Preserve strvar(3 - 1)
                .Text1 = strvar(1) : .Text2 = strvar(2)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 1365 : .top = 410 : .height = 45 : .width = 500
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Fontsize = 9
                ' Postal area after the 〒 label, limited to 12 characters.
                .Text1 = Left(所在地, 12)
                .left = 1440 : .top = 468

            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = Left(住所, 15)
                ' Characters 16 to 45 of 住所 form the second line; Mid returns an empty string when
                ' 住所 has 15 characters or fewer.
                .Text2 = Mid(住所, 16, 30)
                .left = 1250 : .top = 515

            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = tel
                .left = 1340 : .top = 578

            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                ' Left bracket: a 200-high vertical line with 15-wide ticks at its top and bottom.
                ' The right bracket below mirrors it, with its ticks running inward from 1755 to
                ' the line at 1770.
                .left = 1235 : .top = 415 : .height = 200 : .width = 0

            End With
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                .left = 1235 : .top = 415 : .height = 0 : .width = 15
            End With
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                .left = 1235 : .top = 615 : .height = 0 : .width = 15
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                .left = 1770 : .top = 415 : .height = 200 : .width = 0
            End With
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                .left = 1755 : .top = 415 : .height = 0 : .width = 15
            End With
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                .left = 1755 : .top = 615 : .height = 0 : .width = 15
            End With

            '縦罫線(上段と下段を隔てる）
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                ' Divider in the upper area between the food-service column and the その他 column.
                .left = 900 : .top = 0 : .height = 400 : .width = 0
            End With

            '事業所情報グループ******************
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .NoFrame = False
                ' Lower frames, both from 660 to 1160: 0 to 950 for pensions and welfare, then the
                ' 850-wide insurance block to its right.
                .left = 0 : .top = 660 : .height = 500 : .width = 950
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .width = 850
            End With

            'ラベル******************************
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = False
                ' Gray label column down the left edge, first for the 直近の入所 band from 400 to 630;
                ' its copy below is moved to 660 with height 500 to cover the lower frames.
                .left = 0 : .top = 400 : .height = 230 : .width = 80
                .BackColor = grayColor
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)

            'マス********************************
            With pd
                .top = 660 : .height = 500
            End With

            '直近の入所(テキスト)****************************************************************************************************************
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = True
                .Text1 = "直"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                ' Vertical headings are built one character per cell, each copied below the
                ' previous one.
                .left = 30 : .top = 410 : .height = 25 : .width = 30
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "近"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "の"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "入"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "所"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "・"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "入"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "院"
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = True
                .Text1 = "制"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                .left = 30 : .top = 830 : .height = 30 : .width = 30
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "度"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "利"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "用"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "状"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "況"
            End With

            '関係の種類************************************************************************************************************************
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = True
                .Text1 = "年"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                .left = 120 : .top = 700 : .height = 30 : .width = 30
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "金"
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = "老齢関係→　"
                ' An empty pension field prints blank parentheses to be filled by hand.
                If 老齢 = "" Then
                    .Text1 = "□" & .Text1 & "(　　　　　　　　　　)"
                Else
                    .Text1 = "■" & .Text1 & "(" & Left(老齢, 12) & ")"
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 170 : .top = 665 : .height = 45 : .width = 400
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "障害関係→　"
                If 障害 = "" Then
                    .Text1 = "□" & .Text1 & "(　　　　　　　　　　)"
                Else
                    .Text1 = "■" & .Text1 & "(" & Left(障害, 12) & ")"
                End If
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "遺族・寡婦→　"
                If 遺族 = "" Then
                    .Text1 = "□" & .Text1 & "(　　　　　　　　　　)"
                Else
                    .Text1 = "■" & .Text1 & "(" & Left(遺族, 12) & ")"
                End If
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                ' Bracket joining the three pension rows, with a vertical line from 675 to 785 and
                ' ticks at both ends.
                .left = 160 : .top = 675 : .height = 110 : .width = 0
            End With
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                .left = 160 : .top = 675 : .height = 0 : .width = 15
            End With
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                .left = 160 : .top = 785 : .height = 0 : .width = 15
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = "恩給"
                ' The welfare-system rows below are copied one under another from this cell, each
                ' box taken straight from its Boolean.
                If 恩給 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 90 : .top = 795 : .height = 45 : .width = 900
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "特別障害者手当"
                If 特別障害者手当 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "生活保護"
                If 生活保護 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "生活福祉資金貸付"
                If 生活福祉資金貸付 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "高齢者住宅整備資金貸付"
                If 高齢者住宅整備資金貸付 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "日常生活自立支援事業（地域福祉権利擁護事業）"
                If 地域福祉権利擁護事業 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "成年後見制度⇒"
                ' Any guardianship kind other than empty or なし ticks this box.
                If 成年後見人制度 <> "" And 成年後見人制度 <> "なし" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                ' The guardian's name appears only when both it and the kind are set; otherwise
                ' blank parentheses print. The row is indented to 300.
                If 後見人等 = "" Or 成年後見人制度 = "" Then
                    .Text1 = "成年後見人等（　　　　　　　　　）"
                Else
                    .Text1 = "成年後見人等（" & 後見人等 & "）"
                End If

                .left = 300
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = "後見"
                ' Exact string match: 後見 fills only this box. A kind outside the three fills none
                ' of them, although the main box above can still be ticked.
                If 成年後見人制度 = "後見" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 350 : .top = 1070 : .height = 40 : .width = 100
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .Text1 = "保佐"
                If 成年後見人制度 = "保佐" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .Text1 = "補助"
                If 成年後見人制度 = "補助" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            '健康保険保険**********************************************************************************************************************
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = True
                .Text1 = "健"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                ' Vertical 健康保険 heading, one character per cell, to the left of the insurance
                ' bracket.
                .left = 1000 : .top = 700 : .height = 30 : .width = 20
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "康"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "保"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "険"
            End With

            Dim x As Integer
            Dim y As Integer

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                ' x and y keep the bracket's top-left corner, and the tick lines and option labels
                ' are placed from them. They are reassigned later for the 老人保険事業 bracket.
                .left = 1040 : x = .left : .top = 675 : y = .top : .height = 160 : .width = 0
            End With
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                .left = x : .top = y : .height = 0 : .width = 15
            End With
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                .left = x : .top = y + 160 : .height = 0 : .width = 15
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = "国保"
                If 健康保険_0 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                ' Labels start 10 above the bracket top, so the first row lines up with the upper
                ' tick.
                .left = x + 10 : .top = y - 10 : .height = 45 : .width = 400
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "組合健保"
                If 健康保険_1 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "国公共済"
                If 健康保険_2 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "私立学校共済"
                If 健康保険_3 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                Dim ch As String
                ' 労災保険 is the fifth row of this column, moved left to 960, outside the bracket
                ' line at 1040.
                .left = 960
                ' The box follows 健康保険_7 while the parentheses show the 労災保険 text, so each can be
                ' set without the other.
                If 健康保険_7 = True Then ch = "■" Else ch = "□"
                If 労災保険 = "" Then
                    .Text1 = ch & "労災保険→（　　　　　　　　）"
                Else
                    .Text1 = ch & "労災保険→（" & 労災保険 & "）"
                End If
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = "協会けんぽ（旧・政管健保）"
                If 健康保険_4 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                ' Second column of insurance types, 300 to the right of the bracket.
                .left = x + 300 : .top = y - 10 : .height = 45 : .width = 400
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "日雇い"
                If 健康保険_5 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "地方共済"
                If 健康保険_6 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "船員"
                If 健康保険_8 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            End With

            '介護保険事業**********************************************************************************************************************
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = True
                .Text1 = "老"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .NoFrame = True
                ' Vertical 老人保険事業 heading, one character per cell.
                .left = 1000 : .top = 930 : .height = 30 : .width = 20
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "人"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "保"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "険"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "事"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "業"
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                ' Bracket for the health program items from 900 to 1150, reusing x and y for its
                ' ticks and labels.
                .left = 1040 : x = .left : .top = 900 : y = .top : .height = 250 : .width = 0
            End With
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                .left = x : .top = y : .height = 0 : .width = 15
            End With
            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .AttrLine = True
                .left = x : .top = y + 250 : .height = 0 : .width = 15
            End With

            pd = New c印刷_Cell() : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = "健康手帳の交付"
                If 健康手帳の交付 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                ' The first option starts one 45-high row below the bracket top: y - 10 + 45 =
                ' 935.
                .left = x + 10 : .top = y - 10 + 45 : .height = 45 : .width = 400
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "健康診査"
                If 健康診査 = True Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
                ' Moves this option a further 90, two rows, below the position the copy gave it.
                .top += 90
            End With

        End With
    End Sub

End Class

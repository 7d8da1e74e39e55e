''' <summary>
''' Holds one record as public fields, binds it to the table name Z_日常業務_苦情処理, and prints it as a
''' one-page form. PrintData clears the shared m印刷処理.PrintDataListOfList and calls the shared
''' Print問い合わせ_苦情受付票. It then opens a preview over every page index in that list. Print問い合わせ_苦情受付票
''' takes either this record or a cデータ_施設利用管理_問合せ record and copies its fields into the nested flat
''' holder c印刷用_苦情_問い合わせ. It then builds a list of c印刷_Cell objects, each placed by CellCopy
''' relative to an earlier cell, and appends that list to PrintDataListOfList as one page. Any field
''' added here must also be added to the holder and to the copy block, or it will not reach the
''' printed form.
''' </summary>
Public Class cデータ_苦情処理
    Inherits cデータ_基本
    ''' <summary>
    ''' These flags and the date feed the bottom row of the form: 要回答 and 処理済 become ■/□ boxes, and
    ''' 処理済_年月日 is printed whenever it is not a null date.
    ''' </summary>
    Public 非表示 As Boolean
    Public 処理済 As Boolean
    Public 処理済_年月日 As Date
    Public 要回答 As Boolean

    ''' <summary>
    ''' Each 種類_xx flag is copied to the print holder, but the layout reads only 種類_16, 種類_22 and
    ''' 種類_52, and only in the fc.Is老健版 / fc.Is特養版 branch, where they tick 通所, ショート and 入所. Several
    ''' can be ticked at once.
    ''' </summary>
    Public 種類_11 As Boolean
    Public 種類_12 As Boolean
    Public 種類_13 As Boolean
    Public 種類_14 As Boolean
    Public 種類_15 As Boolean
    Public 種類_16 As Boolean
    Public 種類_17 As Boolean
    Public 種類_21 As Boolean
    Public 種類_22 As Boolean
    Public 種類_31 As Boolean
    Public 種類_32 As Boolean
    Public 種類_33 As Boolean
    Public 種類_51 As Boolean
    Public 種類_52 As Boolean
    Public 種類_71 As Boolean
    Public 種類_72 As Boolean
    Public 種類_73 As Boolean
    ''' <summary>
    ''' Stored as text. At print time it is converted with ToInt(False) and passed to
    ''' c請求_基本.Getサービス種類名称 with the 番号つき option, and the holder receives the resulting name.
    ''' </summary>
    Public 苦情対象サービス種類 As String

    ''' <summary>
    ''' Compared for exact equality with 電話, 来所 and その他 to choose which box gets ■. Any other value,
    ''' including an empty one, leaves all three as □.
    ''' </summary>
    Public 連絡区分 As String
    Public 問合せ_区分 As String
    Public 問合せ_内容 As String

    ''' <summary>
    ''' Date and time are kept separately. The date is printed in wareki with a weekday in brackets,
    ''' or as a blank placeholder when IsNullDate is true; the time goes through 時間HM.
    ''' </summary>
    Public 受付_日付 As Date
    Public 受付_時刻 As Date

    ''' <summary>
    ''' The printed staff name is looked up from this ID through mCashManager.Get職員情報. The カナ and 名
    ''' fields are copied to the holder but not drawn.
    ''' </summary>
    Public 受付_担当者ID As String
    Public 受付_担当者カナ As String
    Public 受付_担当者名 As String

    Public 本人_フリガナ As String
    Public FK_利用者 As String
    Public 本人_氏名 As String
    ''' <summary>
    ''' Only the first character is used. It is matched against 男 and 女 to decide which cell gets
    ''' WithCircle.
    ''' </summary>
    Public 本人_性別 As String
    Public 本人_TEL As String
    Public 本人_携帯 As String
    ''' <summary>
    ''' Matched exactly against 要支援１ and 要支援２ (full-width digits), and by substring against 要介護１ to
    ''' 要介護５, to place the circle in the care-level row.
    ''' </summary>
    Public 本人_要介護度 As String
    Public 本人_生年月日 As Date

    Public 本人_郵便番号 As String
    Public 本人_都道府県 As String
    Public 本人_市区町村 As String
    Public 本人_住所 As String
    ''' <summary>
    ''' When True, the holder's 同居内容 text is appended after the person's postal code on the address
    ''' line.
    ''' </summary>
    Public 申立者と同居 As Boolean

    Public 相談者_フリガナ As String
    Public 相談者_氏名 As String
    Public 相談者_性別 As String
    Public 相談者_TEL As String
    Public 相談者_携帯 As String
    Public 相談者_本人との関係 As String

    Public 相談者_郵便番号 As String
    Public 相談者_都道府県 As String
    Public 相談者_市区町村 As String
    Public 相談者_住所 As String


    ''' <summary>
    ''' Returns the runtime type, so a subclass reports its own type rather than this one.
    ''' </summary>
    Overrides Function GetDataClassType() As System.Type
        Return Me.[GetType]()
    End Function
    ''' <summary>
    ''' Passes no item list and the table name Z_日常業務_苦情処理. The same literal is the Select Case key
    ''' in Print問い合わせ_苦情受付票, so both must change together.
    ''' </summary>
    Sub New()
        MyClass.New(Nothing, "Z_日常業務_苦情処理")
    End Sub
    ''' <summary>
    ''' Forwards both arguments to the base constructor, then calls ModifyList with the FK_利用者
    ''' column name. The parameterless constructor also reaches this path.
    ''' </summary>
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_利用者") '項目リスト加工
    End Sub
    ''' <summary>
    ''' MemberwiseClone makes a shallow copy. Boolean and Date fields are copied by value and string
    ''' fields share their references; 更新キー and 最終更新日 are then assigned from this instance onto the
    ''' copy.
    ''' </summary>
    Function Clone() As cデータ_苦情処理
        Clone = New cデータ_苦情処理 : Clone = MemberwiseClone()
        Clone.更新キー = 更新キー
        Clone.最終更新日 = 最終更新日
    End Function


    ''' <summary>
    ''' Both optional parameters are ignored. The page is always laid out from this instance in
    ''' portrait orientation with the title 苦情受付票.
    ''' </summary>
    Overrides Function PrintData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean
        Dim pv As New c印刷プレビュー(en.印刷_方向.たて, "苦情受付票")
        ' The shared page list is replaced with an empty one so the preview holds only this
        ' record. After one call Count is 1, so Show receives the range 0 to 0.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Print問い合わせ_苦情受付票(Me)
        pv.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    End Function

    ''' <summary>
    ''' Shared and typed on the base class, so the inquiry screen and the complaint screen can both
    ''' use it. Both the table name and the runtime type must match a case. Otherwise the holder
    ''' keeps its defaults (Nothing strings, False flags, default dates) and the layout below still
    ''' runs with them.
    ''' </summary>
    Public Shared Sub Print問い合わせ_苦情受付票(ByVal pd As cデータ_基本)
        ' Never assigned, so it stays 0 and the title cell starts at the left edge.
        Dim pxl As Integer
        Dim pの As New c印刷用_苦情_問い合わせ


        Select Case pd.SQL_TblName
            Case "T_入居管理_問合せ"
                If TypeOf pd Is cデータ_施設利用管理_問合せ Then
                    Dim pdd = CType(pd, cデータ_施設利用管理_問合せ)
                    ' In this branch the titles and the cohabitation wording refer to 相談者. The
                    ' other branch sets its own wording, and the shared layout prints whichever
                    ' was chosen.
                    pの.タイトル = "相談受付票（問い合わせ）"
                    pの.タイトル対象者 = "相談者情報"
                    pの.タイトル内容 = "問い合わせ内容"
                    pの.同居内容 = "相談者と同居"

                    pの.非表示 = pdd.非表示
                    pの.処理済 = pdd.処理済
                    pの.処理済_年月日 = pdd.処理済_年月日
                    pの.要回答 = pdd.要回答

                    pの.種類_11 = pdd.種類_11
                    pの.種類_12 = pdd.種類_12
                    pの.種類_13 = pdd.種類_13
                    pの.種類_14 = pdd.種類_14
                    pの.種類_15 = pdd.種類_15
                    pの.種類_16 = pdd.種類_16
                    pの.種類_17 = pdd.種類_17
                    pの.種類_21 = pdd.種類_21
                    pの.種類_22 = pdd.種類_22
                    pの.種類_31 = pdd.種類_31
                    pの.種類_32 = pdd.種類_32
                    pの.種類_33 = pdd.種類_33
                    pの.種類_51 = pdd.種類_51
                    pの.種類_52 = pdd.種類_52
                    pの.種類_71 = pdd.種類_71
                    pの.種類_72 = pdd.種類_72
                    pの.種類_73 = pdd.種類_73
                    ' Same conversion as in the complaint branch. The numbered name is later cut
                    ' with Mid or replaced with その他 in the branch that is not 老健/特養.
                    pの.苦情対象サービス種類 = c請求_基本.Getサービス種類名称(pdd.苦情対象サービス種類.ToInt(False), en.Getサービス種類名称_オプション.番号つき)


                    pの.連絡区分 = pdd.連絡区分
                    pの.問合せ_区分 = pdd.問合せ_区分
                    pの.問合せ_内容 = pdd.問合せ_内容

                    pの.受付_日付 = pdd.受付_日付
                    pの.受付_時刻 = pdd.受付_時刻

                    pの.受付_担当者ID = pdd.受付_担当者ID
                    pの.受付_担当者カナ = pdd.受付_担当者カナ
                    pの.受付_担当者名 = pdd.受付_担当者名

                    pの.本人_フリガナ = pdd.本人_フリガナ
                    pの.FK_利用者 = pdd.FK_利用者
                    pの.本人_氏名 = pdd.本人_氏名
                    pの.本人_性別 = pdd.本人_性別
                    pの.本人_TEL = pdd.本人_TEL
                    pの.本人_携帯 = pdd.本人_携帯
                    pの.本人_要介護度 = pdd.本人_要介護度
                    pの.本人_生年月日 = pdd.本人_生年月日

                    pの.本人_郵便番号 = pdd.本人_郵便番号
                    pの.本人_都道府県 = pdd.本人_都道府県
                    pの.本人_市区町村 = pdd.本人_市区町村
                    pの.本人_住所 = pdd.本人_住所

                    pの.申立者と同居 = pdd.申立者と同居

                    pの.相談者_フリガナ = pdd.相談者_フリガナ
                    pの.相談者_氏名 = pdd.相談者_氏名
                    pの.相談者_性別 = pdd.相談者_性別
                    pの.相談者_TEL = pdd.相談者_TEL
                    pの.相談者_携帯 = pdd.相談者_携帯
                    pの.相談者_本人との関係 = pdd.相談者_本人との関係

                    pの.相談者_郵便番号 = pdd.相談者_郵便番号
                    pの.相談者_都道府県 = pdd.相談者_都道府県
                    pの.相談者_市区町村 = pdd.相談者_市区町村
                    pの.相談者_住所 = pdd.相談者_住所
                End If

            Case "Z_日常業務_苦情処理"
                If TypeOf pd Is cデータ_苦情処理 Then
                    ' Copies the same set of fields as the inquiry branch in a slightly different
                    ' order. Only the four title strings differ between the two cases.
                    Dim pdd = CType(pd, cデータ_苦情処理)


                    pの.タイトル = "申立受付票"
                    pの.タイトル対象者 = "申立者情報"
                    pの.タイトル内容 = "申立内容"
                    pの.同居内容 = "申立者と同居"


                    pの.非表示 = pdd.非表示
                    pの.処理済 = pdd.処理済
                    pの.処理済_年月日 = pdd.処理済_年月日
                    pの.要回答 = pdd.要回答

                    pの.種類_11 = pdd.種類_11
                    pの.種類_12 = pdd.種類_12
                    pの.種類_13 = pdd.種類_13
                    pの.種類_14 = pdd.種類_14
                    pの.種類_15 = pdd.種類_15
                    pの.種類_16 = pdd.種類_16
                    pの.種類_17 = pdd.種類_17
                    pの.種類_21 = pdd.種類_21
                    pの.種類_22 = pdd.種類_22
                    pの.種類_31 = pdd.種類_31
                    pの.種類_32 = pdd.種類_32
                    pの.種類_33 = pdd.種類_33
                    pの.種類_51 = pdd.種類_51
                    pの.種類_52 = pdd.種類_52
                    pの.種類_71 = pdd.種類_71
                    pの.種類_72 = pdd.種類_72
                    pの.種類_73 = pdd.種類_73
                    pの.連絡区分 = pdd.連絡区分
                    pの.問合せ_区分 = pdd.問合せ_区分
                    pの.問合せ_内容 = pdd.問合せ_内容

                    pの.受付_日付 = pdd.受付_日付
                    pの.受付_時刻 = pdd.受付_時刻

                    pの.受付_担当者ID = pdd.受付_担当者ID
                    pの.受付_担当者カナ = pdd.受付_担当者カナ
                    pの.受付_担当者名 = pdd.受付_担当者名

                    pの.本人_フリガナ = pdd.本人_フリガナ
                    pの.FK_利用者 = pdd.FK_利用者
                    pの.本人_氏名 = pdd.本人_氏名
                    pの.本人_性別 = pdd.本人_性別
                    pの.本人_TEL = pdd.本人_TEL
                    pの.本人_携帯 = pdd.本人_携帯
                    pの.本人_要介護度 = pdd.本人_要介護度
                    pの.本人_生年月日 = pdd.本人_生年月日

                    pの.本人_郵便番号 = pdd.本人_郵便番号
                    pの.本人_都道府県 = pdd.本人_都道府県
                    pの.本人_市区町村 = pdd.本人_市区町村
                    pの.本人_住所 = pdd.本人_住所

                    pの.申立者と同居 = pdd.申立者と同居

                    pの.苦情対象サービス種類 = c請求_基本.Getサービス種類名称(pdd.苦情対象サービス種類.ToInt(False), en.Getサービス種類名称_オプション.番号つき)

                    pの.相談者_フリガナ = pdd.相談者_フリガナ
                    pの.相談者_氏名 = pdd.相談者_氏名
                    pの.相談者_性別 = pdd.相談者_性別
                    pの.相談者_TEL = pdd.相談者_TEL
                    pの.相談者_携帯 = pdd.相談者_携帯
                    pの.相談者_本人との関係 = pdd.相談者_本人との関係

                    pの.相談者_郵便番号 = pdd.相談者_郵便番号
                    pの.相談者_都道府県 = pdd.相談者_都道府県
                    pの.相談者_市区町村 = pdd.相談者_市区町村
                    pの.相談者_住所 = pdd.相談者_住所

                End If
        End Select

        Dim cell As c印刷_Cell
        Dim cellItem As New c印刷_Cell
        Dim cellBase As c印刷_Cell
        Dim cellBase2 As New c印刷_Cell
        Dim cellPrev As New c印刷_Cell
        Dim cells As New List(Of c印刷_Cell)
        Dim strBuf() As String
        ReDim strBuf(0)
        Dim pos As Integer
        ' Top coordinate of the first row. Every later row is placed by copying downward from an
        ' earlier cell, so this one value shifts the whole form.
        Dim 位置 As Integer = 100

        '■相談受付票（問い合わせ）
        cell = New c印刷_Cell : cells.Add(cell)
        ' Only this first cell is added to the list directly; every later cell is created through
        ' CellCopy with the same list passed in. It is a frameless 60-high title line spanning the
        ' printable width.
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .NoFrame = True
            .Text1 = "■" & pの.タイトル
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = pxl
            .top = 位置
            .height = 60
            .width = m印刷処理.PrintableSize.Width
        End With

        ' Copied downward from the title and turned into a framed 300×130 label cell. This `cell`
        ' variable acts as the left label column that later rows copy downward from.
        cell = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.下, 1)
        With cell
            .NoFrame = False
            .Fontsize = 10
            .Text1 = "受付日時"
            .height = 130
            .width = 300
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        ' A second cell at the same position, spanning the full printable width with FrameBold 5,
        ' draws the bold outline around the whole row.
        cellBase = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.同位置, 1)
        With cellBase
            .FrameBold = 5
            .width = m印刷処理.PrintableSize.Width
        End With

        ' A blank 920-wide framed cell to the right of the label holds the date and time. The date
        ' (400) and time (300) items inside it use 700 of that width.
        cellBase2 = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .Text1 = ""
            .width = 920
        End With

        '■受付日時
        cellItem = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.同位置, 1)
        With cellItem
            .NoFrame = True
            ' A null reception date prints a fixed placeholder with blank year, month, day and
            ' weekday, so the form can be filled in by hand.
            If IsNullDate(pの.受付_日付) Then
                .Text1 = "平成　　年　月　日（　）"
            Else
                .Text1 = fc.d日付関係.和暦YMD(pの.受付_日付, False) & fc.d日付関係.曜日_カッコつき1文字(pの.受付_日付)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 400
        End With
        cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.右, 1)
        With cellItem
            .Text1 = fc.d日付関係.時間HM(pの.受付_時刻, False)
            .width = 300
        End With

        '■受付担当
        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        ' Copied again to the right of the 920-wide cell, becoming the 200-wide 受付担当 label.
        With cellBase2
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "受付担当"
            .width = 200
        End With

        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = mCashManager.Get職員情報(pの.受付_担当者ID).氏名
            ' Width is the printable width minus the left edge that CellCopy gave this cell, so it
            ' stretches exactly to the right margin. This pattern recurs throughout.
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        cell = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.下, 1)
        With cell
            .Text1 = "連絡区分"
        End With
        ' Remembers the 連絡区分 label cell. `cell` is reassigned to the サービス種類 label in the next
        ' part, and the lower blocks must be placed below this row instead.
        cellPrev = cell

        cellBase = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.同位置, 1)
        With cellBase
            .FrameBold = 5
            .width = m印刷処理.PrintableSize.Width
        End With

        cellBase2 = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        Dim strBufDw() As String = {"電話", "来所", "その他"}
        ' Three frameless 150-wide boxes in a row: the first sits at the frame's own position,
        ' each later one to the right of the previous one.
        For I As Integer = 0 To 2
            If I = 0 Then
                cellItem = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.同位置, 1)
            Else
                cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.右, 1)
            End If
            With cellItem
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 150
                .Text1 = strBufDw(I)
                If strBufDw(I) = pの.連絡区分 Then
                    .Text1 = "■" & .Text1
                Else
                    .Text1 = "□" & .Text1
                End If
            End With
        Next


        ' 老健/特養 builds show three fixed check boxes driven by flags. Other builds print the single
        ' service-type name as text.
        If fc.Is老健版 Or fc.Is特養版 Then
            'サービス種類
            cell = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.右, 1)
            With cell
                ' Moves the label to 200 past the left edge of the last 連絡区分 box. That box is 150
                ' wide, so this leaves a 50 gap.
                .left = cellItem.left + 200
                .Text1 = "サービス種類"
            End With

            cellBase2 = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.右, 1)
            With cellBase2
                .width = m印刷処理.PrintableSize.Width - .left
            End With

            Dim strBufDw2() As String = {"通所", "ショート", "入所"}
            For I As Integer = 0 To 2
                If I = 0 Then
                    cellItem = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.同位置, 1)
                Else
                    cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.右, 1)
                End If
                With cellItem
                    .NoFrame = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 250
                    .Text1 = strBufDw2(I)
                    ' Each box maps to one flag: 0→種類_16, 1→種類_22, 2→種類_52. All three flags are
                    ' independent, so zero to three boxes can be ticked.
                    If (I = 0 And pの.種類_16) OrElse
                       (I = 1 And pの.種類_22) OrElse
                       (I = 2 And pの.種類_52) Then
                        .Text1 = "■" & .Text1
                    Else
                        .Text1 = "□" & .Text1
                    End If
                End With
            Next
        Else
            'サービス種類

            cell = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.右, 1)
            With cell
                .left = cellItem.left + 200
                .Text1 = "サービス種類"
            End With

            cell = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.右, 1)
            With cell
                .NoFrame = True
                ' Val reads the leading number of the name string. When that number is 9 the fixed
                ' text その他 is printed; otherwise Mid drops the first three characters of the
                ' numbered name.
                If Val(pの.苦情対象サービス種類) = 9 Then
                    .Text1 = "その他"
                Else
                    .Text1 = Mid(pの.苦情対象サービス種類, 4)
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With
        End If

        '＃下のセル群
        '■相談者
        cell = cell.CellCopy(cellPrev, cells, en.印刷セル_コピー方向.下, 1)
        ' Copied from cellPrev, so this 100×480 label column starts below the 連絡区分 row whichever
        ' branch ran above.
        With cell
            .width = 100
            .height = 480
        End With

        cellBase = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.同位置, 1)
        With cellBase
            .FrameBold = 5
        End With

        ' The bold frame is copied to the right of the label's bold frame and stretched to the
        ' margin, so each block has one outline for the label column and one for the content.
        cellBase = cellBase.CellCopy(cellBase, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase
            .width = m印刷処理.PrintableSize.Width - .left
        End With


        ' The title is split by MakeSentence with a width argument of 1. Each returned element
        ' goes into its own frameless 35-high cell, stacked downward from 150 below the block top,
        ' giving a vertical label.
        strBuf = m印刷処理.MakeSentence(pの.タイトル対象者, 1, vbCrLf, False)
        For pos = 0 To strBuf.Length - 1
            If pos = 0 Then
                cellItem = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.同位置, 1)
                cellItem.top += 150
            Else
                cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.下, 1)
            End If
            cellItem.height = 35
            cellItem.NoFrame = True
            cellItem.Text1 = strBuf(pos)
        Next


        'フリガナ
        cellBase2 = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.右, 1)
        ' A 200×280 label with two text lines. Its 280 height equals the 70-high kana cell plus
        ' the 210-high name cell beside it.
        With cellBase2
            .width = 200
            .height = 280
            .Text1 = "フリガナ"
            .Text2 = "氏名"
        End With

        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .Text1 = pの.相談者_フリガナ
            .height = 70
            .width = 770
        End With

        cellPrev = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.下, 1)
        With cellPrev
            .height = 210
            .Text1 = pの.相談者_氏名
            .Fontsize = 14
        End With

        ' Copied from the kana cell rather than from the name cell, so the gender column starts at
        ' the top of the block and spans the full 280.
        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .height = 280
            .width = 70
        End With
        ' Full-width spaces pad the gaps between 男 and 女. The column starts 45 down, and five rows
        ' of 35 fill 175 of the 280.
        strBuf = {"　", "男", "　", "女", "　"}
        For I As Integer = 0 To 4
            If I = 0 Then
                cellItem = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.同位置, 1)
                cellItem.top += 45
            Else
                cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.下, 1)
            End If
            With cellItem
                .height = 35
                .NoFrame = True
                .Text1 = strBuf(I)
                If .Text1 = Mid(pの.相談者_性別, 1, 1) Then
                    .WithCircle = 25
                End If
            End With
        Next

        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .width = 100
        End With
        strBuf = {"本", "人", "と", "の", "関", "係"}
        For I As Integer = 0 To 5
            If I = 0 Then
                cellItem = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.同位置, 1)
                cellItem.top += 40
            Else
                cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.下, 1)
            End If
            With cellItem
                .height = 35
                .NoFrame = True
                .Text1 = strBuf(I)
            End With
        Next
        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .Fontsize = 14
            .Text1 = pの.相談者_本人との関係
            .width = m印刷処理.PrintableSize.Width - .left
        End With


        '■連絡先

        cellBase2 = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.右, 1)
        ' Placed to the right of the block label, then pushed 280 down below the name row. Its 200
        ' height brings the total to 480, the block label's height.
        With cellBase2
            .top += 280
            .height = 200
            .width = 200
            .Text1 = "住所"
        End With

        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .width = 840
        End With

        ' The vbCrLf puts the postal code on its own line before the address. ReDim Preserve to
        ' index 4 pads short results and cuts long ones, and the loop prints elements 1 to 4 only:
        ' four lines of 50 that fill the 200-high cell.
        Dim TstrBuf() As String = {"〒", pの.相談者_郵便番号, vbCrLf, pの.相談者_都道府県, pの.相談者_市区町村, pの.相談者_住所}
        strBuf = m印刷処理.MakeSentence(String.Concat(TstrBuf), 25, vbCrLf, False)
        ReDim Preserve strBuf(4)
        For I As Integer = 1 To 4
            If I = 1 Then
                cellItem = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.同位置, 1)
            Else
                cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.下, 1)
            End If
            cellItem.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            cellItem.height = 50
            cellItem.NoFrame = True
            cellItem.Text1 = strBuf(I)
        Next

        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .width = 100
        End With


        strBuf = {"連", "絡", "先"}
        For I As Integer = 0 To 2
            If I = 0 Then
                cellItem = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.同位置, 1)
                cellItem.top += 40
            Else
                cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.下, 1)
            End If
            With cellItem
                .height = 35
                .NoFrame = True
                .Text1 = strBuf(I)
            End With
        Next

        ' Phone and mobile print as two text lines in one cell, each with its bracketed prefix
        ' even when the number is empty.
        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .Fontsize = 12
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "（電話）" & pの.相談者_TEL
            .Text2 = "（携帯）" & pの.相談者_携帯
            .width = m印刷処理.PrintableSize.Width - .left
        End With


        '■本人
        cell = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.下, 1)
        ' The person block is 580 high: 280 for the name row, 200 for the address row and 100 for
        ' the care-level row.
        With cell
            .width = 100
            .height = 580
        End With

        cellBase = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.同位置, 1)
        With cellBase
            .FrameBold = 5
        End With

        cellBase = cellBase.CellCopy(cellBase, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        strBuf = {"本", "人", "情", "報"}
        For I As Integer = 0 To 3
            If I = 0 Then
                cellItem = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.同位置, 1)
                cellItem.top += 200
            Else
                cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.下, 1)
            End If
            With cellItem
                .height = 35
                .NoFrame = True
                .Text1 = strBuf(I)
            End With
        Next

        '■本人
        cellBase2 = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.右, 1)
        ' Same layout as the 相談者 name row. Here it is filled from the 本人 fields, and a birth-date
        ' column takes the place of the relationship column.
        With cellBase2
            .width = 200
            .height = 280
            .Text1 = "フリガナ"
            .Text2 = "氏名"
        End With

        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .Text1 = pの.本人_フリガナ
            .height = 70
            .width = 770
        End With

        cellPrev = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.下, 1)
        With cellPrev
            .height = 210
            .Text1 = pの.本人_氏名
            .Fontsize = 14
        End With

        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .height = 280
            .width = 70
        End With

        strBuf = {"　", "男", "　", "女", "　"}
        For I As Integer = 0 To 4
            If I = 0 Then
                cellItem = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.同位置, 1)
                cellItem.top += 45
            Else
                cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.下, 1)
            End If
            With cellItem
                .height = 35
                .NoFrame = True
                .Text1 = strBuf(I)
                If .Text1 = Mid(pの.本人_性別, 1, 1) Then
                    .WithCircle = 25
                End If
            End With
        Next

        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .width = 100
        End With
        strBuf = {"生", "年", "月", "日"}
        For I As Integer = 0 To 3
            If I = 0 Then
                cellItem = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.同位置, 1)
                cellItem.top += 80
            Else
                cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.下, 1)
            End If
            With cellItem
                .height = 35
                .NoFrame = True
                .Text1 = strBuf(I)
            End With
        Next
        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .Fontsize = 14
            ' A null birth date leaves the cell empty rather than printing a placeholder.
            If IsNullDate(pの.本人_生年月日) Then
                .Text1 = ""
            Else
                .Text1 = fc.d日付関係.和暦YMD(pの.本人_生年月日, False)
            End If
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        '■連絡先

        cellBase2 = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.右, 1)
        ' Same 280-down offset as the 相談者 address row, inside the taller 580 block.
        With cellBase2
            .top += 280
            .height = 200
            .width = 200
            .Text1 = "住所"
        End With

        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .width = 840
        End With


        Dim Bまや As String = ""
        ' Bまや holds the per-branch cohabitation wording only when the flag is set. Otherwise the
        ' postal line ends with the two spaces alone.
        If pの.申立者と同居 Then
            Bまや = pの.同居内容
        End If

        TstrBuf = {"〒", pの.本人_郵便番号, "  ", Bまや, vbCrLf, pの.本人_都道府県, pの.本人_市区町村, pの.本人_住所}
        strBuf = m印刷処理.MakeSentence(String.Concat(TstrBuf), 25, vbCrLf, False)
        ReDim Preserve strBuf(4)
        For I As Integer = 1 To 4
            If I = 1 Then
                cellItem = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.同位置, 1)
            Else
                cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.下, 1)
            End If
            cellItem.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            cellItem.height = 50
            cellItem.NoFrame = True
            cellItem.Text1 = strBuf(I)
        Next

        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .width = 100
        End With


        strBuf = {"連", "絡", "先"}
        For I As Integer = 0 To 2
            If I = 0 Then
                cellItem = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.同位置, 1)
                cellItem.top += 40
            Else
                cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.下, 1)
            End If
            With cellItem
                .height = 35
                .NoFrame = True
                .Text1 = strBuf(I)
            End With
        Next

        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .Fontsize = 12
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "（電話）" & pの.本人_TEL
            .Text2 = "（携帯）" & pの.本人_携帯
            .width = m印刷処理.PrintableSize.Width - .left
        End With


        '■要介護度

        cellBase2 = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.右, 1)
        ' Offset 480 places this row under the 280 name row and the 200 address row. Its 100
        ' height completes the 580 block.
        With cellBase2
            .top += 480
            .height = 100
            .width = 200
            .Text1 = "要介護度"
        End With

        cellBase2 = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        cellItem = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.同位置, 1)
        With cellItem
            .NoFrame = True
            .Text1 = "要支援"
            .width = 150
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.右, 1)
        With cellItem
            ' Exact match only. A value of 要支援１ circles this cell, while a different spelling or
            ' half-width digit circles nothing.
            If pの.本人_要介護度 = "要支援１" Then .WithCircle = 25
            .Text1 = "１"
            .width = 40
        End With

        cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.右, 1)
        With cellItem
            .Text1 = "・"
        End With

        cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.右, 1)
        With cellItem
            If pの.本人_要介護度 = "要支援２" Then .WithCircle = 25
            .Text1 = "２"
        End With

        cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.右, 1)
        With cellItem

            .Text1 = "要介護"
            .width = 150
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        ' Digits and separators alternate, nine cells of 40 each. Only the digit cells can form a
        ' 要介護N string that appears in the care-level text.
        strBuf = {"１", "・", "２", "・", "３", "・", "４", "・", "５"}

        For I As Integer = 0 To 8
            cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.右, 1)
            With cellItem
                .Text1 = strBuf(I)
                ' InStr finds a substring, so a value of 要介護３ circles the ３ cell; a separator
                ' would need 要介護・ in the value to be circled.
                If InStr(pの.本人_要介護度, "要介護" & .Text1) > 0 Then .WithCircle = 25
                .width = 40
            End With
        Next


        '■区分
        cell = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.下, 1)
        ' An 80-high row whose right cell prints 問合せ_区分 as plain text up to the margin.
        With cell
            .Text1 = "区分"
            .height = 80
        End With
        cellBase = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase
            .Text1 = pの.問合せ_区分
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        '■問合せ内容
        cell = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.下, 1)
        ' A 700-high block: the label on the left uses the branch's タイトル内容 stacked vertically, as
        ' in the 相談者 block.
        With cell
            .height = 700
        End With

        cellBase = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.同位置, 1)
        With cellBase
            .FrameBold = 5
        End With

        cellBase = cellBase.CellCopy(cellBase, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        strBuf = m印刷処理.MakeSentence(pの.タイトル内容, 1, vbCrLf, False)
        For pos = 0 To strBuf.Length - 1
            If pos = 0 Then
                cellItem = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.同位置, 1)
                cellItem.top += 200
            Else
                cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.下, 1)
            End If
            cellItem.height = 35
            cellItem.NoFrame = True
            cellItem.Text1 = strBuf(pos)
        Next


        cellBase2 = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .width = m印刷処理.PrintableSize.Width - .left
        End With
        ' The content is split with a width argument of 29 and fixed to 15 elements. Elements 1 to
        ' 14 print as 50-high lines, 700 in total to match the block; any text beyond that is not
        ' printed.
        strBuf = m印刷処理.MakeSentence(pの.問合せ_内容, 29, vbCrLf, False)
        ReDim Preserve strBuf(14)

        For I As Integer = 1 To 14
            If I = 1 Then
                cellItem = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.同位置, 1)
            Else
                cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.下, 1)
            End If
            With cellItem
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 50
                .NoFrame = True
                .Text1 = strBuf(I)
            End With
        Next


        '■対応
        cell = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.下, 1)
        ' A 320-high block left mostly blank below the two check items, presumably for handwritten
        ' notes.
        With cell
            .height = 320
        End With

        cellBase = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.同位置, 1)
        With cellBase
            .FrameBold = 5
        End With

        cellBase = cellBase.CellCopy(cellBase, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase
            .width = m印刷処理.PrintableSize.Width - .left
        End With

        ' The full-width space in the middle spreads the two characters over three 35-high rows.
        strBuf = {"対", "　", "応"}

        For I As Integer = 0 To strBuf.Length - 1
            If I = 0 Then
                cellItem = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.同位置, 1)
                cellItem.top += 100
            Else
                cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.下, 1)
            End If
            With cellItem
                .height = 35
                .NoFrame = True
                .Text1 = strBuf(I)
            End With
        Next

        cellBase2 = cell.CellCopy(cell, cells, en.印刷セル_コピー方向.右, 1)
        With cellBase2
            .width = m印刷処理.PrintableSize.Width - .left
        End With
        cellItem = cellBase2.CellCopy(cellBase2, cells, en.印刷セル_コピー方向.同位置, 1)
        With cellItem
            .height = 60

            .NoFrame = True
            .Text1 = "要回答"
            .width = 200
            If pの.要回答 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With
        ' Defaults to empty brackets. The date is filled in whenever 処理済_年月日 is not null,
        ' independent of the 処理済 flag.
        Dim 年月日 As String = "（　　　　　　　　）"
        If mAdo.isNullDate(pの.処理済_年月日) = False Then
            年月日 = String.Format("（{0}）", fc.d日付関係.和暦YMD(pの.処理済_年月日, False))
        End If

        cellItem = cellItem.CellCopy(cellItem, cells, en.印刷セル_コピー方向.右, 1)
        With cellItem
            .Text1 = "処理済み"
            .width = 200
            If pの.処理済 Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .Text1 &= 年月日
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        ' The whole cell list becomes one page. Each call appends one more entry, and PrintData
        ' clears the list beforehand.
        m印刷処理.PrintDataListOfList.Add(cells)
    End Sub

    ''' <summary>
    ''' Flat holder that both source record types are copied into, so the layout code reads one
    ''' shape. Besides the copied fields it carries four wording strings (タイトル, タイトル対象者, タイトル内容,
    ''' 同居内容), which each branch sets to its own text.
    ''' </summary>
    Public Class c印刷用_苦情_問い合わせ
        Public タイトル As String
        Public タイトル対象者 As String
        Public タイトル内容 As String

        Public 同居内容 As String

        Public 非表示 As Boolean
        Public 処理済 As Boolean
        Public 処理済_年月日 As Date
        Public 要回答 As Boolean

        Public 種類_11 As Boolean
        Public 種類_12 As Boolean
        Public 種類_13 As Boolean
        Public 種類_14 As Boolean
        Public 種類_15 As Boolean
        Public 種類_16 As Boolean
        Public 種類_17 As Boolean
        Public 種類_21 As Boolean
        Public 種類_22 As Boolean
        Public 種類_31 As Boolean
        Public 種類_32 As Boolean
        Public 種類_33 As Boolean
        Public 種類_51 As Boolean
        Public 種類_52 As Boolean
        Public 種類_71 As Boolean
        Public 種類_72 As Boolean
        Public 種類_73 As Boolean
        Public 苦情対象サービス種類 As String

        Public 連絡区分 As String
        Public 問合せ_区分 As String
        Public 問合せ_内容 As String

        Public 受付_日付 As Date
        Public 受付_時刻 As Date

        Public 受付_担当者ID As String
        Public 受付_担当者カナ As String
        Public 受付_担当者名 As String


        Public 本人_フリガナ As String
        Public FK_利用者 As String
        Public 本人_氏名 As String
        Public 本人_性別 As String
        Public 本人_TEL As String
        Public 本人_携帯 As String
        Public 本人_要介護度 As String
        Public 本人_生年月日 As Date

        Public 本人_郵便番号 As String
        Public 本人_都道府県 As String
        Public 本人_市区町村 As String
        Public 本人_住所 As String
        Public 申立者と同居 As Boolean

        Public 相談者_フリガナ As String
        Public 相談者_氏名 As String
        Public 相談者_性別 As String
        Public 相談者_TEL As String
        Public 相談者_携帯 As String
        Public 相談者_本人との関係 As String

        Public 相談者_郵便番号 As String
        Public 相談者_都道府県 As String
        Public 相談者_市区町村 As String
        Public 相談者_住所 As String



    End Class

End Class

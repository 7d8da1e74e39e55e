''' <summary>
''' Holds one assessment face-sheet record as public fields (intake date and trigger, the person,
''' the emergency contact and the consultant, certification and handbook status, and daily-life
''' independence ratings) and turns it into positioned print cells. Createデータインスタンス and the
''' parameterless constructor bind a blank record to its table, and SetParamaterTo関連データAt新規作成時
''' copies the user key, name and registration sequence from the parent 基準 record when a new sheet
''' is started. Printガイドライン appends every cell for the page to pdList, using absolute coordinates
''' whose outer frame runs from x 0 to 1770. It finishes by adding that list to
''' m印刷処理.PrintDataListOfList. Later sections anchor on cells saved from earlier ones (cell障害福祉,
''' cell日常生活, wordRight2), so the order of the print steps matters.
''' </summary>
Public Class cデータ_ガイドライン01_フェースシート
    Inherits Abstractデータ_アセスメント_ガイドライン
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' These three parts are printed after "〒" together with 連絡先_住所 on one line, and the whole
    ''' string is cut to its first 39 characters.
    ''' </summary>
    Public 連絡先住所_郵便番号 As String
    Public 連絡先住所_都道府県 As String
    Public 連絡先住所_市区町村 As String
    ''' <summary>
    ''' Printed like the contact address, but the joined string is cut to 37 characters instead of
    ''' 39.
    ''' </summary>
    Public 相談者住所_郵便番号 As String
    Public 相談者住所_都道府県 As String
    Public 相談者住所_市区町村 As String
    ''' <summary>
    ''' The prefecture and city are joined with 本人_住所1 and 本人_住所2, then split by m印刷処理.MakeSentence.
    ''' Only the first two resulting lines are printed, and anything further is dropped.
    ''' </summary>
    Public 本人住所_都道府県 As String
    Public 本人住所_市区町村 As String
    ''' <summary>
    ''' Printed in wareki form at the top of the sheet. When mAdo.isNullDate treats it as empty, a
    ''' blank "年 月 日" placeholder is printed instead.
    ''' </summary>
    Public 受付日 As Date
    ''' <summary>
    ''' An exact match on "訪問", "来所" or "電話" circles that label. Any other non-empty value circles
    ''' その他, and an empty string circles nothing.
    ''' </summary>
    Public 契機 As String
    ''' <summary>
    ''' Only the first five characters appear inside the parentheses after その他. Left returns the
    ''' whole string when it is shorter than five characters.
    ''' </summary>
    Public 契機_その他 As String
    ''' <summary>
    ''' Serves as the reference date for all three printed ages, so ages are as of the assessment
    ''' and not as of printing. It is also printed at the bottom right of the sheet.
    ''' </summary>
    Public アセスメント実施日 As Date
    Public 本人_姓_カナ As String
    Public 本人_姓 As String
    Public 本人_名_カナ As String
    Public 本人_名 As String
    ''' <summary>
    ''' Only the exact strings "男性" and "女性" circle 男 or 女, and any other value leaves both
    ''' unmarked. 連絡先_性別 and 相談者_性別 follow the same rule.
    ''' </summary>
    Public 本人_性別 As String
    ''' <summary>
    ''' Drives the M/T/S era circles through InStr on its wareki string. It also drives the 生れ text
    ''' and the age.
    ''' </summary>
    Public 本人_生年月日 As Date
    Public 本人_郵便番号 As String
    Public 本人_住所1 As String
    Public 本人_住所2 As String
    Public 本人_TEL As String
    ''' <summary>
    ''' Printed as the first 8 characters inside parentheses. When empty, 8 spaces keep the
    ''' parentheses open so the field can be written by hand. 相談者_本人との続柄 is handled the same way.
    ''' </summary>
    Public 連絡先_本人との続柄 As String
    Public 連絡先_氏名 As String
    Public 連絡先_性別 As String
    Public 連絡先_生年月日 As Date
    Public 連絡先_住所 As String
    Public 連絡先_TEL As String
    Public 相談者_本人との続柄 As String
    Public 相談者_氏名 As String
    Public 相談者_性別 As String
    Public 相談者_生年月日 As Date
    Public 相談者_住所 As String
    Public 相談者_TEL As String
    ''' <summary>
    ''' Split by MakeSentence, and only the first two lines are printed, at top 710.
    ''' </summary>
    Public 相談経路 As String
    Public 居宅サービス計画受付日 As Date
    Public 支援費制度_有無 As String
    ''' <summary>
    ''' Printed after "障害程度区分→". An empty value prints 20 spaces between the parentheses.
    ''' </summary>
    Public 障害程度区分 As String
    ''' <summary>
    ''' Together with これまでの生活の経緯, split into lines that are read from index 1 to 20. After ReDim
    ''' Preserve to 20, any later lines are dropped, and missing lines stay Nothing and print as
    ''' blank rows.
    ''' </summary>
    Public 相談内容 As String
    Public これまでの生活の経緯 As String
    ''' <summary>
    ''' Resolved to a staff name through mCashManager.Get職員情報 only at print time; the ID itself is
    ''' never printed.
    ''' </summary>
    Public 相談受付者_担当者ID As String
    Public 高額介護 As String
    Public 要介護認定_済 As String
    Public 要介護認定_未 As String
    Public 要介護認定_見込み As String
    ''' <summary>
    ''' "済" routes 要介護認定_区分 to the 済 row and "未" routes it to the 未（見込み） row. Any other value,
    ''' including empty, circles nothing on either row.
    ''' </summary>
    Public 要介護認定 As String
    ''' <summary>
    ''' Compared exactly against "非該当", "要支援１", "要支援２" and "要介護１" to "要介護５", all with full-width
    ''' digits. For example, "要介護3" with an ASCII 3 circles nothing.
    ''' </summary>
    Public 要介護認定_区分 As String
    Public 要介護認定_認定日 As Date
    ''' <summary>
    ''' Each 有無 field is tested separately with InStr for "有" and for "無". "有" ticks only ■有, an
    ''' empty value ticks neither box, and a value containing both characters ticks both. The 療育,
    ''' 保健福祉, 障害福祉受給者証 and 自立支援受給者証 fields follow the same rule.
    ''' </summary>
    Public 身障手帳_有無 As String
    ''' <summary>
    ''' Printed as year and month only, through 和暦YM, in the 交付日 column.
    ''' </summary>
    Public 身障手帳_年月日 As Date
    Public 身障手帳_種 As String
    Public 身障手帳_等級 As String
    Public 身障手帳_障害名等 As String
    Public 療育手帳_有無 As String
    Public 療育手帳_交付年月日 As Date
    Public 療育手帳_等級 As String
    ''' <summary>
    ''' The first 15 characters go on the first text line and characters 16 to 45 on the second.
    ''' Anything longer is not printed. 保健福祉手帳 is split the same way.
    ''' </summary>
    Public 療育手帳 As String
    Public 保健福祉手帳_有無 As String
    Public 保健福祉手帳_交付年月日 As Date
    Public 保健福祉手帳_等級 As String
    Public 保健福祉手帳 As String
    ''' <summary>
    ''' Stored as a code string: "1" circles 自立, and "2" to "9" circle J1, j2, A1, A2, B1, B2, C1
    ''' and C2 in that order. For example, "4" circles A1.
    ''' </summary>
    Public 日常生活_寝たきり As String
    Public 日常生活_寝たきり_年月日 As Date
    ''' <summary>
    ''' "1" circles 自立, and "2" to "8" circle Ⅰ, Ⅱa, Ⅱb, Ⅲa, Ⅲb, Ⅳ and M. For example, "8" circles
    ''' M.
    ''' </summary>
    Public 日常生活_痴呆 As String
    Public 日常生活_痴呆_年月日 As Date
    Public 障害福祉受給者証_有無 As String
    Public 自立支援受給者証_有無 As String
    Public 寝たきり_判定者_氏名 As String
    Public 寝たきり_判定者_機関名 As String
    Public 認知症_判定者_氏名 As String
    Public 認知症_判定者_機関名 As String
    ''' <summary>
    ''' Read through Val. "1" to "4" tick the matching 第n段階 box, and any other value, including
    ''' empty (Val gives 0), ticks none.
    ''' </summary>
    Public 高額介護サービス費_段階 As String

    Public 複写フラグ As Boolean
    '============================================
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        ' Returns a fresh blank record built by the parameterless constructor, so it carries the
        ' face-sheet table name. No field values are copied from Me.
        Return New cデータ_ガイドライン01_フェースシート

    End Function

    ''' <summary>
    ''' ParentData must be a cデータ_ガイドライン00_基準, otherwise DirectCast throws InvalidCastException. If
    ''' it is Nothing, the first member access throws. Copying the three identifying fields ties the
    ''' new sheet to the same user and registration sequence as its parent.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        With DirectCast(ParentData, cデータ_ガイドライン00_基準)
            Me.FK_利用者 = .FK_利用者
            Me.氏名 = .氏名
            Me.登録seq番号 = .登録seq番号
        End With
    End Sub

    ''' <summary>
    ''' Me.GetType gives the runtime type, so an instance of a derived class reports that derived
    ''' type.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    '============================================

    Public Sub New()
        ' Chains to the two-argument constructor with no item list and the fixed face-sheet table
        ' name.
        Me.New(Nothing, "T_アセスメント_ガイドライン01_フェイスシート")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    ''' <summary>
    ''' Lays out the whole page by appending c印刷_Cell objects to pdList, mostly at fixed coordinates
    ''' with the frame spanning x 0 to 1770. Label cells take grayColor as background. The finished
    ''' list is registered with m印刷処理.PrintDataListOfList at the end, so calling this twice with the
    ''' same list registers it twice.
    ''' </summary>
    Public Overrides Sub Printガイドライン(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Short, ByVal grayColor As System.Drawing.Color, ByVal arg基準データ As cデータ_ガイドライン00_基準, ByVal argデータ_認定調査 As cデータ_利用者情報_認定調査票)
        ' i, j and k double as loop counters and as saved row tops in later sections. x, y and n
        ' capture the 相談内容 box geometry that the dotted lines reuse.
        Dim i, j, k, n, x, y As Integer
        Dim wk_left, wk_top As Integer
        Dim rightCell(,) As String
        Dim K1, WORK As String
        Dim wkCell As c印刷_Cell
        Dim wordRight, wordRight2 As c印刷_Cell
        Dim cell障害福祉, cell日常生活 As c印刷_Cell
        Dim temp高額() As String
        ' Starts as a one-element array. Each use below replaces it with MakeSentence output and
        ' then resizes it.
        Dim wkSENTENCE() As String = New String(0) {}
        Dim dt判定日 As Date

        'フェイスジート
        wkCell = New c印刷_Cell
        ' The black box (x 0 to 150) and the white "1" cell starting at x 100 overlap, so the
        ' number shows as white text on the black block.
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = False
            .BackColor = Color.Black
            .left = 0
            .top = 0
            .height = 50
            .width = 150
        End With

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .Text1 = "1"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .FontColor = Color.White
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 100
            .top = 0
            .height = 50
            .width = 150
        End With

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .Text1 = "フェースシート"
            ' With height 0 and bottom alignment, the title rests on the y 48 line right of the
            ' black block.
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 150
            .top = 48
            .height = 0
            .width = printWidth
        End With

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            ' A null date prints a blank placeholder so the date can be written in by hand.
            If mAdo.isNullDate(受付日) Then
                .Text1 = "　　年　月　日"
            Else
                .Text1 = fc.d日付関係.和暦YMD(受付日, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 60 : .top = 150 : .height = 50 : .width = 110
        End With

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .Text1 = "受付"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 385 : .top = 150 : .height = 50 : .width = 110
        End With

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' A short vertical divider at x 500, from y 120 to 200, separates the 受付 date from the
            ' trigger options.
            .AttrLine = True : .FrameBold = 1 : .left = 500 : .width = 0 : .top = 120 : .height = 80
        End With


        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = True : .Text1 = "訪問" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 510 : .top = 150 : .height = 50 : .width = 120
            ' Both branches assign WithCircle, so whether the option is circled never depends on
            ' the cell it is copied from. The same pattern recurs for every circled option below.
            If 契機 = "訪問" Then .WithCircle = 25 Else .WithCircle = 0
        End With

        ' Each option label is copied rightward from the previous one and given its own text and
        ' circle test.
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        wkCell.Text1 = "来所"
        If 契機 = "来所" Then wkCell.WithCircle = 25 Else wkCell.WithCircle = 0
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        wkCell.Text1 = "電話"
        If 契機 = "電話" Then wkCell.WithCircle = 25 Else wkCell.WithCircle = 0

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        wkCell.Text1 = " その他"
        ' Circles その他 only when 契機 is non-empty and is none of the three named triggers. For
        ' example, "紹介" circles その他.
        If 契機 = "来所" Or 契機 = "電話" Or 契機 = "訪問" Or 契機 = "" Then
            wkCell.WithCircle = 0
        Else
            wkCell.WithCircle = 25
        End If
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        ' Gets a wider cell (340) because it holds the free-text trigger detail.
        wkCell.Text1 = "（" & Left(契機_その他, 5) & "）"
        wkCell.width = 340

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        wkCell.Text1 = "相談受付者" : wkCell.width = 205 : wkCell.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            ' The staff name is looked up by 相談受付者_担当者ID. The cell is nudged down to top 153 and
            ' set in regular 9-point type to fit beside its bold label.
            .Text1 = mCashManager.Get職員情報(相談受付者_担当者ID).氏名

            .width = 270
            .top = 153
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .FontName = "ＭＳ ゴシック"
            .FontBold = False
            .Fontsize = 9
        End With
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = True : .Text1 = "・" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            ' Separator dots placed at x 567, 690 and 806, between the trigger labels.
            .left = 567 : .top = 150 : .height = 50 : .width = 130
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1) : wkCell.Text1 = "・" : wkCell.left = 690 : wkCell.NoFrame = True

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1) : wkCell.Text1 = "・" : wkCell.left = 806 : wkCell.NoFrame = True

        '-------------------------------------------
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' Full-width rule at y 200, closing the header band above the person block.
            .AttrLine = True : .FrameBold = 1 : .left = 0 : .width = 1770 : .top = 200 : .height = 0
        End With

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' Left label column starts at y 220. Its heights of 120, 100, 120, 120, 100 and 80
            ' total 640, which matches the 220 to 860 span of the right border drawn later.
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = True : .Text1 = "本人氏名" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = 0 : .top = 220 : .height = 120 : .width = 280
            .BackColor = grayColor
        End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "住　　所" : wkCell.height = 100
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "緊急連絡先" : wkCell.height = 120
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "相　談　者" : wkCell.height = 120
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "相談経路" : wkCell.Text2 = "(紹介者)" : wkCell.height = 100
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "居宅サービス計画" : wkCell.Text2 = " 作成依頼の届出" : wkCell.height = 80 : wkCell.Fontsize = 8
        '-------------------------------------------

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' The kana surname and given name are separated by four full-width spaces. The kanji
            ' name goes on the next line.
            .FontName = "ＭＳ ゴシック" : .Fontsize = 7 : .FontBold = False : .Text1 = 本人_姓_カナ + "　　　　" + 本人_名_カナ : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 300 : .top = 220 : .height = 50
        End With
        ' The printed kanji name comes from mCashManager.Get利用者情報 for FK_利用者, not from the 氏名
        ' field.
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = mCashManager.Get利用者情報(Me.FK_利用者).simei : wkCell.Fontsize = 14 : wkCell.FontBold = True

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .AttrLine = True : .FrameBold = 1 : .left = 0 : .width = 1770 : .top = 220 : .height = 0
        End With

        ' The copied rule is moved to y 340, where it underlines the name row above the address.
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = 340 '住所下線

        '性別と生年月日
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' A blank 500-wide spacer cell that the sex options are copied rightward from.
            .FontName = "ＭＳ ゴシック" : .Fontsize = 7 : .FontBold = True : .Text1 = "" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 330 : .top = 220 : .height = 120 : .width = 500
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "男" : .width = 65 : .NoFrame = True : .FontBold = False : .FontName = "ＭＳ ゴシック"
            ' 本人_性別 must equal "男性" exactly to circle 男.
            If 本人_性別 = "男性" Then .WithCircle = 20 Else .WithCircle = 0
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell : .Text1 = "・" : .width = 1 : .NoFrame = True : .FontBold = False : .FontName = "ＭＳ ゴシック" : End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "女" : .width = 65 : .NoFrame = True : .FontBold = False : .FontName = "ＭＳ ゴシック"
            If 本人_性別 = "女性" Then .WithCircle = 20 Else .WithCircle = 0
        End With

        ' A 50-wide blank gap between the sex options and the 年齢 label.
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1) : wkCell.width = 50

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        ' left is set explicitly to 980, so the label's position does not depend on the widths of
        ' the cells before it.
        With wkCell : .Text1 = "年齢" : .left = 980 : .width = 150 : .NoFrame = False : .Fontsize = 9 : .FontBold = True : .FontName = "ＭＳ ゴシック" : .BackColor = grayColor : End With

        '生年月日
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        ' Three 40-high cells at x 1130 stack M, T and S between y 220 and 340. The circle comes
        ' from InStr finding 明治, 大正 or 昭和 in the wareki birth date, so a birth in any other era
        ' circles none of them.
        With wkCell : .Text1 = "M" : .left = 1130 : .width = 80 : .height = 40 : .NoFrame = True : .FontBold = True : .FontName = "ＭＳ ゴシック" : .BackColor = Color.White
            If InStr(fc.d日付関係.和暦YMD(本人_生年月日, False), "明治") > 0 Then
                .WithCircle = 14
            Else
                .WithCircle = 0
            End If
        End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1)
        With wkCell : .Text1 = "T" : .width = 80 : .height = 40 : .NoFrame = True : .FontBold = True : .FontName = "ＭＳ ゴシック"
            If InStr(fc.d日付関係.和暦YMD(本人_生年月日, False), "大正") > 0 Then
                .WithCircle = 14
            Else
                .WithCircle = 0
            End If
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1)
        With wkCell : .Text1 = "S" : .width = 80 : .height = 40 : .NoFrame = True : .FontBold = True : .FontName = "ＭＳ ゴシック"
            If InStr(fc.d日付関係.和暦YMD(本人_生年月日, False), "昭和") > 0 Then
                .WithCircle = 14
            Else
                .WithCircle = 0
            End If
        End With

        '性別と生年月日上罫線
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' A vertical line at x 1130 and horizontal lines at y 220 and 340 frame the era
            ' column.
            .AttrLine = True : .FrameBold = 1 : .left = 1130 : .width = 0 : .top = 220 : .height = 120
        End With

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .AttrLine = True : .FrameBold = 1 : .left = 1130 : .width = 90 : .top = 220 : .height = 0
        End With

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .AttrLine = True : .FrameBold = 1 : .left = 1130 : .width = 90 : .top = 340 : .height = 0
        End With

        '生れ
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = True
            If mAdo.isNullDate(本人_生年月日) Then
                ' A null birth date leaves ten spaces before 生れ for handwriting.
                .Text1 = Space(10) & "生れ"
            Else
                ' Mid from position 3 drops the first two characters of the wareki string. If it
                ' begins with the era name, as the InStr checks look for, that name is already
                ' shown by the circled letter.
                .Text1 = Mid(fc.d日付関係.和暦YMD(本人_生年月日, False), 3) & "生れ"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 1160 : .top = 220 : .height = 120 : .width = 567
        End With
        '年齢
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
            If mAdo.isNullDate(本人_生年月日) Then
                .Text1 = " (" & Space(2) & "歳)"
            Else
                ' The age is computed by 年齢 from the birth date to アセスメント実施日. A null birth date
                ' prints two blank spaces instead.
                .Text1 = " (" & fc.d日付関係.年齢(本人_生年月日, アセスメント実施日) & "歳)"
            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 1615 : .top = 220 : .height = 120 : .width = 200
        End With

        '郵便番号
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
            ' "〒" is printed even when the postal code is empty.
            .Text1 = "〒" & 本人_郵便番号
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .NoFrame = True
            .left = 300 : .top = 320 : .height = 100 : .width = 180
        End With

        '住所
        wkSENTENCE = m印刷処理.MakeSentence(本人住所_都道府県 & 本人住所_市区町村 & 本人_住所1 & 本人_住所2, 25, vbCrLf, False)
        ReDim Preserve wkSENTENCE(2)
        ' The two address lines are printed at 11 points, moved to top 345 and widened to 910.
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1) : wkCell.Text1 = wkSENTENCE(1) : wkCell.Text2 = wkSENTENCE(2)
        wkCell.Fontsize = 11
        wkCell.top = 345
        wkCell.width = 910
        '電話
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1) : wkCell.Text1 = "  電話" & 本人_TEL : wkCell.Fontsize = 10 : wkCell.top = 350

        '緊急連絡先     ----------------------------------------------
        '氏名
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False : .Text1 = "氏名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .NoFrame = True
            ' The emergency contact block starts at y 440, with the small 氏名 and 住所 captions at x
            ' 290 and the values further right.
            .left = 290 : .top = 440 : .height = 60 : .width = 100
        End With
        '住所
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "住所"
        '郵便番号
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            ' Postal code, a space, prefecture, city and street are joined, and the result is cut
            ' to 39 characters. For example, a 45-character combined string loses its last 6
            ' characters.
            .Text1 = Left("〒" & 連絡先住所_郵便番号 & " " & 連絡先住所_都道府県 & 連絡先住所_市区町村 & 連絡先_住所, 39)
            .Fontsize = 10
        End With

        '氏名
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' The contact name at x 390 sits beside the 氏名 caption, in a 490-wide cell.
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False : .Text1 = 連絡先_氏名
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .NoFrame = True
            .left = 390 : .top = 440 : .height = 60 : .width = 490
        End With

        '性別

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "男" : .Fontsize = 8 : .width = 65
            ' The contact's sex options are 8-point and centred, with the same exact "男性"/"女性"
            ' match as for the person.
            If 連絡先_性別 = "男性" Then .WithCircle = 20 Else .WithCircle = 0
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1) : wkCell.Text1 = "・" : wkCell.width = 1 : wkCell.TextAlignH = en.印刷セル_テキスト印刷位置.センター

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "女"
            If 連絡先_性別 = "女性" Then .WithCircle = 20 Else .WithCircle = 0
            .width = 65
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        '年齢
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            ' The contact's age is computed against アセスメント実施日. A null birth date leaves two blank
            ' spaces inside "年齢 (  歳)".
            If mAdo.isNullDate(連絡先_生年月日) Then
                .Text1 = "年齢 (" & Space(2) & "歳)"
            Else
                .Text1 = "年齢 (" & fc.d日付関係.年齢(連絡先_生年月日, アセスメント実施日) & "歳)"
            End If

            .width = 300
            .top = 450
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        ' The default text keeps eight spaces for handwriting. A non-empty relation replaces it
        ' with at most 8 characters.
        wkCell.Text1 = "本人との続柄(" & Space(8) & ")"
        If 連絡先_本人との続柄 = "" Then
            wkCell.Text1 = wkCell.Text1
        Else
            wkCell.Text1 = "本人との続柄 (" & Left(連絡先_本人との続柄, 8) & ")"
        End If
        wkCell.width = 400 : wkCell.top = 440 : wkCell.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

        '電話
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' The contact phone is set at x 1450 on the second row of the block, y 500.
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False : .Text1 = "電話　" & 連絡先_TEL : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 1450 : .top = 500 : .height = 60 : .width = 350
        End With

        '相談者       ----------------------------------------------
        '氏名
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' The consultant block repeats the contact layout exactly 120 lower: 440 becomes 560
            ' and 500 becomes 620.
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False : .Text1 = "氏名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .NoFrame = True
            .left = 290 : .top = 560 : .height = 60 : .width = 100
        End With
        '住所
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "住所"

        '郵便番号
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            ' The joined consultant address is cut to 37 characters.
            .Text1 = Left("〒" & 相談者住所_郵便番号 & " " & 相談者住所_都道府県 & 相談者住所_市区町村 & 相談者_住所, 37)
            .Fontsize = 10
        End With

        '氏名
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False : .Text1 = 相談者_氏名
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .NoFrame = True
            .left = 390 : .top = 560 : .height = 60 : .width = 490
        End With

        '性別

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "男" : .Fontsize = 8 : .width = 65
            If 相談者_性別 = "男性" Then .WithCircle = 20 Else .WithCircle = 0
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1) : wkCell.Text1 = "・" : wkCell.width = 1 : wkCell.TextAlignH = en.印刷セル_テキスト印刷位置.センター

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "女" : .width = 65
            If 相談者_性別 = "女性" Then .WithCircle = 20 Else .WithCircle = 0
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        '年齢
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            ' The consultant's age is measured to アセスメント実施日, like the contact's.
            If mAdo.isNullDate(相談者_生年月日) Then
                .Text1 = "年齢 (" & Space(2) & "歳)"
            Else
                .Text1 = "年齢 (" & fc.d日付関係.年齢(相談者_生年月日, アセスメント実施日) & "歳)"
            End If
            .width = 300
            .top = 570
        End With

        ' Same default and 8-character rule as the contact's relation.
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1) : wkCell.Text1 = "本人との続柄(" & Space(8) & ")"
        If 相談者_本人との続柄 = "" Then
            wkCell.Text1 = wkCell.Text1
        Else
            wkCell.Text1 = "本人との続柄 (" & Left(相談者_本人との続柄, 8) & ")"
        End If
        wkCell.width = 400 : wkCell.top = 560 : wkCell.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

        '電話
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False : .Text1 = "電話　" & 相談者_TEL : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            ' The consultant phone is on the second row of this block at y 620.
            .left = 1450 : .top = 620 : .height = 60 : .width = 350
        End With

        '相談経路
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.同位置, 1) : With wkCell : .Fontsize = 10 : .FontName = "ＭＳ ゴシック" : .FontBold = False : .NoFrame = True : .Text1 = "" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .height = 40 : .top = 710 : .left = 280 : End With

        ' Only two lines of 相談経路 are kept after ReDim Preserve to index 2.
        wkSENTENCE = m印刷処理.MakeSentence(相談経路, 40, vbCrLf, False)
        ReDim Preserve wkSENTENCE(2)

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.同位置, 1) : With wkCell : .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False : .NoFrame = True : .Text1 = wkSENTENCE(1) : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .top = 710 : .left = 280 : .height = 30 : End With
        ' The second route line is copied downward from the first.
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = wkSENTENCE(2)

        '居宅　　-----------------------------------------------
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' The 届出年月日 caption opens the last row of the upper block, at y 780.
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False : .Text1 = "届出年月日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .NoFrame = True
            .left = 290 : .top = 780 : .height = 80 : .width = 150
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            ' A null request date prints the blank placeholder.
            If mAdo.isNullDate(居宅サービス計画受付日) Then
                .Text1 = "　　年　月　日"
            Else
                .Text1 = fc.d日付関係.和暦YMD(居宅サービス計画受付日, False)
            End If
            .width = 1310
            .Fontsize = 10
        End With

        '各項目の上罫線
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' Horizontal rules from x 280 to 1770 separate the right-hand rows. The copies below
            ' set their tops as multiples of 20; for example, 20 * 25 = 500, and the others give
            ' 560, 620, 680, 780 and 860.
            .AttrLine = True : .FrameBold = 1 : .left = 280 : .width = 1490 : .top = 440 : .height = 0
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = 20 * 25 '2罫線
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = 20 * 28 '3罫線
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = 20 * 31 '4罫線
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = 20 * 34 '5罫線
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = 20 * 39 '6罫線
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = 20 * 43 '7罫線

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' The right border at x 1770 runs from y 220 to 860, closing the upper block.
            .AttrLine = True : .FrameBold = 1 : .left = 1770 : .width = 0 : .top = 220 : .height = 640
        End With
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' FrameBold 10 draws heavy rules at y 340 and 680. They mark off the person's name row
            ' and the end of the consultant rows.
            .AttrLine = True : .FrameBold = 10 : .left = 0 : .width = 1770 : .top = 340 : .height = 0 '住所下線
        End With
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .AttrLine = True : .FrameBold = 10 : .left = 0 : .width = 1770 : .top = 680 : .height = 0
        End With

        '相談内容・これまでの生活の経過
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' The two section headings start at y 870. The second is copied rightward to head the
            ' right-hand box.
            .FontName = "ＭＳ ゴシック" : .Fontsize = 11 : .FontBold = True : .Text1 = "■相談内容" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .NoFrame = True
            .left = 0 : .top = 870 : .height = 80 : .width = 885
        End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1) : wkCell.Text1 = "■これまでの生活の経過"
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 6 : .FontBold = True : .Text1 = "(主訴/本人・家族の希望・困っていることや不安、思い)" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .NoFrame = True
            .left = 250 : .top = 910
        End With
        '相談内容
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' x, y and n keep this box's left (0), top (940) and width (870) for the text offsets
            ' and dotted lines below.
            .NoFrame = False : .left = 0 : x = .left : .top = 940 : y = .top : .height = 850 : .width = 870 : n = .width
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        ' The second box is pinned at x 900 with the same 870 width, so it ends at the 1770 frame
        ' edge.
        wkCell.left = 900
        wkCell.width = 870

        wkSENTENCE = New String(0) {}
        ' Reading from index 1 to 20 after ReDim Preserve to 20 prints at most 20 lines. Each line
        ' is a 40-high cell starting at y 960, indented 20 from the box.
        wkSENTENCE = m印刷処理.MakeSentence(相談内容, 28, vbCrLf, False)
        ReDim Preserve wkSENTENCE(20)
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.同位置, 1) : With wkCell : .Fontsize = 8 : .FontName = "ＭＳ ゴシック" : .FontBold = False : .NoFrame = True : .Text1 = wkSENTENCE(1) : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .height = 40 : .top = 960 : .left = x + 20 : End With
        For i = 2 To 20
            wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = wkSENTENCE(i)
        Next

        wkSENTENCE = New String(0) {}
        wkSENTENCE = m印刷処理.MakeSentence(これまでの生活の経緯, 28, vbCrLf, False)
        ReDim Preserve wkSENTENCE(20)
        ' The right column's text starts at x 920, 20 inside its box.
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.同位置, 1) : With wkCell : .Fontsize = 8 : .FontName = "ＭＳ ゴシック" : .FontBold = False : .NoFrame = True : .Text1 = wkSENTENCE(1) : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .top = 960 : .left = 920 : .height = 40 : End With
        For i = 2 To 20
            wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = wkSENTENCE(i)
        Next

        '相談内容の点線
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' The dotted guide lines span x 20 to 850 (n - 40 = 830 wide).
            .AttrLineDot = True : .FrameBold = 1 : .height = 0 : .BackColor = grayColor : .left = x + 20 : .width = n - 40 : .top = y + 20 * 3
        End With
        ' Tops are y + 60 + 40 * i, which gives 1000 up to 1760 for i from 0 to 19: one guide per
        ' 40-high text row starting at 960.
        For i = 0 To 19
            wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = y + 60 + 40 * i '位置だけ下
        Next
        '経過の経緯の点線
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' The right box's guides start at x 940 and are n - 60 = 810 wide, ending at 1750
            ' inside the box.
            .AttrLineDot = True : .FrameBold = 1 : .height = 0 : .BackColor = grayColor : .left = 940 : .width = n - 60 : .top = y + 20 * 3
        End With
        For i = 0 To 19
            wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = y + 60 + 40 * i '位置だけ下
        Next

        ' Base coordinates for the lower half. Most positions below are offsets from y 1830 and x
        ' 280.
        wk_top = 1830
        wk_left = 280

        '"高額介護"
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' Lower label column: heights of 80, 120 and then 80 four times. k tracks each label's
            ' top for the next placement.
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = True : .Text1 = "　　高額介護" : .Text2 = " サービス費該当" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .NoFrame = False : .left = 0 : .top = 1830 : k = .top : .height = 80 : .width = 280 : .BackColor = grayColor
        End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "要介護認定" : wkCell.TextAlignH = en.印刷セル_テキスト印刷位置.センター : wkCell.height = 120 : k = wkCell.top
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "身障手帳" : wkCell.height = 80 : k = wkCell.top
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "療育手帳" : wkCell.height = 80 : k = wkCell.top
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : wkCell.Text1 = "　 精神障害者" : wkCell.Text2 = "  保健福祉手帳" : wkCell.height = 80 : k = wkCell.top
        ' cell障害福祉 keeps a reference to this label so the benefit row can later be built rightward
        ' from it.
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "障害福祉サービス" : wkCell.Text2 = " 受給者証の有無" : wkCell.height = 80 : cell障害福祉 = wkCell : k = wkCell.top

        ' The top is set explicitly to k + 90, and the 200-high label is saved in cell日常生活 as the
        ' anchor for the independence rows.
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = " 日常生活自立度" : wkCell.Text2 = "　  判定基準" : wkCell.height = 200 : wkCell.top = k + 90 : cell日常生活 = wkCell
        '---------------------------------------------------------------------------------
        '高額介護の内容
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            ' Sixty spaces inside the parentheses leave room for the stage boxes drawn over them.
            .left = 320 : .top = wk_top + 10 : .height = 60 : .width = 300 : .Text1 = "利用者負担" & "　　（" & Space(60) & "）"
        End With

        ' The stages are listed in descending order, so index i matches stage 4 - i. For example,
        ' a value of "2" ticks index 2, 第2段階.
        temp高額 = {"第4段階", "第3段階", "第2段階", "第1段階"}
        For i = 0 To 3
            wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
            With wkCell
                ' Val of a non-numeric or empty string is 0, which matches no stage, so every box
                ' stays □.
                If Val(高額介護サービス費_段階) = 4 - i Then
                    .Text1 = "■"
                Else
                    .Text1 = "□"
                End If
                .Text1 = .Text1 & temp高額(i) : .width = 125 * 2
            End With
        Next

        ' Exactly one of WORK and K1 receives the 区分, chosen by 要介護認定. For example, 未 with 要介護２
        ' leaves WORK empty and circles "２・" on the second row.
        WORK = ""
        K1 = ""
        If 要介護認定 = "済" Then
            WORK = 要介護認定_区分
            K1 = ""
        ElseIf 要介護認定 = "未" Then
            WORK = ""
            K1 = 要介護認定_区分
        End If

        '要介護認定
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' The 済 row is at wk_top + 100 = 1930, and the 未 row at 1990.
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False : .Text1 = "済　　　　　⇒" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .NoFrame = True : .left = 290 : .top = wk_top + 100 : .height = 20
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "未（見込み）⇒" : wkCell.top = wk_top + 160

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False : .Text1 = "非該当・" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = wk_left + 250 : .top = wk_top + 100 : .height = 20 : .width = 110
            ' Word options use circle size 25, while the narrower digit-only options below use 20.
            If WORK = "非該当" Then .WithCircle = 25 Else .WithCircle = 0
        End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "要支援１・" : .width = 70 * 2
            If WORK = "要支援１" Then .WithCircle = 25 Else .WithCircle = 0
        End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "要支援２・" : .width = 70 * 2
            If WORK = "要支援２" Then .WithCircle = 25 Else .WithCircle = 0
        End With
        ' 要介護 is a plain caption. Levels 1 to 5 follow as separate circled digits.
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1) : wkCell.Text1 = "要介護 " : wkCell.width = 9 * 10

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "１・" : .width = 10 * 5
            If WORK = "要介護１" Then .WithCircle = 20 Else .WithCircle = 0
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "２・" : .width = 10 * 5
            If WORK = "要介護２" Then .WithCircle = 20 Else .WithCircle = 0
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "３・" : .width = 10 * 5
            If WORK = "要介護３" Then .WithCircle = 20 Else .WithCircle = 0
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "４・" : .width = 10 * 5
            If WORK = "要介護４" Then .WithCircle = 20 Else .WithCircle = 0
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "５" : .width = 6 * 5
            If WORK = "要介護５" Then .WithCircle = 20 Else .WithCircle = 0
        End With

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False : .Text1 = "認定日" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            ' The 認定日 caption sits at x 1400 (wk_left + 1120), and the date value sits at x 1580.
            .left = wk_left + 1120 : .top = wk_top + 80 : .height = 60 : .width = 120
        End With
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False
            If mAdo.isNullDate(要介護認定_認定日) Then
                .Text1 = "　　年　月　日"
            Else
                .Text1 = fc.d日付関係.和暦YMD(要介護認定_認定日, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = wk_left + 1300 : .top = wk_top + 80 : .height = 60 : .width = 120
        End With

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False : .Text1 = "非該当・" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = wk_left + 250 : .top = wk_top + 160 : .height = 20 : .width = 110
            ' The 未 row uses K1, so it is only circled when 要介護認定 is "未".
            If K1 = "非該当" Then .WithCircle = 25 Else .WithCircle = 0
        End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "要支援１・" : .width = 70 * 2
            If K1 = "要支援１" Then .WithCircle = 25 Else .WithCircle = 0
        End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "要支援２・" : .width = 70 * 2
            If K1 = "要支援２" Then .WithCircle = 25 Else .WithCircle = 0
        End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1) : wkCell.Text1 = "要介護 " : wkCell.width = 9 * 10

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "１・" : .width = 10 * 5
            If K1 = "要介護１" Then .WithCircle = 20 Else .WithCircle = 0
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "２・" : .width = 10 * 5
            If K1 = "要介護２" Then .WithCircle = 20 Else .WithCircle = 0
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "３・" : .width = 10 * 5
            If K1 = "要介護３" Then .WithCircle = 20 Else .WithCircle = 0
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "４・" : .width = 10 * 5
            If K1 = "要介護４" Then .WithCircle = 20 Else .WithCircle = 0
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .Text1 = "５" : .width = 6 * 5
            If K1 = "要介護５" Then .WithCircle = 20 Else .WithCircle = 0
        End With

        '"身障手帳"フレーム（有無）　  ----------------------------------------------
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False
            ' The 有 boxes sit at x 340. i saves the first top (wk_top + 230 = 2060), and the 療育
            ' and 保健福祉 boxes follow 80 and 160 lower.
            If InStr(身障手帳_有無, "有") > 0 Then
                .Text1 = "■有"
            Else
                .Text1 = "□有"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = wk_left + 60 : .top = wk_top + 230 : i = .top : .height = 20 : .width = 25 + 5
        End With
        '"療育手帳"       ----------------------------------------------
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = i + 10 * 8
        If InStr(療育手帳_有無, "有") > 0 Then
            wkCell.Text1 = "■有"
        Else
            wkCell.Text1 = "□有"
        End If

        '"保健福祉手帳"       ----------------------------------------------
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = i + 10 * 8 * 2
        If InStr(保健福祉手帳_有無, "有") > 0 Then
            wkCell.Text1 = "■有"
        Else
            wkCell.Text1 = "□有"
        End If

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False
            ' The 無 boxes sit at x 460, with j saving the same 2060 top for the two rows below.
            If InStr(身障手帳_有無, "無") > 0 Then
                .Text1 = "■無"
            Else
                .Text1 = "□無"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = wk_left + 180 : .top = wk_top + 230 : j = .top : .height = 20 : .width = 20 + 10
        End With
        '"療育手帳"       ----------------------------------------------
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = j + 10 * 8
        If InStr(療育手帳_有無, "無") > 0 Then
            wkCell.Text1 = "■無"
        Else
            wkCell.Text1 = "□無"
        End If

        '"保健福祉手帳"       ----------------------------------------------
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = j + 10 * 8 * 2
        If InStr(保健福祉手帳_有無, "無") > 0 Then
            wkCell.Text1 = "■無"
        Else
            wkCell.Text1 = "□無"
        End If

        '---------------------------------------------------------------------------------
        '身障等級枠
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False : .Text1 = "等 級" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            ' The 等級/程度/等級 captions sit at x 580, with rows at 2030, 2110 and 2190. i saves the
            ' first top.
            .left = wk_left + 300 : .top = wk_top + 200 : i = .top : .height = 80 : .width = 120
        End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1)
        With wkCell : .Text1 = "程 度" : .top = i + 10 * 8 : End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1)
        With wkCell : .Text1 = "等 級" : .top = i + 10 * 8 * 2 : End With

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            ' The 身障 type and grade are joined with a full-width space in the first row.
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False : .Text1 = 身障手帳_種 & "　" & 身障手帳_等級 : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = wk_left + 420 : .top = wk_top + 200 : j = .top : .height = 80 : .width = 280
        End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1)
        With wkCell : .Text1 = 療育手帳_等級 : .top = j + 10 * 8 : End With '療育
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1)
        ' The 保健福祉 grade fills the third row of the value column.
        wkCell.Text1 = 保健福祉手帳_等級 '保健福祉

        '---------------------------------------------------------------------------------
        '身障程度枠
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)

        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 7 : .FontBold = False
            ' The disability-name text is split by MakeSentence into at most two lines for the
            ' 420-wide cell at x 980.
            wkSENTENCE = m印刷処理.MakeSentence(身障手帳_障害名等, 15, vbCrLf, False)
            ReDim Preserve wkSENTENCE(2)
            .Text1 = wkSENTENCE(1) : .Text2 = wkSENTENCE(2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = False
            .left = wk_left + 700 : .top = wk_top + 200 : k = .top : .height = 80 : .width = 420
        End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1)
        ' 療育手帳 is split at 15 characters: Left gives characters 1 to 15, and Mid gives up to 30
        ' more.
        With wkCell : .Text1 = Left(療育手帳, 15) : .Text2 = Mid(療育手帳, 15 + 1, 30) : .top = k + 10 * 8 : End With '療育
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1)
        With wkCell : .Text1 = Left(保健福祉手帳, 15) : .Text2 = Mid(保健福祉手帳, 15 + 1, 30) : .top = k + 10 * 8 * 2 : End With '保健福祉
        '---------------------------------------------------------------------------------
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False : .Text1 = "交付日" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            ' The 交付日 captions sit at x 1400 on the same three rows, 80 apart.
            .left = wk_left + 1120 : .top = wk_top + 200 : j = .top : .height = 80 : .width = 120
        End With

        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "交付日" : wkCell.top = j + 10 * 8
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "交付日" : wkCell.top = j + 10 * 8 * 2

        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
            If mAdo.isNullDate(身障手帳_年月日) Then
                .Text1 = "　　　　年　月"
            Else
                ' 和暦YM prints year and month only. A null date leaves a "年 月" placeholder.
                .Text1 = fc.d日付関係.和暦YM(身障手帳_年月日, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = wk_left + 1240 : .top = wk_top + 200 : y = .top : .height = 80 : .width = 175 * 2
        End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(療育手帳_交付年月日) Then
            wkCell.Text1 = "　　　　年　月"
        Else
            wkCell.Text1 = fc.d日付関係.和暦YM(療育手帳_交付年月日, False)
        End If
        wkCell.top = y + 10 * 8
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(保健福祉手帳_交付年月日) Then
            wkCell.Text1 = "　　　　年　月"
        Else
            wkCell.Text1 = fc.d日付関係.和暦YM(保健福祉手帳_交付年月日, False)
        End If
        wkCell.top = y + 10 * 8 * 2


        '支援費
        wkCell = cell障害福祉.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With wkCell
            .NoFrame = False : .BackColor = Color.Transparent : .Fontsize = 10 : .FontBold = False : .width = 60 * 5
        End With

        ' The checkbox texts overlay the framed cell without frames of their own. ■有 is shifted 60
        ' right, and ■無 a further 90.
        wordRight = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With wordRight
            .NoFrame = True : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            If InStr(障害福祉受給者証_有無, "有") > 0 Then .Text1 = "■有" Else .Text1 = "□有"
            .left += 60 : .width = 30
        End With

        wordRight = wordRight.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With wordRight
            .left += 90
            If InStr(障害福祉受給者証_有無, "無") > 0 Then .Text1 = "■無" Else .Text1 = "□無"
        End With

        ' The gray caption for the second certificate is 260 wide, followed by a 270-wide framed
        ' value cell.
        wkCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.右) : With wkCell : .FontBold = True : .Fontsize = 9 : .Text1 = " 自立支援医療" : .Text2 = "受給者証の有無" : .width = 52 * 5 : .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .BackColor = grayColor : End With
        wkCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With wkCell
            .FontBold = False : .NoFrame = False : .BackColor = Color.Transparent : .Fontsize = 10 : .FontBold = False : .width = 54 * 5
        End With
        wordRight = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With wordRight
            .NoFrame = True : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            If InStr(自立支援受給者証_有無, "有") > 0 Then .Text1 = "■有" Else .Text1 = "□有"
            .left += 60 : .width = 30
        End With

        wordRight = wordRight.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With wordRight
            .left += 90
            If InStr(自立支援受給者証_有無, "無") > 0 Then .Text1 = "■無" Else .Text1 = "□無"
        End With

        ' The 障害程度区分 text follows frameless to the right of the second certificate's boxes.
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)
        With wkCell
            .NoFrame = True : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .Fontsize = 8
            If 障害程度区分 = "" Then
                .Text1 = "障害程度区分→" & " (" & Mid(Space(20), 1, 20) & ")"
            Else
                .Text1 = "障害程度区分→　(" & 障害程度区分 & ")"
            End If
        End With

        '-------------------------------------------------------------------------------------------------------------------------------------
        '寝たきり
        wkCell = cell日常生活.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With wkCell
            .BackColor = Color.Transparent
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False : .Text1 = "寝たきり" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .height = 100 : .width = 150
        End With

        '認知症
        wordRight = wkCell
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.Text1 = "認 知 症"

        'フレーム---------------------------------------------------------------------------
        wordRight = wordRight.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With wordRight
            ' The 750-wide frame holds the bedridden options. wordRight2 copies it downward for
            ' the dementia row and becomes the anchor for the 判定者 block.
            .width = 30 * 25
        End With
        wordRight2 = wordRight.CellCopy(pdList, en.印刷セル_コピー方向.下)

        wordRight = wordRight.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With wordRight
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False : .Text1 = "自立" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left += 40
            .height = 100 : .width = 40
            ' 自立 is circled only when the code is exactly "1".
            If 日常生活_寝たきり = "1" Then .WithCircle = 20 Else .WithCircle = 0
        End With

        ' Row 0 holds the bedridden labels and row 1 the dementia labels. Loop index i reads
        ' column i - 1 and is circled when the code equals i + 1.
        ReDim rightCell(1, 7)

        rightCell(0, 0) = "J1"
        rightCell(0, 1) = "j2"
        rightCell(0, 2) = "A1"
        rightCell(0, 3) = "A2"
        rightCell(0, 4) = "B1"
        rightCell(0, 5) = "B2"
        rightCell(0, 6) = "C1"
        rightCell(0, 7) = "C2"

        rightCell(1, 0) = "Ⅰ"
        rightCell(1, 1) = "Ⅱa"
        rightCell(1, 2) = "Ⅱb"
        rightCell(1, 3) = "Ⅲa"
        rightCell(1, 4) = "Ⅲb"
        rightCell(1, 5) = "Ⅳ"
        rightCell(1, 6) = "M"
        rightCell(1, 7) = ""

        For i = 1 To 8
            ' Each pass adds a " ・" separator and then the label. For example, i = 3 prints A1,
            ' circled when the code is "4".
            wordRight = wordRight.CellCopy(wordRight, pdList, en.印刷セル_コピー方向.右, 1) : wordRight.Text1 = " ・"
            wordRight = wordRight.CellCopy(wordRight, pdList, en.印刷セル_コピー方向.右, 1) : wordRight.Text1 = rightCell(0, i - 1)
            If 日常生活_寝たきり = CStr(i + 1) Then wordRight.WithCircle = 20 Else wordRight.WithCircle = 0
        Next

        wordRight = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.右, 1)

        With wordRight
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False : .Text1 = "自立" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left += 40
            .height = 100 : .width = 45
            If 日常生活_痴呆 = "1" Then .WithCircle = 20 Else .WithCircle = 0
        End With

        For i = 1 To 8
            ' Skipping i = 8 limits the dementia row to seven labels, the last being M for code
            ' "8".
            If i <> 8 Then
                wordRight = wordRight.CellCopy(wordRight, pdList, en.印刷セル_コピー方向.右, 1) : wordRight.Text1 = " ・"
                wordRight = wordRight.CellCopy(wordRight, pdList, en.印刷セル_コピー方向.右, 1) : wordRight.Text1 = rightCell(1, i - 1)
                If 日常生活_痴呆 = CStr(i + 1) Then wordRight.WithCircle = 20 Else wordRight.WithCircle = 0
            End If
        Next

        '判定者----------------------------------------
        wkCell = wordRight2.CellCopy(pdList, en.印刷セル_コピー方向.右)
        ' Moved up 100 and made 200 high, the cell spans both the 寝たきり and 認知症 rows for the
        ' vertical 判定者 caption.
        With wkCell : .Text1 = "" : .width = 10 * 5 : .top -= 100 : .height = 200 : End With

        wkCell.Cell縦書き(pdList, "判定者", 10 * 4, 10 * 4, wkCell.Fontsize, wkCell.FontName)

        For i = 1 To 2
            If i = 1 Then
                ' The first pass saves its frame in wordRight2 as the anchor for the 判定日 block.
                ' The second pass copies downward.
                wkCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.右) : wordRight2 = wkCell
            Else
                wkCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            End If
            With wkCell : .height = 100 : .width = 65 * 4 : End With

            '名前
            wordRight = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)

            With wordRight : .Fontsize = 7 : .NoFrame = True : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' Pass 1 prints the bedridden assessor and pass 2 the dementia assessor, each on a
                ' 50-high line.
                If i = 1 Then .Text1 = 寝たきり_判定者_氏名 Else .Text1 = 認知症_判定者_氏名
                .height = 50
            End With

            wordRight = wordRight.CellCopy(pdList, en.印刷セル_コピー方向.下) : wordRight.Text1 = "（機関名" & Space(10) & "）"

            ' The agency name is split into at most two lines and overlaid 100 to the right,
            ' inside "（機関名 ）".
            If i = 1 Then wkSENTENCE = m印刷処理.MakeSentence(寝たきり_判定者_機関名, 5, vbCrLf, False) Else wkSENTENCE = m印刷処理.MakeSentence(認知症_判定者_機関名, 5, vbCrLf, False)

            ReDim Preserve wkSENTENCE(2)
            wordRight = wordRight.CellCopy(pdList, en.印刷セル_コピー方向.同位置) : wordRight.Text1 = wkSENTENCE(1) : wordRight.Text2 = wkSENTENCE(2)
            wordRight.left += 20 * 5
        Next
        '判定日付
        wkCell = wordRight2.CellCopy(pdList, en.印刷セル_コピー方向.右) : wkCell.width = 10 * 5 : wkCell.height = 50 * 2 * 2
        wkCell.Cell縦書き(pdList, "判定日", 10 * 4, 10 * 4, wkCell.Fontsize, wkCell.FontName)

        For i = 1 To 2
            If i = 1 Then wordRight = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.右) Else wordRight = wordRight.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wordRight
                ' width = 1770 - left makes every date cell end exactly at the frame edge. For
                ' example, a left of 1500 gives a width of 270.
                .NoFrame = False : .height = 50 * 2 : .width = 177 * 10 - .left : .Fontsize = 7 : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                If i = 1 Then dt判定日 = 日常生活_寝たきり_年月日 Else dt判定日 = 日常生活_痴呆_年月日
                If mAdo.isNullDate(dt判定日) Then
                    .Text1 = "　　　年　月　日"
                Else
                    .Text1 = fc.d日付関係.和暦YMD(dt判定日, False)
                End If
            End With
        Next

        '同じ行-----------------------------------------------------------------------------
        'アセスメント実施日
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = True : .Text1 = "アセスメント実施日  "
            If mAdo.isNullDate(アセスメント実施日) Then
                .Text1 &= "　　年　月　日"
            Else
                .Text1 &= fc.d日付関係.和暦YMD(アセスメント実施日, False)
            End If
            .NoFrame = True
            ' The assessment date line is placed 40 below the bottom of the last 判定日 cell, at x
            ' 1180.
            .left = 118 * 10 : .top = wordRight.top + wordRight.height + 20 * 2 : .height = 0
        End With



        wordRight2 = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With wordRight2
            ' The underline starts 20 below the text top and is 590 wide.
            .AttrLine = True : .FrameBold = 1 : .width = 59 * 10 : .top += 10 * 2 : .height = 0
        End With

        wkCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With wkCell
            ' A vertical tick 320 right of the label start spans 40, from 20 above to 20 below the
            ' text top.
            .AttrLine = True : .FrameBold = 1 : .left += 320 : .width = 0 : .top -= 10 * 2 : .height = 2 * 10 * 2
        End With
        '-----------------------------------------------------------------------------

        '高額介護以下の枠----------------------------------------------------------------------------------
        wkCell = New c印刷_Cell
        pdList.Add(wkCell)
        With wkCell
            .Fontsize = 8 : .FontBold = False : .Text1 = ""
            ' Outer frames for the lower section run from x 280 to 1770 (745 * 2 wide). Where top
            ' is set as i + 60, the row starts right under the previous 60-high row.
            .NoFrame = False : .left = 280 : .top = 1830 : i = .top : .height = 80 : .width = 745 * 2
        End With
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.height = 60 : i = wkCell.top
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = i + 60 : wkCell.height = 60 : i = wkCell.top
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.top = i + 60 : wkCell.height = 80 : i = wkCell.top
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.height = 80 : i = wkCell.top
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.height = 80 : i = wkCell.top
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.height = 80 : i = wkCell.top
        wkCell = wkCell.CellCopy(wkCell, pdList, en.印刷セル_コピー方向.下, 1) : wkCell.left = 0 : wkCell.width = printWidth * 35 : wkCell.height = 10 : i = wkCell.top

        ' Registers this page's cell list for printing. The list is added as is, so cells appended
        ' to pdList afterwards would also appear.
        m印刷処理.PrintDataListOfList.Add(pdList)

    End Sub

End Class

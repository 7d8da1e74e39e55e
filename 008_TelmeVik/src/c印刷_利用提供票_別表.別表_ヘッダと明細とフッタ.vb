' Builds one page of the attached table (別表) of a service usage or provision sheet as a list of
' positioned print cells. The page has a header block, a 15-row detail grid, a totals footer, the
' per-type limit grid, short-stay day counts, certification and public-funding (公費) information,
' and a provider box. The single method appends c印刷_Cell objects to pageDataList, mostly by
' copying the previous cell to the right or below and then overriding its text, font and width.
' The ByRef lineCnt is the cursor into the 別表 list: each call uses at most 15 entries, so a longer
' list needs more calls, and the footer totals appear only once the list is used up. Header and
' total values come from class state such as m請求計算情報 and the m単位数_ and m金額_ fields, not from the
' list entries.
Partial Public Class c印刷_利用提供票_別表

    ''' <summary>
    ''' Appends every cell of one page to pageDataList. i別表リスト supplies the detail rows, and lineCnt
    ''' is both the index of the first row to print and, on return, the index after the last row
    ''' printed. is連携 and i連携_加入者ID only affect the prefix of the first cell. is利用票または提供票 and
    ''' isプランまたは実績 select titles and whether the recipient line and the 公費 block appear.
    ''' </summary>
    Private Sub print利用提供票_別表_印刷_ヘッダと明細とフッタ(ByVal is利用票または提供票 As en.利用票または提供票, ByVal isプランまたは実績 As en.プランまたは実績, ByVal i別表リスト As List(Of c請求_基本), ByRef pageDataList As List(Of TelmeVik.c印刷_Cell), ByRef lineCnt As Integer, ByVal is連携 As Boolean, ByVal i連携_加入者ID As String)

        '用紙サイズ変数
        Dim k() As Integer = {0, 310, 170, 280, 145, 90, 55, 85, 70, 140, 165, 160, 165, 160, 90, 160, 75, 140, 140, 140}
        ' k, declared just above, holds the 19 detail-table column widths from index 1; index 0 is
        ' unused. xtop and ixleft start at 0 and are later reused: first as the running row top
        ' and the table's right edge, later as the provider box origin.
        Dim xtop As Integer, ixleft As Integer
        '名称
        Dim printtext As String
        'セル
        Dim c印刷セル As c印刷_Cell
        Dim c事業所名のコレクション() As String = {}
        'セル色
        Dim cell背景色 As Color = Color.FromArgb(212, 212, 212)
        'YY線
        Dim yyline As Integer

        ' iy (2660) is the right edge that several cells measure against: the 様 cell sits at
        ' iy-40, the 公費 columns stretch to iy+80, and the provider box and program-info cell end
        ' at iy.
        Dim iy = 2660  '利用者氏名の枠の右端の座標を代入

        Dim intcell計算セット As Integer
        ' When this flag is set, the title gets a 介護予防 prefix and is shifted left, the target
        ' month moves left, and the provider's service type switches from 43 to 46.
        Dim b月途中 As Boolean = m請求計算情報.保険証情報.Is月途中_予防_予防

        '1.帳票で出力するデータのオブジェクトを作成し先頭以外はコピーして値を書く
        '2.Countまでデータがあればデータを読む
        c印刷セル = New TelmeVik.c印刷_Cell()
        ' The first cell carries the Copies count and the output prefix for the whole page, then
        ' prints the creation date centred at the top right.
        pageDataList.Add(c印刷セル)
        With c印刷セル

            .Copies = 1
            ' The prefix is the linked member ID when linking is on, otherwise a fixed string of
            ' zeros for a usage sheet; a provision sheet without linking leaves it unset.
            If is連携 Then
                .prefix = i連携_加入者ID
            ElseIf is利用票または提供票 = en.利用票または提供票.利用票 Then
                .prefix = "0000000000"
            Else
            End If

            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, "作成年月日")

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 2120
            .top = 0
            .width = 600
            .height = 50
        End With

        '対象年月
        c印刷セル = New TelmeVik.c印刷_Cell()
        pageDataList.Add(c印刷セル)
        With c印刷セル
            ' The target month prints in the Japanese era format with 分 appended. It starts at
            ' left 1000, or at 900 when b月途中 is set, so the longer preventive title still fits.
            .Text1 = fc.d日付関係.__和暦YM_MyDate内部用(PropRes.DlgPrintTaisyoNengetu) + "分"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .left = 1000
            If b月途中 Then
                .left = 900
            End If

            .top = 70
            .width = 0
            .height = 0
        End With

        '試算
        c印刷セル = New TelmeVik.c印刷_Cell()
        pageDataList.Add(c印刷セル)
        With c印刷セル
            ' This cell is always added, but it only gets red 【試算】 text when the plan state is 試算.
            ' xtop and ixleft are still 0 at this point, so the cell lands at (10, 30).
            If PropRes.DlgPrintTaisyoPlanJotai = "試算" Then
                .FontColor = Color.Red
                .Text1 = "【試算】"
            End If
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = ixleft + 10
            .top = xtop + 30
            .width = 0
            .height = 0
        End With


        '提供者
        If is利用票または提供票 = en.利用票または提供票.提供票 Then
            '事業所名
            c印刷セル = New TelmeVik.c印刷_Cell()
            pageDataList.Add(c印刷セル)
            With c印刷セル
                .Text1 = ""
                ' Only provision sheets print the addressee. The name comes from Get宛先提供事業所名 and
                ' stays empty when the list has no entries.
                If i別表リスト.Count > 0 Then
                    Dim s As String = Get宛先提供事業所名(i別表リスト)
                    .Text1 = s
                End If

                Dim sama As String = "　様"

                Dim jigyosyosyuruiName As String = ""
                For Each i As c請求_基本 In i別表リスト
                    If i.Is合計行 = False Then Continue For
                    If i.事業所番号 = Me.m処理対象_事業所番号 Then
                        jigyosyosyuruiName = mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.ToInt(i.サービス種類, False))
                        If jigyosyosyuruiName = i.FK_事業所 Then
                            sama = "　用"
                            Exit For
                        End If
                    End If
                Next

                .FontName = "ＭＳ Ｐゴシック"
                .Fontsize = 10
                .FontBold = True
                ' Long names shrink to 8pt once LenB exceeds 56. Beyond 70 they are also cut to
                ' their first 34 characters plus …, before the suffix is appended, so the suffix
                ' is never cut off.
                If 56 < fc.s文字関係.LenB(.Text1) Then
                    .Fontsize = 8
                    If 70 < fc.s文字関係.LenB(.Text1) Then
                        .Text1 = Mid(.Text1, 1, 34) & "…"
                    End If
                End If
                .Text1 &= sama
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .WithUnderLine = 4
                .NoFrame = True
                .left = 0
                .top = 70
                .width = 0
                .height = 0
            End With
        End If

        '表題
        c印刷セル = New TelmeVik.c印刷_Cell()
        With c印刷セル
            .left = 1500
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            ' The title has four base texts: usage or provision, each in a plan or confirmed (確定)
            ' variant. An unconfirmed provision sheet in service-provision mode instead reads
            ' 登録内容確認用, at 11pt so the longer text fits.
            If is利用票または提供票 = en.利用票または提供票.利用票 Then
                If isプランまたは実績 = en.プランまたは実績.実績 Then
                    .Text1 = "サービス利用票別表（確定）"
                Else
                    .Text1 = "サービス利用票別表"
                End If
            Else
                If isプランまたは実績 = en.プランまたは実績.実績 Then
                    .Text1 = "サービス提供票別表（確定）"
                Else
                    If fc.Isサービス提供モード Then
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 11
                        .FontBold = True
                        .Text1 = "サービス提供票別表（登録内容確認用）"
                    Else
                        .Text1 = "サービス提供票別表"
                    End If
                End If
            End If

            ' The preventive prefix is applied after the title is chosen, so it combines with any
            ' of the four base titles; left moves from 1500 to 1400 to make room.
            If b月途中 Then
                .Text1 = "介護予防" & .Text1
                .left = 1400
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            .top = 70
            .width = 0
            .height = 0
        End With

        ' The title cell is added to the list only after it is fully set up. Unlike the cells
        ' around it, which are added first and then filled, the result is the same because the
        ' list holds the cell object.
        pageDataList.Add(c印刷セル)

        '被保険者番号
        Dim strhiho As String
        ' The insured number goes through ConvertSecretString with the dialog's secret type, so
        ' the printed text may be masked.
        strhiho = m印刷処理.ConvertSecretString(PropRes.IsDlgPrintSecretType, m請求計算情報.保険証情報.被保険者番号, 0)
        c印刷セル = New TelmeVik.c印刷_Cell
        With c印刷セル
            .Text1 = strhiho
            .FontName = "ＭＳ ゴシック"
            ' The font is 11pt when Len equals LenB, meaning every character counts as single
            ' width by that function; otherwise it is 9pt, so wide characters still fit.
            .Fontsize = CInt(IIf(Len(strhiho) = fc.s文字関係.LenB(strhiho), 11, 9))
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 2100
            .top = 110
            .width = 0
            .height = 0
        End With
        pageDataList.Add(c印刷セル)

        '氏名フリガナ
        Dim strフリガナ As String
        ' The furigana cell (top 50, height 40) is the template for the name cell, which is copied
        ' below it.
        strフリガナ = m印刷処理.ConvertSecretString(PropRes.IsDlgPrintSecretType, m請求計算情報.氏名_フリガナ, 0)
        c印刷セル = New TelmeVik.c印刷_Cell()
        With c印刷セル
            .Text1 = strフリガナ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 2350
            .top = 50
            .width = 0
            .height = 40

        End With
        pageDataList.Add(c印刷セル)

        '氏名
        Dim intスペースの位置 As Integer
        Dim str氏名 As String
        str氏名 = m印刷処理.ConvertSecretString(PropRes.IsDlgPrintSecretType, m請求計算情報.氏名, 0)
        ' The name cell is a downward copy of the furigana cell, then shifted down 20 and reduced
        ' 20 in height, so it sits just under the reading.
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.下, 1)
        With c印刷セル
            .top = .top + 20 : .height = .height - 20
            .Text1 = str氏名
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            If Len(str氏名) > 8 Then   '2010/9/14 ﾌﾙﾈｰﾑ対応 
                .Fontsize = 10
                intスペースの位置 = InStr(str氏名, " ")
                ' InStr returns 0 when there is no space; 8 is then used so Mid still splits at a
                ' fixed width.
                If intスペースの位置 = 0 Then intスペースの位置 = 8
                .Text1 = Mid(str氏名, 1, intスペースの位置)
                .Text2 = Mid(str氏名, intスペースの位置 + 1)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True

        End With

        '様
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "様"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            ' The 様 cell is copied right from the name cell but then pinned to iy-40 = 2620, so
            ' its position does not depend on the name cell's width.
            .left = iy - 40  '2010/9/14 ﾌﾙﾈｰﾑ対応 変更
        End With

        '区分支給限度管理・利用者負担計算
        c印刷セル = New TelmeVik.c印刷_Cell()
        With c印刷セル
            .Text1 = "区分支給限度管理・利用者負担計算"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 30
            .top = 120
            .width = 0
            .height = 25
        End With
        pageDataList.Add(c印刷セル)

        '区分支給限度管理・利用者負担計算
        Dim mostleftcell As TelmeVik.c印刷_Cell

        'write table head
        Dim outpruiIndex As Integer = 0
        ' The detail-table header starts at top 160 and is 90 high. outpruiIndex walks k from 1,
        ' and each rightward copy takes the next width, so the header and the 15 body rows share
        ' the same column widths by index.
        yyline = 90
        c印刷セル = New TelmeVik.c印刷_Cell
        pageDataList.Add(c印刷セル)
        With c印刷セル
            .Text1 = "事業所名"
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 4
            .left = 0
            .top = 160
            outpruiIndex += 1
            ' The first header cell is created fresh with a bold frame, the 8pt proportional font
            ' and centre alignment. Every later header cell inherits these through CellCopy unless
            ' it overrides them.
            .width = k(outpruiIndex)
            .height = yyline
        End With

        '事業所番号

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "事業所番号"
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With

        'サービス内容
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "サービス内容／種類"
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With

        'サービスコード
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "サービス"
            .Text2 = "コード"
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With

        '単位数
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "単位数"
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With


        '割引後
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        ' 割引適用後 is a 140-wide, 40-high cell that does not advance outpruiIndex. The 率％ (k6 = 55)
        ' and 単位数 (k7 = 85) cells below it add up to 140, so the label spans both.
        With c印刷セル
            .Text1 = "割引適用後"
            .Fontsize = 7
            .width = 140
            .height = 40
        End With

        '率％
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.下, 1)
        ' 率％ is copied downward from the 40-high 割引適用後 cell and made 50 high, which fills the rest
        ' of the 90-high header.
        With c印刷セル
            .Text1 = "率％"
            .height = 50
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With

        'サービス単位数
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Fontsize = 6
            .Text1 = "単位数"
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With

        '日数回数
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "回数"
            .Fontsize = 8
            ' 回数 resets top to 160 and height to 90 so the columns from here on span the full
            ' header height again, after the two half-height cells.
            .top = 160
            .height = 90
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With

        'サービス単価
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "サービス"
            .Text2 = "単位／金額"
            .Fontsize = 7 : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With

        '種類支給限度基準 超える
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "種類支給限度"
            .Text2 = "基準を超える"
            .Text3 = "単位数"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With

        '種類支給限度基準 内
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "種類支給限度"
            .Text2 = "基準内単位数"
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With


        '区分支給限度基準 超える
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "区分支給限度"
            .Text2 = "基準を超える"
            .Text3 = "単位数"
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With

        '区分支給限度基準 内
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "区分支給限度"
            .Text2 = "基準内単位数"
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With

        '単位数 単価
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "単位数"
            .Text2 = "単価"
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With

        '費用総額
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "費用総額"
            .Text2 = "(保険対象分)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With


        '給付率

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Fontsize = 6
            .Text1 = "給付率"
            .Text2 = "　(％)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With

        '請求額
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Fontsize = 7
            .Text1 = "保険給付額"
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With

        '負担
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Fontsize = 6
            .FontName = "ＭＳ Ｐゴシック"     '2011/4/21
            .Text1 = "利用者負担"
            .Text2 = "(保険対象分)"
            outpruiIndex += 1
            .width = k(outpruiIndex)
        End With

        '利用者全額負担額金額
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル

            .Text1 = "利用者負担"
            .Text2 = "(全額負担分)"
            outpruiIndex += 1
            .width = k(outpruiIndex)
            ' After the last header column, ixleft holds the table's right edge and xtop the top
            ' of the first body row. k1..k19 add up to 2740, and every body row is yyline = 55
            ' high.
            ixleft = .left + .width
            xtop = .top + .height
            yyline = 55
        End With
        'write table
        For intRow As Integer = 0 To 14
            outpruiIndex = 0
            Dim b保険対象の行 As Boolean = True
            Dim b福祉用具の行 As Boolean = True
            Dim b単価_金額を表示 As Boolean = True

            ' The three flags decide which columns get values. When the list is used up all three
            ' are off. For サービス種類 99 the second flag is off, and the third is also off unless the
            ' entry is a detail row.
            If lineCnt >= i別表リスト.Count Then
                b保険対象の行 = False
                b福祉用具の行 = False
                b単価_金額を表示 = False
            ElseIf fc.ToInt(i別表リスト(lineCnt).サービス種類, False) = 99 Then
                b福祉用具の行 = False
                If i別表リスト(lineCnt).Is明細行 = False Then
                    b単価_金額を表示 = False
                End If
            End If


            'サービス事業所
            c印刷セル = New TelmeVik.c印刷_Cell
            pageDataList.Add(c印刷セル)

            With c印刷セル
                outpruiIndex += 1
                .width = k(outpruiIndex)
                .left = 0
                .top = xtop
                .height = yyline
                .FrameBold = 4

                .FontName = "ＭＳ ゴシック"
                .Fontsize = 6

                If b保険対象の行 Then
                    ' The office name wraps at 13 per line through MakeSentence. RedimPreserve to
                    ' 2 makes indices 1 and 2 exist, so a one-line name leaves Text2 empty instead
                    ' of failing.
                    c事業所名のコレクション = fc.s文字関係.MakeSentence(i別表リスト(lineCnt).提供票や別表用_サービス種類用_事業所名, 13, vbCrLf, False, False)
                    c事業所名のコレクション = fc.s文字関係.RedimPreserve(c事業所名のコレクション, 2)
                    .Text1 = c事業所名のコレクション(1)
                    .Text2 = c事業所名のコレクション(2)

                    ' Total rows that are 保険外サービス and whose FK_事業所 equals the fixed constant
                    ' compared here print no office name.
                    If (i別表リスト(lineCnt).Is合計行 AndAlso i別表リスト(lineCnt).Is保険外サービス AndAlso ("000000000000_0" = i別表リスト(lineCnt).FK_事業所)) Then
                        .Text1 = ""
                        .Text2 = ""
                    End If
                End If

            End With

            '事業所番号
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                outpruiIndex += 1

                .width = k(outpruiIndex)
                .Fontsize = 8
                If b保険対象の行 Then
                    .Text1 = i別表リスト(lineCnt).事業所番号
                    If (fc.ToInt(i別表リスト(lineCnt).サービス種類, False) = 99) Then
                    End If
                    ' The same FK_事業所 constant also blanks the office number, on any row, not only
                    ' total rows.
                    If ("000000000000_0" = i別表リスト(lineCnt).FK_事業所) Then
                        .Text1 = ""
                    End If
                End If
            End With


            'サービス内容
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)

            With c印刷セル
                outpruiIndex += 1
                .width = k(outpruiIndex)
                .Fontsize = 6
                If b保険対象の行 Then
                    printtext = i別表リスト(lineCnt).サービス名称
                    ' The service name wraps at 12 per line and only the first two lines print.
                    c事業所名のコレクション = fc.s文字関係.MakeSentence(printtext, 12, vbCrLf, False, False)
                    c事業所名のコレクション = fc.s文字関係.RedimPreserve(c事業所名のコレクション, 2)

                    .Text1 = c事業所名のコレクション(1)
                    .Text2 = c事業所名のコレクション(2)
                    ' Product names replace the wrapped service name only when all of these hold:
                    ' a detail row, a welfare-equipment entry, both the ini option and the dialog
                    ' option on, and a non-empty name. The product code is used when the product
                    ' name is empty.
                    If i別表リスト(lineCnt).Is明細行 Then
                        Dim b福祉用具関連情報 As Boolean = i別表リスト(lineCnt).Is福祉用具
                        Dim s福祉用具関連情報名称 As String = i別表リスト(lineCnt).福祉用具用_商品名
                        If s福祉用具関連情報名称 = "" Then s福祉用具関連情報名称 = i別表リスト(lineCnt).福祉用具用_商品コード
                        If PropIni.PrintOption利用提供票_福祉用具で商品名を印刷 Then
                            If b福祉用具関連情報 Then
                                If PropRes.DlgPrint利用提供票_福祉用具で商品名を印刷 Then
                                    If s福祉用具関連情報名称 <> "" Then
                                        .FontName = "ＭＳ ゴシック"
                                        .Fontsize = 6
                                        .Text1 = printtext
                                        .Text2 = fc.s文字関係.Mid_半角文字数指定(s福祉用具関連情報名称, 24, True)
                                        ' With a product name, the service name is cut to 12
                                        ' characters. When it is longer, its remainder goes in
                                        ' Text2, which replaces the product name assigned just
                                        ' above.
                                        If Len(printtext) > 12 Then
                                            .Text1 = Mid(printtext, 1, 12)
                                            .Text2 = Mid(printtext, 13)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            End With

            'サービスコード
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .Fontsize = 10
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                outpruiIndex += 1
                .width = k(outpruiIndex)
                If b福祉用具の行 Then
                    ' The code prints as the first two characters of サービス種類 followed by サービスコード,
                    ' but only for entries whose name does not contain 合計.
                    If InStr(i別表リスト(lineCnt).サービス名称, "合計") = 0 Then
                        .Text1 = Mid(i別表リスト(lineCnt).サービス種類, 1, 2) & i別表リスト(lineCnt).サービスコード
                    End If
                End If
            End With
            'サービス単位数
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                outpruiIndex += 1
                .width = k(outpruiIndex)
                .Fontsize = 9

                If b福祉用具の行 Then
                    'サービス単位数
                    If i別表リスト(lineCnt).Is明細行 OrElse i別表リスト(lineCnt).Isオプション行 Then

                        Dim サービス単位数 As Long
                        If isプランまたは実績 = en.プランまたは実績.プラン Then
                            サービス単位数 = i別表リスト(lineCnt).サービス単位数
                        Else
                            サービス単位数 = i別表リスト(lineCnt).サービス単位数
                        End If
                        If サービス単位数 > 9999 Then
                            ' For 5-digit units, an unframed overlay cell at the same position,
                            ' shifted 6 to the left, carries the number, and the column cell
                            ' itself keeps no text. For example, 12345 prints as "12345" in the
                            ' overlay.
                            Dim sheet As TelmeVik.c印刷_Cell = c印刷セル.CellCopy(pageDataList, en.印刷セル_コピー方向.同位置)
                            With sheet
                                .NoFrame = True
                                .left -= 6
                                .Text1 = Format(サービス単位数, "#####") & ""
                            End With
                        Else
                            .Text1 = Format(サービス単位数, "####") & " "
                        End If
                    End If


                    ' For 30日超 schedule entries, a positive amount replaces anything set above:
                    ' 利用者全額負担分単位数, or on 処遇改善 rows 区分支給限度基準を超える単位数. It is formatted with a
                    ' thousands separator, so 1234 becomes "1,234 ".
                    If i別表リスト(lineCnt).Is30日超スケジュール Then
                        Dim 日数限度基本額ともう一つの基本額を加えた合算の摘要 As Integer = i別表リスト(lineCnt).利用者全額負担分単位数
                        If i別表リスト(lineCnt).Is介護職員処遇改善加算行 Then
                            日数限度基本額ともう一つの基本額を加えた合算の摘要 = i別表リスト(lineCnt).区分支給限度基準を超える単位数
                        End If
                        If 0 < 日数限度基本額ともう一つの基本額を加えた合算の摘要 Then
                            .Text1 = Format(日数限度基本額ともう一つの基本額を加えた合算の摘要, "##,##0") & " "
                        End If
                    End If

                End If
            End With

            '割引
            Dim b割引 As Boolean
            ' b割引 is true when 割引後単位数 is non-zero. Both discount columns read it and only print
            ' when it is set.
            If b福祉用具の行 Then
                If i別表リスト(lineCnt).割引後単位数 = 0 Then
                    b割引 = False
                Else
                    b割引 = True
                End If
            End If
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                outpruiIndex += 1
                .width = k(outpruiIndex)

                If b福祉用具の行 Then
                    If b割引 Then
                        Dim 負担額率 As String = Format(100 - i別表リスト(lineCnt).事業所_割引率, "##0.00")
                        If Mid(負担額率, Len(負担額率) - 2, 3) = ".00" Then
                            .Text1 = Mid(負担額率, 1, InStr(負担額率, ".") - 1)
                        Else
                            .Fontsize = 8
                            .Text1 = Mid(負担額率, 1, Len(負担額率) - 2)
                            .Text2 = " " & Mid(負担額率, Len(負担額率) - 1)
                        End If
                    End If
                End If
            End With

            '割引後の単位数
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                outpruiIndex += 1
                .width = k(outpruiIndex)
                If b福祉用具の行 Then
                    If b割引 Then
                        ' The "#####" format prints nothing for 0, but this branch is only reached
                        ' when the discounted units are non-zero.
                        .Text1 = Format(i別表リスト(lineCnt).割引後単位数, "#####") & " "
                    End If
                End If
            End With

            '回数の表示
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                outpruiIndex += 1
                .width = k(outpruiIndex)
                If b保険対象の行 Then
                    '通常は回数表示する
                    If i別表リスト(lineCnt).Is福祉用具 = False Then
                        If i別表リスト(lineCnt).Is特地加算行や中山間地域行 OrElse i別表リスト(lineCnt).Is介護職員処遇改善加算行 Then
                            .Text1 = ""
                        ElseIf i別表リスト(lineCnt).Is明細行 OrElse i別表リスト(lineCnt).Isオプション行 Then
                            If i別表リスト(lineCnt).Is保険外サービス Then
                                .Text1 = Format(i別表リスト(lineCnt).公費含む回数(0 + 8), "###") & " "
                            Else
                                .Text1 = Format(i別表リスト(lineCnt).公費含む回数(0), "###") & " "
                            End If
                        End If
                    End If
                End If
            End With

            ' Both locals are reused as scratch values by several later columns in this row. The
            ' fee-total column tests the values left by the columns before it, so the column order
            ' matters.
            Dim n各福祉用具の自己負担額発生分 As Integer = 0
            Dim n種類支給合計單位 As Integer = 0

            'サービス単位／金額
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                outpruiIndex += 1
                .width = k(outpruiIndex)
                If b単価_金額を表示 Then
                    If i別表リスト(lineCnt).Is保険外サービス Then
                        ' 保険外 rows show a yen amount in parentheses: unit price times the index-8
                        ' count. For example, 500 × 3 gives "(\1,500) ". Above 9999 the font drops
                        ' to 8pt.
                        n各福祉用具の自己負担額発生分 = i別表リスト(lineCnt).保険外_単価 * i別表リスト(lineCnt).公費含む回数(0 + 8)
                        .Text1 = "(\" & Format(n各福祉用具の自己負担額発生分, "##,##0") & ") "
                        If 9999 < n各福祉用具の自己負担額発生分 Then
                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 8
                        End If
                    Else
                        ' Each non-保険外 style below is decided by the kind of entry. Limit-exempt
                        ' data and the 他事業所計_限度対象外 row show the value plus 区分支給限度基準を超える単位数 inside
                        ' angle brackets.
                        n各福祉用具の自己負担額発生分 = i別表リスト(lineCnt).公費含むサービス単位数_金額(0)
                        '地域ｻｰﾋﾞｽは限度額対象外
                        If i別表リスト(lineCnt).Is限度基準対象外_データ OrElse mConst名称_他事業所計_限度対象外 = i別表リスト(lineCnt).サービス名称 Then
                            If (i別表リスト(lineCnt).Is30日超スケジュール) AndAlso (i別表リスト(lineCnt).Is介護職員処遇改善加算行) Then
                            Else
                                .Text1 = "<" & Format(n各福祉用具の自己負担額発生分 + i別表リスト(lineCnt).区分支給限度基準を超える単位数, "######0") & "> "
                            End If
                        ElseIf mConst名称_他事業所計 = i別表リスト(lineCnt).サービス名称 Or i別表リスト(lineCnt).Is明細行 _
                                OrElse i別表リスト(lineCnt).Isオプション行 Then
                            ' Detail rows, option rows and the 他事業所計 row print plainly with two
                            ' trailing spaces; "#######" leaves a 0 blank.
                            .Text1 = Format(n各福祉用具の自己負担額発生分, "#######") & "  "
                        Else
                            ' Any other entry, such as an office total, prints in parentheses. On
                            ' 30日超 schedule entries this column stays empty.
                            If i別表リスト(lineCnt).Is30日超スケジュール Then
                            Else
                                .Text1 = "(" & Format(n各福祉用具の自己負担額発生分, "######0") & ") "
                            End If
                        End If
                    End If
                End If
            End With

            '種類支給限度基準を超える単位数
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                outpruiIndex += 1
                .width = k(outpruiIndex)
                If b福祉用具の行 Then
                    ' The type-limit excess is kept in n種類支給合計單位 so the next column can print its
                    ' within-limit figure only when an excess exists.
                    n種類支給合計單位 = i別表リスト(lineCnt).種類支給限度基準を超える単位数
                    If n種類支給合計單位 > 0 Then
                        .Text1 = Format(n種類支給合計單位, "#######") & " "
                    End If
                End If
            End With
            '種類支給限度基準内単位数
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                outpruiIndex += 1
                .width = k(outpruiIndex)
                If b福祉用具の行 Then
                    n各福祉用具の自己負担額発生分 = i別表リスト(lineCnt).公費含む種類支給限度基準内単位数(0)
                    ' The within-type-limit units print only when the excess from the previous
                    ' column is positive. Otherwise both type columns stay blank.
                    If n種類支給合計單位 > 0 Then
                        .Text1 = Format(n各福祉用具の自己負担額発生分, "#######") & " "
                    End If
                End If
            End With

            ' The reset keeps the area-limit columns below from seeing the type-limit excess of
            ' this row.
            n種類支給合計單位 = 0
            '区分支給限度基準を超える単位数
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                outpruiIndex += 1
                .width = k(outpruiIndex)
                If b福祉用具の行 Then
                    ' The two area-limit columns are skipped for 30日超 schedule entries.
                    If i別表リスト(lineCnt).Is30日超スケジュール = False Then
                        n種類支給合計單位 = i別表リスト(lineCnt).区分支給限度基準を超える単位数
                        If n種類支給合計單位 > 0 Then
                            ' On 特地/中山間 and 処遇改善 rows, the excess prints in parentheses; other
                            ' rows print it with a trailing space.
                            If i別表リスト(lineCnt).Is特地加算行や中山間地域行 OrElse i別表リスト(lineCnt).Is介護職員処遇改善加算行 Then
                                .Text1 = "(" & Format(n種類支給合計單位, "#######") & ")"
                            Else
                                .Text1 = Format(n種類支給合計單位, "#######") & " "
                            End If
                        End If
                    End If
                End If
            End With

            '区分支給限度基準内単位数
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                outpruiIndex += 1
                .width = k(outpruiIndex)
                If b福祉用具の行 Then
                    If i別表リスト(lineCnt).Is30日超スケジュール = False Then
                        n各福祉用具の自己負担額発生分 = i別表リスト(lineCnt).公費含む区分支給限度基準内単位数(0)
                        ' The within-area-limit figure applies to rows that are neither 特地/中山間 nor
                        ' 処遇改善, and whose intサービス種類 is neither 31 nor 34.
                        Dim b区分支給限度基準内 As Boolean = Not (i別表リスト(lineCnt).Is特地加算行や中山間地域行 OrElse i別表リスト(lineCnt).Is介護職員処遇改善加算行) _
                                AndAlso 31 <> i別表リスト(lineCnt).intサービス種類 _
                                AndAlso 34 <> i別表リスト(lineCnt).intサービス種類

                        If b区分支給限度基準内 Then
                            ' When both the within figure and the excess are 0, the "######"
                            ' format leaves the cell blank; otherwise "#####0" forces a visible 0.
                            If n各福祉用具の自己負担額発生分 = 0 And n種類支給合計單位 = 0 Then
                                .Text1 = Format(n各福祉用具の自己負担額発生分, "######") & " "
                            Else
                                .Text1 = Format(n各福祉用具の自己負担額発生分, "#####0") & " "
                            End If
                        ElseIf 0 < n種類支給合計單位 Then
                            n各福祉用具の自己負担額発生分 = i別表リスト(lineCnt).公費含む区分支給限度対象外_単位数(0)
                            .Text1 = "(" & Format(n各福祉用具の自己負担額発生分, "#####0") & ")"
                        End If
                    End If
                End If
            End With

            '単位数単価
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                outpruiIndex += 1
                .width = k(outpruiIndex)
                If b福祉用具の行 Then
                    If i別表リスト(lineCnt).Is合計行 = True OrElse i別表リスト(lineCnt).Is限度基準対象外_データ Then
                        Dim x As Integer
                        ' The unit price is stored in hundredths and printed with two decimals
                        ' only on total rows or limit-exempt data. 1072 prints as "10.72", and 0
                        ' or less prints nothing.
                        x = i別表リスト(lineCnt).単位数単価
                        If x > 0 Then
                            .Text1 = Format(x / 100.0F, "##.00")
                        End If
                    End If
                End If
            End With

            '費用総額
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                outpruiIndex += 1
                .width = k(outpruiIndex)
                If b福祉用具の行 Then
                    If mConst名称_他事業所計_限度対象外 = i別表リスト(lineCnt).サービス名称 Then
                    Else
                        ' The blank-versus-zero choice here depends on the scratch value and
                        ' excess left by the area-limit columns, not on 費用総額 itself. With both at
                        ' 0, a 費用総額 of 0 prints blank; otherwise it prints "0".
                        If n各福祉用具の自己負担額発生分 = 0 And n種類支給合計單位 = 0 Then
                            n各福祉用具の自己負担額発生分 = i別表リスト(lineCnt).費用総額
                            .Text1 = Format(n各福祉用具の自己負担額発生分, "#######") & " "
                        Else
                            n各福祉用具の自己負担額発生分 = i別表リスト(lineCnt).費用総額
                            .Text1 = Format(n各福祉用具の自己負担額発生分, "######0") & " "
                        End If
                    End If
                End If
            End With
            '給付率
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                outpruiIndex += 1
                .width = k(outpruiIndex)
                If b福祉用具の行 Then
                    If mConst名称_他事業所計_限度対象外 = i別表リスト(lineCnt).サービス名称 Then
                    Else
                        ' The benefit rate is truncated to an integer with Fix and printed only on
                        ' total rows or limit-exempt data, and never on 30日超 entries. 90.9 prints
                        ' as "90 ".
                        n各福祉用具の自己負担額発生分 = CInt(Fix(i別表リスト(lineCnt).保険給付率))
                        If mAdo.isNullInt(n各福祉用具の自己負担額発生分) = False Then
                            If i別表リスト(lineCnt).Is合計行 OrElse i別表リスト(lineCnt).Is限度基準対象外_データ Then
                                If i別表リスト(lineCnt).Is30日超スケジュール = False Then
                                    .Text1 = Format(n各福祉用具の自己負担額発生分, "##0") & " "
                                End If
                            End If
                        End If
                    End If
                End If
            End With
            '保険給付額
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                outpruiIndex += 1
                .width = k(outpruiIndex)
                If b福祉用具の行 Then
                    If mConst名称_他事業所計_限度対象外 = i別表リスト(lineCnt).サービス名称 Then
                    Else
                        n各福祉用具の自己負担額発生分 = i別表リスト(lineCnt).保険給付額
                        If i別表リスト(lineCnt).Is合計行 OrElse i別表リスト(lineCnt).Is限度基準対象外_データ Then
                            .Text1 = Format(n各福祉用具の自己負担額発生分, "######0") & " "
                        End If
                    End If
                End If
            End With

            '負担額 保険対象分
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                outpruiIndex += 1
                .width = k(outpruiIndex)

                If b福祉用具の行 Then
                    If mConst名称_他事業所計_限度対象外 = i別表リスト(lineCnt).サービス名称 Then
                    Else
                        n各福祉用具の自己負担額発生分 = i別表リスト(lineCnt).利用者負担額_保険対象分
                        If i別表リスト(lineCnt).Is合計行 OrElse i別表リスト(lineCnt).Is限度基準対象外_データ Then
                            ' When the insured number starts with "H", the user's insured share
                            ' always prints as 0. The same rule is applied in the footer and the
                            ' 公費 block.
                            If "H" = Mid(m請求計算情報.保険証情報.被保険者番号, 1, 1) Then
                                .Text1 = Format(0, "###,##0") & " "
                            Else
                                .Text1 = Format(n各福祉用具の自己負担額発生分, "######0") & " "
                            End If
                        End If
                    End If
                End If
            End With

            '利用者全額負担額金額
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                outpruiIndex += 1
                .width = k(outpruiIndex)
                If b保険対象の行 Then
                    If mConst名称_他事業所計_限度対象外 = i別表リスト(lineCnt).サービス名称 Then
                    Else
                        ' The full self-pay amount prints only when positive. This column is
                        ' tested against b保険対象の行, so it also appears on rows where the other value
                        ' columns are suppressed.
                        n各福祉用具の自己負担額発生分 = i別表リスト(lineCnt).利用者負担額_全額自費分
                        If n各福祉用具の自己負担額発生分 > 0 Then
                            .Text1 = Format(n各福祉用具の自己負担額発生分, "######0") & " "
                        End If
                    End If
                End If
            End With

            ' lineCnt stops at Count. Empty trailing rows do not push it past the end, which keeps
            ' the check after the loop reliable.
            xtop += yyline
            If lineCnt < i別表リスト.Count Then
                lineCnt += 1
            End If
        Next


        ' Totals appear only on the page where the list runs out. For example, with 20 entries,
        ' the first call moves lineCnt from 0 to 15 with no footer, and the second moves it to 20,
        ' draws 10 empty rows and then the totals.
        If lineCnt >= i別表リスト.Count Then

            ' A 10-high framed strip across the full table width (ixleft) separates the body from
            ' the totals. xtop moves past it.
            c印刷セル = New TelmeVik.c印刷_Cell
            pageDataList.Add(c印刷セル)
            With c印刷セル

                .left = 0
                .width = ixleft
                .top = xtop
                .height = 10
                .FrameBold = 4
                xtop += .height

            End With


            c印刷セル = New TelmeVik.c印刷_Cell
            pageDataList.Add(c印刷セル)

            With c印刷セル
                .left = 0
                outpruiIndex = 3
                ' The first footer cell spans columns 1–3 (310+170+280 = 760), and outpruiIndex is
                ' set to 3 so the next width read is k4.
                .width = k(1) + k(2) + k(3)
                .top = xtop
                .height = yyline
                .FrameBold = 4
            End With

            '区分支給限度基準額
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 6
                .Text1 = "区分支給限度"
                .Text2 = "基準額(単位)"
                outpruiIndex += 1
                .width = k(outpruiIndex)
            End With


            '区分支給限度基準額の値
            Dim c_区分支給限度基準額 As TelmeVik.c印刷_Cell
            ' These references are kept so that the second footer line can be placed under the
            ' label, the limit value and the 単位数 column.
            c_区分支給限度基準額 = c印刷セル
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .Fontsize = 10
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format(m請求計算情報.保険証情報.月内_最高支給限度額, "##,###") & " "
                ' The limit amount spans k5+k6+k7 = 90+55+85 = 230, and outpruiIndex jumps by 3 so
                ' the following cells stay aligned with the body columns.
                .width = k(outpruiIndex + 1) + k(outpruiIndex + 2) + k(outpruiIndex + 3)
                outpruiIndex += 3
            End With

            '単位区分
            Dim c_種類支給限度基準額 As TelmeVik.c印刷_Cell
            c_種類支給限度基準額 = c印刷セル
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .Fontsize = 7
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = ""
                .NoFrame = True
                outpruiIndex += 1
                .width = k(outpruiIndex)
            End With

            ' These save the top, left and width of the unframed k8 cell. The width later has the
            ' k9 width added, giving an overlay that covers both columns (70+140 = 210).
            Dim 合計腰や_変わらないBufOrtOven As Integer
            Dim 住所A_変わらないBKK As Integer
            Dim 幅A_変わらないBBK As Integer
            合計腰や_変わらないBufOrtOven = c印刷セル.top
            住所A_変わらないBKK = c印刷セル.left
            幅A_変わらないBBK = c印刷セル.width

            '単位数
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .NoFrame = True
                .FontName = "ＭＳ Ｐゴシック"
                .Fontsize = 10
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = Format(m単位数_サービス単位数_金額, "##,###") & "  "
                outpruiIndex += 1
                .width = k(outpruiIndex)
            End With

            Dim c_種類支給超 As TelmeVik.c印刷_Cell
            ' The 単位数 total cell is the anchor for the second footer line's bracketed exempt-units
            ' cell.
            c_種類支給超 = c印刷セル
            幅A_変わらないBBK = 幅A_変わらないBBK + c印刷セル.width

            'サービス単位数だけ表示  下
            Dim c_合計行 As TelmeVik.c印刷_Cell
            ' The second footer line is built from downward copies: the label reads 実績分単位計 or
            ' 予定分単位計, and the cell under the limit amount shows m単位数_利用分.
            c_合計行 = c_区分支給限度基準額.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
            With c_合計行
                .Text1 = CStr(IIf(isプランまたは実績 = en.プランまたは実績.実績, "実績分", "予定分")) & "単位計"
            End With

            c_合計行 = c_種類支給限度基準額.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
            With c_合計行
                .Text1 = Format(m単位数_利用分, "#,##0") & " "
            End With
            ' This cell is moved left and widened to cover the k8 and k9 columns. It shows the
            ' limit-exempt units in angle brackets, or nothing when they are 0.
            c_合計行 = c_種類支給超.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
            With c_合計行
                .NoFrame = False
                .left = 住所A_変わらないBKK
                .width = 幅A_変わらないBBK
                If m単位数_区分支給限度対象外単位数 = 0 Then
                    .Text1 = ""
                Else
                    .Text1 = "<" & Format(m単位数_区分支給限度対象外単位数, "#,##0") & "> "
                End If
            End With

            ' A same-position copy of that cell is raised to the first footer line's top, so the
            ' bracketed figure also covers the k8 and k9 area of that line.
            c_合計行 = c_合計行.CellCopy(pageDataList, en.印刷セル_コピー方向.同位置)
            c_合計行.top = 合計腰や_変わらないBufOrtOven

            '種類支給限度基準を超える単位数
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .NoFrame = False
                If m単位数_種類支給限度基準を超える単位数 > 0 Then
                    .Text1 = Format(m単位数_種類支給限度基準を超える単位数, "###,###") & "  "

                End If
                outpruiIndex += 1
                .width = k(outpruiIndex)
            End With
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                ' The within-type-limit total prints only when the type-limit excess total is
                ' positive, the same rule as on the detail rows.
                If m単位数_種類支給限度基準を超える単位数 > 0 Then
                    .Text1 = Format(m単位数_種類支給限度内, "###,###") & "  "

                End If
                outpruiIndex += 1
                .width = k(outpruiIndex)
            End With
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                If m単位数_区分支給限度基準を超える単位数 > 0 Then
                    .Text1 = Format(m単位数_区分支給限度基準を超える単位数, "###,###") & "  "

                End If
                outpruiIndex += 1
                .width = k(outpruiIndex)
            End With
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                If m単位数_区分支給限度内 > 0 Then
                    .Text1 = Format(m単位数_区分支給限度内, "###,###") & "  "

                End If
                outpruiIndex += 1
                .width = k(outpruiIndex)
            End With
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                outpruiIndex += 1
                .width = k(outpruiIndex)
            End With

            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                If m金額_費用総額 > 0 Then
                    .Text1 = Format(m金額_費用総額, "###,###") & "  "

                End If
                outpruiIndex += 1
                .width = k(outpruiIndex)
            End With

            ' The two-line note about rounding differences is placed under the fee-total footer
            ' cell, 10 below it, unframed and left aligned.
            Dim c_注記1 As TelmeVik.c印刷_Cell = c印刷セル.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
            With c_注記1
                .FontSet(7, "ＭＳ ゴシック", False)
                .top = .top + 10
                .height = 30
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .Text1 = "※ 別表と国保連への請求は単位数・金額の表記が異なる"
            End With
            Dim c_注記2 As TelmeVik.c印刷_Cell = c_注記1.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
            With c_注記2
                .Text1 = "　 ため数円の誤差が生じる場合があります。"
            End With


            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                outpruiIndex += 1
                .width = k(outpruiIndex)
            End With

            '金額   保険給付額
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .Text1 = Format(m金額_保険負担分, "###,##0") & "  "
                outpruiIndex += 1
                .width = k(outpruiIndex)
            End With


            '負担額
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                ' The insured share again prints as 0 for insured numbers starting with "H";
                ' otherwise m金額_利用者負担分 prints.
                If "H" = Mid(m請求計算情報.保険証情報.被保険者番号, 1, 1) Then
                    .Text1 = Format(0, "###,##0") & "  "
                Else
                    .Text1 = Format(m金額_利用者負担分, "###,##0") & "  "
                End If

                outpruiIndex += 1
                .width = k(outpruiIndex)
            End With

            '全額負担額
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .Text1 = Format(m金額_利用者負担_全額自費分, "###,##0") & "  "
                outpruiIndex += 1
                .width = k(outpruiIndex)
            End With
        End If

        '種類別支給限度管理
        c印刷セル = New TelmeVik.c印刷_Cell
        pageDataList.Add(c印刷セル)
        With c印刷セル
            .Text1 = "種類別支給限度管理"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 30
            .top = 1260
            .width = 0
            .height = 25
        End With

        ' k is reused for the type-limit grid: 260, 150, 140 and 180 for type, limit, total and
        ' excess. Each group is 730 wide, so two groups take 1460 and end before the 公費 block at
        ' left 1560.
        k(1) = 260 : k(2) = 150 : k(3) = 140 : k(4) = 180
        'サービス種類
        mostleftcell = New TelmeVik.c印刷_Cell
        ' mostleftcell tracks the first cell of the current row, so each new row starts with a
        ' downward copy of it, and the right-hand group continues the same row.
        pageDataList.Add(mostleftcell)
        c印刷セル = mostleftcell
        With c印刷セル
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 4
            .Text1 = "サービス種類"
            .width = k(1)
            .top = 1300
            .height = 50
            .left = 0
        End With

        '種類支給限度基準額
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "種類支給限度"
            .Text2 = "基準額(単位)"
            .width = k(2)
        End With

        '合計単位数
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "合計単位数"
            .width = k(3)
        End With

        '種類支給限度基準を超える単位数
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "種類支給限度基準"
            .Text2 = "を超える単位数"
            .width = k(4)
        End With

        'サービス種類（右列）
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "サービス種類"
            .width = k(1)
        End With
        '種類支給限度基準額
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "種類支給限度"
            .Text2 = "基準額(単位)"
            .width = k(2)
        End With

        '合計単位数
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "合計単位数"
            .width = k(3)
        End With

        '種類支給限度基準を超える単位数
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "種類支給限度基準"
            .Text2 = "を超える単位数"
            .width = k(4)
        End With


        '1行目
        c印刷セル = c印刷セル.CellCopy(mostleftcell, pageDataList, en.印刷セル_コピー方向.下, 1) '2012/7/20
        ' Each grid row is 40 high and carries two service-type labels, one per group. The code
        ' assigns no text to the right-aligned value cells in this grid.
        With c印刷セル
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 訪問介護"
            .height = 40

        End With
        ' Moving mostleftcell to this row's first cell makes the next row's downward copy land
        ' below it.
        mostleftcell = c印刷セル

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = k(2)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(3)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(4)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 通所ﾘﾊﾋﾞﾘﾃｰｼｮﾝ"
            .width = k(1)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = k(2)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(3)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(4)
        End With


        '2行目
        c印刷セル = c印刷セル.CellCopy(mostleftcell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 訪問入浴介護"
            .height = 40
        End With
        mostleftcell = c印刷セル

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = k(2)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(3)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(4)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 福祉用具貸与"
            .width = k(1)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = k(2)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(3)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(4)
        End With


        '3行目
        c印刷セル = c印刷セル.CellCopy(mostleftcell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 訪問看護"
            .height = 40
        End With
        mostleftcell = c印刷セル

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = k(2)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(3)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(4)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 短期入所生活介護"
            .width = k(1)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = k(2)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(3)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(4)
        End With

        '4行目
        c印刷セル = c印刷セル.CellCopy(mostleftcell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 訪問ﾘﾊﾋﾞﾘﾃｰｼｮﾝ"
            .height = 40
        End With
        mostleftcell = c印刷セル

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = k(2)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(3)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(4)

        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 短期入所療養介護"
            .width = k(1)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = k(2)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(3)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(4)
        End With

        '5行目
        c印刷セル = c印刷セル.CellCopy(mostleftcell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 通所介護"
            .height = 40
        End With
        mostleftcell = c印刷セル

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = k(2)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(3)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(4)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 合計"
            .width = k(1)
        End With

        ' In the last row, the right group's 合計 value cell spans the limit and total columns
        ' (150+140 = 290), followed by the excess column.
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = k(2) + k(3)
        End With

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .width = k(4)
        End With

        '要介護認定期間中の短期入所利用日数
        c印刷セル = New TelmeVik.c印刷_Cell
        pageDataList.Add(c印刷セル)
        With c印刷セル
            .Text1 = "要介護認定期間中の短期入所利用日数"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 30
            ' The short-stay day section sits under the type-limit grid, at left 30 and top 1590.
            .top = 1590
            .width = 0
            .height = 25
        End With

        '前月までの利用日数
        c印刷セル = New TelmeVik.c印刷_Cell
        pageDataList.Add(c印刷セル)

        With c印刷セル
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 4
            .Text1 = "前月までの利用日数"
            .width = 280
            .top = 1630
            .height = 30
            .left = 0
        End With


        ' The first header cell is kept so the value row can start directly below it; each of the
        ' three header cells is 280 wide.
        Dim 前月までの利用日数 As TelmeVik.c印刷_Cell
        前月までの利用日数 = c印刷セル
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "当月の計画利用日数"
        End With
        '累積利用日数
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = "累積利用日数"
        End With

        '前月までの利用日数
        c印刷セル = c印刷セル.CellCopy(前月までの利用日数, pageDataList, en.印刷セル_コピー方向.下, 1)
        With c印刷セル
            .Fontsize = 10
            .Text1 = CStr(m請求計算情報.短期系日数_前月までの利用日数)
            .height = 50
        End With
        '当月の利用日数
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = CStr(m請求計算情報.短期系日数_当月の利用日数)
        End With
        '累積利用日数
        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            ' The cumulative figure is the sum of the two counts, so 12 days before this month
            ' plus 5 this month prints as 17.
            .Text1 = CStr(m請求計算情報.短期系日数_前月までの利用日数 + m請求計算情報.短期系日数_当月の利用日数)
        End With

        '要介護状態区分

        c印刷セル = New TelmeVik.c印刷_Cell
        pageDataList.Add(c印刷セル)
        With c印刷セル
            .Text1 = "要介護状態区分 ： "
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            ' The care-level and certification lines sit to the right of the short-stay table, at
            ' left 950, and are chained downward through mostleftcell.
            .left = 950
            .top = 1620
            .width = 280
            .height = 40
        End With
        mostleftcell = c印刷セル

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = m請求計算情報.保険証情報.月内_最高要介護度
            .Fontsize = 10
            .FontBold = True
        End With
        c印刷セル = c印刷セル.CellCopy(mostleftcell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With c印刷セル
            .Text1 = "認定の有効期間 ： 開始 "
            .Fontsize = 9
            .FontBold = False
            .width = 380
        End With
        mostleftcell = c印刷セル

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(m請求計算情報.保険証情報.月末の印刷用_認定有効期間_開始, "")
            .Fontsize = 10
            .FontBold = True
        End With

        c印刷セル = c印刷セル.CellCopy(mostleftcell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With c印刷セル
            .Text1 = "　　　　　　　 　 終了 "
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
        End With
        mostleftcell = c印刷セル

        c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
        With c印刷セル
            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(m請求計算情報.保険証情報.月末の印刷用_認定有効期間_終了, "")
            .Fontsize = 10
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
        End With

        ' 申請区分 values 4 and 5 give (認定済), values 1 to 3 give (申請中), and anything else leaves the
        ' marker empty.
        Dim str申請中文字 As String
        str申請中文字 = ""
        With m請求計算情報.保険証情報
            Dim i申請区分 As Integer = fc.ToInt(.申請区分, False)
            If (0 < i申請区分) And (i申請区分 <= 5) Then
                If (i申請区分 = 4) Or (i申請区分 = 5) Then
                    str申請中文字 = "(認定済)"
                Else
                    str申請中文字 = "(申請中)"
                End If
            End If
        End With

        c印刷セル = c印刷セル.CellCopy(mostleftcell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With c印刷セル
            .Fontsize = 10
            .FontBold = True
            .Text1 = str申請中文字
            ' The marker cell is copied below the 終了 line and then raised 40, so it sits in the
            ' same band as that line.
            .top = .top - 40
        End With

        '公費関連情報 罫線
        If is利用票または提供票 = en.利用票または提供票.利用票 Or PropRes.DlgPrintKohi Then
            c印刷セル = New TelmeVik.c印刷_Cell
            pageDataList.Add(c印刷セル)
            With c印刷セル
                .Text1 = "公費関連情報"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .FontBold = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 1560
                .top = 1260
                .width = 0
                .height = 25
            End With

            '制度
            c印刷セル = New TelmeVik.c印刷_Cell()
            pageDataList.Add(c印刷セル)
            With c印刷セル
                .Text1 = "　　　制度"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .FrameBold = 4
                .left = 1560
                .top = 1300
                .width = 690
                .height = 40
            End With
            mostleftcell = c印刷セル


            '給付率
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .Text1 = "給付率"
                .width = 100
            End With

            '対象サービス種類
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .Text1 = "対象サービス種類"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                ' The target-services column stretches to iy+80. With the 制度 cell at 1560 (width
                ' 690) and 給付率 at 100 wide, the left edge is 2350 and the width 390.
                .width = iy - c印刷セル.left + 80
            End With


            Dim str公費制度_1 As String = ""
            Dim str公費制度_2 As String = ""
            Dim str公費制度_3 As String = ""
            Dim str公費名称_1 As String = ""
            Dim str公費名称_2 As String = ""
            Dim str公費名称_3 As String = ""
            Dim i給付率_1 As Integer = 0
            Dim i給付率_2 As Integer = 0
            Dim i給付率_3 As Integer = 0
            Dim str対象サービス種類_1 As String = ""
            Dim str対象サービス種類_2 As String = ""
            Dim str対象サービス種類_3 As String = ""
            Dim KHinf As New c請求_公費情報.KOHI_INFX
            Dim b利用中サービスリスト() As Boolean = New Boolean(100) {}
            ' At most the first three 公費 entries are read. For each, Get公費制度情報 is asked for that
            ' system at the billing month end, filling KHinf and the list of services in use that
            ' editKohiSyuruiList uses.
            If m請求計算情報.公費リスト.Count >= 1 Then
                With m請求計算情報.公費リスト(0)
                    str公費制度_1 = .制度
                    c請求_公費情報.Get公費制度情報(str公費制度_1, m請求計算情報.請求年月_月末, KHinf, b利用中サービスリスト)

                    str対象サービス種類_1 = Me.editKohiSyuruiList(i別表リスト, b利用中サービスリスト)
                    ' The name and rate are kept only when some listed service matches. A 公費 whose
                    ' matching list is empty leaves its name blank and its rate 0. When hobetu is
                    ' 12, "全サービス" replaces the list.
                    If str対象サービス種類_1 <> "" Then
                        If KHinf.hobetu = 12 Then str対象サービス種類_1 = "全サービス"
                        str公費名称_1 = KHinf.caption
                        i給付率_1 = KHinf.percent
                    End If
                End With
            End If
            If m請求計算情報.公費リスト.Count >= 2 Then
                With m請求計算情報.公費リスト(1)
                    str公費制度_2 = .制度
                    c請求_公費情報.Get公費制度情報(str公費制度_2, m請求計算情報.請求年月_月末, KHinf, b利用中サービスリスト)

                    str対象サービス種類_2 = Me.editKohiSyuruiList(i別表リスト, b利用中サービスリスト)
                    If str対象サービス種類_2 <> "" Then
                        If KHinf.hobetu = 12 Then str対象サービス種類_2 = "全サービス"
                        str公費名称_2 = KHinf.caption
                        i給付率_2 = KHinf.percent
                    End If
                End With
            End If
            If m請求計算情報.公費リスト.Count >= 3 Then
                With m請求計算情報.公費リスト(2)

                    str公費制度_3 = .制度
                    c請求_公費情報.Get公費制度情報(str公費制度_3, m請求計算情報.請求年月_月末, KHinf, b利用中サービスリスト)

                    str対象サービス種類_3 = Me.editKohiSyuruiList(i別表リスト, b利用中サービスリスト)
                    If str対象サービス種類_3 <> "" Then
                        If KHinf.hobetu = 12 Then str対象サービス種類_3 = "全サービス"
                        str公費名称_3 = KHinf.caption
                        i給付率_3 = KHinf.percent
                    End If
                End With
            End If
            '制度1
            c印刷セル = c印刷セル.CellCopy(mostleftcell, pageDataList, en.印刷セル_コピー方向.下, 1)
            With c印刷セル
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .Text1 = str公費名称_1
                .Text2 = " "
                .Text3 = " "
                If str公費制度_2 <> "" Then
                    .Text3 = str公費名称_2
                End If
                If str公費制度_3 <> "" Then
                    .Text2 = .Text3
                    .Text3 = str公費名称_3
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 25 * 4

            End With
            mostleftcell = c印刷セル


            '給付率
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .Text1 = "     "
                .Text2 = "     "
                .Text3 = "     "
                ' Rates follow the same line placement as the names. A rate of 0 leaves the
                ' placeholder spaces.
                If i給付率_1 <> 0 Then
                    .Text1 = CStr(i給付率_1) & "%"
                End If
                If i給付率_2 <> 0 Then
                    .Text3 = CStr(i給付率_2) & "%"
                End If
                If i給付率_3 <> 0 Then
                    .Text2 = .Text3
                    .Text3 = CStr(i給付率_3) & "%"
                End If

                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 100
            End With
            '対象サービス種類
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                ' Target-service text longer than 18 characters drops to 6pt. The same cell holds
                ' up to three lists, laid out like the names.
                If Len(str対象サービス種類_1) > 18 Then
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 6
                End If
                .Text1 = str対象サービス種類_1
                .Text2 = " "
                .Text3 = " "
                If str対象サービス種類_2 <> "" Then
                    .Text3 = str対象サービス種類_2
                End If
                If str対象サービス種類_3 <> "" Then
                    .Text2 = .Text3
                    .Text3 = str対象サービス種類_3
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = iy - c印刷セル.left + 80
            End With

            '利用者負担額
            c印刷セル = c印刷セル.CellCopy(mostleftcell, pageDataList, en.印刷セル_コピー方向.下, 1)
            With c印刷セル
                .Fontsize = 8
                .FontName = "ＭＳ Ｐゴシック"
                Dim 公費額 As Integer = m金額_公費負担分

                ' For "H" insured numbers the total is the insured share plus full self-pay,
                ' floored at 0, with no breakdown.
                If "H" = Mid(m請求計算情報.保険証情報.被保険者番号, 1, 1) Then
                    Dim 利用者負担額 As Integer = m金額_利用者負担分 + m金額_利用者負担_全額自費分
                    .Text1 = "利用者負担額：\" & Format(Math.Max(0, 利用者負担額), "###,##0")
                Else
                    Dim 負担額 As Integer = m金額_利用者負担分
                    Dim minus給付率 As Integer = m金額_公費負担分
                    ' Otherwise the total is insured share plus full self-pay minus the 公費 amount,
                    ' floored at 0. For example, 3000, 500 and 1000 print \2,500. The breakdown
                    ' shows \3,000 － a 公費 figure right-padded to 9 characters ("   \1,000") ＝
                    ' \2,000.
                    Dim temp As Integer = Math.Max(0, 負担額 + m金額_利用者負担_全額自費分 - minus給付率)
                    .Text1 = "利用者負担額：\" & Format(temp, "###,##0") & " (内訳：保険対象分 \" & Format(負担額, "###,##0") & " － 公費対象分" & Right(Space(9) & "\" & Format(minus給付率, "###,##0"), 9) & "  ＝ \" & Format(Math.Max(0, 負担額 - minus給付率), "###,##0") & ")"
                End If


                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .height = 30 * 2
                .width = iy - c印刷セル.left + 80
            End With
        End If

        ' The provider box is left out only when service-provision mode is on and the current tab
        ' is 予定管理.
        If fc.Isサービス提供モード = True AndAlso Run.MajorNo = en.タブボタン_番号.予定管理 Then
        Else


            c印刷セル = New TelmeVik.c印刷_Cell
            pageDataList.Add(c印刷セル)
            With c印刷セル
                .BackColor = cell背景色
                .NoFrame = True
                ' The grey box is placed at (1800, 1550). Its width is iy - 1800 + 50 = 910 and
                ' its height is 240; ixleft and xtop are reused here as the box origin.
                ixleft = 1800
                .left = ixleft
                xtop = 1550
                .top = xtop
                yyline = iy - c印刷セル.left + 50
                .width = yyline
                intcell計算セット = 240
                .height = intcell計算セット


            End With
            'followcellBG
            Dim followcell As TelmeVik.c印刷_Cell
            followcell = c印刷セル
            c印刷セル = New TelmeVik.c印刷_Cell
            pageDataList.Add(c印刷セル)
            ' A near-white cell of the same width, offset 20 up and left and 4 taller, is added
            ' right after the grey one.
            With c印刷セル
                .BackColor = Color.FromArgb(254, 254, 254)
                .left = ixleft - 20
                .top = xtop - 20
                .width = yyline
                .height = intcell計算セット + 4
            End With

            '事業所番号
            c印刷セル = New TelmeVik.c印刷_Cell()
            pageDataList.Add(c印刷セル)

            With c印刷セル
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .Text1 = "事業所番号　"
                .left = ixleft
                .top = xtop + 20
                .width = 150
            End With

            Dim c自社 As cデータ_登録_自社情報 = mCashManager.Get自社情報()
            Dim c事業所 As cCashJigyosyo = Nothing
            Dim i種類 As Integer = 43

            ' Service type 43 is the default. Month-partial or 予防 certificates use 46 for both the
            ' office number and the office name.
            If b月途中 OrElse m請求計算情報.保険証情報.Is予防 Then i種類 = 46
            Dim 事業所番号 As String = ""
            Dim bufAndOr As String = ""

            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.右, 1)
            With c印刷セル
                .FontBold = True
                ' Get_New_JikoJigyosyoNo fills both the office number printed here and bufAndOr,
                ' which is then used as the key for the office record whose name prints next.
                mCashManager.mJisyaJoho.Get_New_JikoJigyosyoNo(i種類, 事業所番号, bufAndOr)
                .Text1 = 事業所番号
            End With

            '事業所名
            c印刷セル = New TelmeVik.c印刷_Cell
            Dim InnerBorder As TelmeVik.c印刷_Cell = c印刷セル
            pageDataList.Add(InnerBorder)

            With InnerBorder
                .NoFrame = True
                .FontName = "ＭＳ Ｐゴシック"
                .Fontsize = 13
                .FontBold = True
                If i別表リスト.Count > 0 Then
                    ' The office name is read only when the list has entries, using the name for
                    ' service type i種類.
                    c事業所 = mCashManager.Get_サービス事業所情報_PK_Key(bufAndOr)
                    .Text1 = c事業所.GetKobetuMeisyo(i種類)
                    If 38 < fc.s文字関係.LenB(.Text1) Then
                        .Fontsize = 10
                    ElseIf 52 < fc.s文字関係.LenB(.Text1) Then
                        .Fontsize = 9
                    End If
                End If
                If (21 <= Len(.Text1)) And (Len(.Text1) <= 25) Then
                    .Fontsize = 10
                End If
                .left = ixleft
                .top = xtop + 20 + 10
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
                .height = 3 * 30

                ' The name wraps at 20 per line. If a third line is produced, it rewraps at 30 per
                ' line at 8pt. ReDim Preserve to 3 makes indices 1 to 3 exist, and only the first
                ' two lines print.
                Dim s仮取得 As String() = m印刷処理.MakeSentence(.Text1, 20, vbCrLf, False)
                ReDim Preserve s仮取得(3)
                If "" <> s仮取得(3) Then
                    .Fontsize = 8
                    s仮取得 = m印刷処理.MakeSentence(.Text1, 30, vbCrLf, False)
                    ReDim Preserve s仮取得(3)
                End If
                .Text1 = s仮取得(1)
                .Text2 = s仮取得(2)
            End With
            ' The address and contact lines come from the company's own office record for type 43.
            ' When that record has an empty PK_サービス事業者, the type-46 record is used instead.
            c事業所 = mCashManager.Get_サービス事業所情報_PK_Key(c自社.自己_PK_事業所_43)
            If ("" = c事業所.PK_サービス事業者) Then
                c事業所 = mCashManager.Get_サービス事業所情報_PK_Key(c自社.自己_PK_事業所_46)
            End If

            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.下, 1)
            With c印刷セル
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .FontBold = False
                If i別表リスト.Count > 0 Then
                    .Text1 = "〒" & c事業所.住所_郵便番号
                End If
                .height = 10

            End With
            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.下, 1)
            With c印刷セル
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .FontBold = False
                If i別表リスト.Count > 0 Then
                    Dim strB As String()
                    strB = fc.s文字関係.MakeSentence(c事業所.住所_都道府県 & c事業所.住所_市区町村 & c事業所.住所_その他 & c事業所.住所_その他2, 26, vbCrLf, False, False)
                    ReDim Preserve strB(2)
                    .Text1 = strB(1)
                    .Text2 = strB(2) & " "
                End If

                .height = 7 * 10


            End With

            c印刷セル = c印刷セル.CellCopy(c印刷セル, pageDataList, en.印刷セル_コピー方向.下, 1)
            With c印刷セル
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .FontBold = True
                If i別表リスト.Count > 0 Then
                    .Text1 = "    TEL : " & c事業所.TEL & Space(5) & "FAX : " & c事業所.FAX
                End If
                ' The TEL/FAX line is raised 27 so it sits closer to the address lines above it.
                .top = .top - 27
            End With

            'プログラム情報
            c印刷セル = New TelmeVik.c印刷_Cell()
            pageDataList.Add(c印刷セル)
            With c印刷セル
                .NoFrame = True
                .left = iy
                .width = 0
                ' The program-info text is right aligned at iy, directly under the grey box (1550
                ' + 240 = 1790).
                .top = followcell.top + followcell.height
                .height = 30
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 6
                .Text1 = getプログラム情報()
            End With

        End If

    End Sub

End Class

' Builds printable layouts of a user register sheet (利用者台帳), producing one list of c印刷_Cell
' objects per user. Exec利用者台帳印刷 gets the target users from makeRiyosyaList and sorts them with the
' nested comparer. It then hands each user and a fresh cell list to print利用者台帳, and appends that
' list to m印刷処理.PrintDataListOfList. The three Shared fields hold the print settings. The comparer
' reads Isソート順_氏名 to choose kana-name order or insurer/insured-number order, and the key for the
' second order is written by makeRiyosyaList, so the list must be built before it is sorted.
' print利用者台帳 lays out its sections from top to bottom, placing each band and row relative to the
' last cell it placed.
Option Strict Off
Option Explicit On


'********************************************
''' <summary>利用者台帳印刷用クラス</summary>
Public Class c印刷_利用者台帳
    Inherits cデータ_基本

    '印刷設定保存値
    Public Shared 選択利用者Key As String = ""     '全利用者印刷のときは空白
    ''' <summary>
    ''' Read by cソート_利用者データ on every comparison: True orders users by kana name, False by the
    ''' combined insurer and insured number that makeRiyosyaList stores on each user.
    ''' </summary>
    Public Shared Isソート順_氏名 As Boolean = True
    ''' <summary>
    ''' Printed in the header of every sheet; when it holds no date, print利用者台帳 sets it to today,
    ''' and because it is Shared that value stays for every later user and every later run.
    ''' </summary>
    Public Shared 印刷日付 As Date

    ''' <summary>
    ''' 自クラスの型を返す
    ''' </summary>
    Public Overloads Overrides Function GetDataClassType() As System.Type
        ' Returns the runtime type, so an instance of a derived class reports the derived type
        ' rather than this class.
        Return Me.GetType
    End Function

    '********************************************
    ''' <summary>利用者台帳印刷</summary>
    Public Sub Exec利用者台帳印刷()
        Dim 利用者 As cCashRiyosya
        Dim riyosyaList As List(Of cCashRiyosya)
        Dim pdList As List(Of c印刷_Cell) 'Printクラス配列残置用

        ' 選択利用者Key is Shared but is read through Me; an empty key selects every valid user, and
        ' any other key selects that one user.
        riyosyaList = Me.makeRiyosyaList(Me.選択利用者Key)

        'ソート
        riyosyaList.Sort(New cソート_利用者データ())

        '利用者の数だけ処理
        For Each 利用者 In riyosyaList
            ' A new list per user keeps each user's cells separate; print利用者台帳 adds into the list
            ' it is given, and the filled list is appended to the shared print data, one entry per
            ' user in sorted order.
            pdList = New List(Of c印刷_Cell)
            Me.print利用者台帳(利用者, pdList)
            '印刷用データ保持配列にデータ残置
            m印刷処理.PrintDataListOfList.Add(pdList)
        Next

    End Sub

    ''' <summary>
    ''' 対象となる利用者のリスト作成
    ''' </summary>
    ''' <param name="PK_Key">指定された利用者key(ALLのときは空白)</param>
    Private Function makeRiyosyaList(ByVal PK_Key As String) As List(Of cCashRiyosya)
        Dim 利用者 As cCashRiyosya
        Dim riyosyaList As New List(Of cCashRiyosya)

        '対象となる利用者を選択
        '****************************************
        '選択された利用者が1人のとき
        '****************************************
        利用者 = mCashManager.Get利用者情報(PK_Key)
        ' The lookup above runs in both branches. With a key, its result is returned as a
        ' one-element list without the Nothing, validity and service checks below, and without
        ' setting the insurer sort key; with a single element there is nothing for the sort to
        ' compare.
        If "" <> PK_Key Then
            riyosyaList.Add(利用者)
            Return riyosyaList

            '****************************************
            '全利用者
            '****************************************
        Else
            ' Walks every cached user; 利用者 and riyosya refer to the same object, so the filters
            ' below may read either one.
            For Each 利用者 In mCashManager.mRiyosya
                Dim riyosya As cCashRiyosya = 利用者

                '利用者がなし、削除された利用者
                If 利用者 Is Nothing OrElse 利用者.PK_Key = "" Then
                    ' Empty slots and users whose key is blank are skipped; the Nothing test comes
                    ' first, so OrElse never reads PK_Key on Nothing.
                    Continue For
                End If

                '対象は有効利用者のみ
                If Not riyosya.IsYuko Then
                    ' Users whose IsYuko flag is False are dropped here and never printed in the
                    ' all-users run.
                    Continue For
                End If

                '設定：自社サービス提供なしのときは除外
                If PropIni.PrintOption利用者台帳_自社サービス提供なし Then
                    '対象_サービス種類(0)が自社サービス
                    If 利用者.対象_サービス種類(0) Then
                        ' With the ini option on, a user whose first service-type flag is True is
                        ' excluded; with the option off, that flag is not consulted at all.
                        Continue For
                    End If
                End If

                '保険者番号、被保番号抽出
                Dim 抽出保険者 As cCashHokensyo = 利用者.GetHokensyoInf(#12/31/2099#, False, "")
                利用者.印刷ソート用_保険者_被保番号 = 抽出保険者.HokensyaNo & 抽出保険者.HihoNo

                ' Only users who reach this point get 印刷ソート用_保険者_被保番号: the insurer number followed
                ' directly by the insured number, which the comparer orders as one string when
                ' name order is off.
                riyosyaList.Add(利用者)
            Next

            ' When no user passes the filters, an empty list is returned and Exec appends nothing.
            Return riyosyaList
        End If

    End Function

    ''' <summary>
    ''' 利用者台帳印刷(1利用者)
    ''' </summary>
    ''' <param name="cr">利用者</param>
    ''' <param name="pdList">利用者台帳を作成するCell配列</param>
    Private Sub print利用者台帳(ByVal cr As cCashRiyosya, ByVal pdList As List(Of c印刷_Cell))
        ' All positions are in one set of layout units where the page is 1700 wide. uPd holds the
        ' last content cell of the current row, which anchors separator lines and the next row.
        ' sPd holds the first cell of a row, and tPd the phone row. Cells enter pdList in the
        ' order they are created.
        Dim uPd As c印刷_Cell
        Dim pd As c印刷_Cell
        Dim sPd As c印刷_Cell
        Dim tPd As c印刷_Cell
        Dim 送付先Pd As c印刷_Cell
        Dim i As Integer
        Dim sentence() As String
        Dim s As String
        Dim Is医療情報3空白 As Boolean
        Dim IsRenraku3空白 As Boolean
        ' Starts the sentence array with a single slot; every later use replaces it with
        ' MakeSentence's result before any element is read.
        ReDim sentence(0)
        ' 背景色Lightgrey fills every section band used below, and 色Gray colours every separator
        ' line.
        Dim 背景色Lightgrey As Color = Color.FromArgb(212, 212, 212)
        Dim 背景色Lightgrey2 As Color = Color.FromArgb(222, 222, 222)
        Dim 色Gray As Color = Color.FromArgb(192, 192, 192)
        Dim sT As Integer
        Dim tawk As String
        Dim GH As Integer
        Dim 左マージン As Integer
        Dim 右マージン As Integer
        Dim 上マージン As Integer
        ' 行 is the height of each grey section band and its label, and is subtracted when a row or
        ' band is placed relative to the previous one.
        Const 行 As Integer = 30
        Dim 枠左 As Integer
        Dim 枠上 As Integer
        Dim 枠右 As Integer
        Dim 枠縦幅 As Integer
        Dim 枠横幅 As Integer
        Dim 品名左 As Integer
        Dim 品名右 As Integer
        Dim TEL右 As Integer
        Dim FAX左 As Integer
        Dim 右端マージン As Integer
        Dim A4横幅 As Integer

        ' GH is the running vertical origin of the current section; the title sits at 140 - 30 =
        ' 110 and the first band at 140.
        GH = 140

        A4横幅 = 1700

        ''タイトル
        pd = New c印刷_Cell
        ' Each cell is added to pdList before its properties are set; this works because the list
        ' holds the cell object itself, so later changes through pd still reach the listed cell.
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .WithUnderLine = 4
            .Text1 = "   利 用 者 台 帳   "
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = GH - 30
            .height = 0
            .width = A4横幅
        End With
        ''日付
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            ' Defaulting the Shared date here means the first user printed fixes the date for all
            ' later users in the run.
            If mAdo.isNullDate(印刷日付) Then 印刷日付 = fc.d日付関係.当日
            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(印刷日付, "")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            ' A left edge of 1700 - 450 = 1250 puts the date in the right part of the page, at top
            ' 70 above the first band.
            .left = A4横幅 - 450
            .top = 70
            .height = 50
            .width = 0
        End With

        uPd = pd

        上マージン = 50
        左マージン = 30
        枠左 = 90
        枠右 = 400
        枠上 = 900
        右マージン = 1400
        枠縦幅 = 600

        品名左 = 990
        品名右 = 1370

        ' Phone columns: TEL at 95, mobile at 95 + 400 = 495, and FAX back at 95 on the following
        ' line.
        sT = 95
        TEL右 = sT + 400
        FAX左 = sT

        枠横幅 = 800

        右端マージン = A4横幅 - 左マージン

        '****************************************
        '【基本情報】背景色
        '****************************************
        pd = New c印刷_Cell
        ' Each section starts with a grey band at left 30, 1700 - 30 = 1670 wide, followed by a
        ' near-white label cell at left 90 on the same top, so the section title sits inside the
        ' band.
        pdList.Add(pd)
        With pd
            .NoFrame = True
            .BackColor = 背景色Lightgrey
            .left = 左マージン
            .top = GH
            .height = 行
            .width = 右端マージン
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .BackColor = Color.FromArgb(254, 254, 254)
            .Text1 = "【基本情報】"
            .left = 90
            .top = GH
            .height = 行
            .width = 200
        End With

        'かな
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            ' The kana line is indented with full-width spaces and joins surname and given name
            ' with a half-width space.
            .Text1 = "　　　　　　　　" & cr.KanaSei & " " & cr.KanaMei
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 枠左
            .top = GH + 50
            .height = 50
            .width = 0
        End With
        uPd = pd
        sPd = pd
        Dim seibetubi As String
        seibetubi = cr.seibetu
        ' Adds 性 when the stored text lacks it, so 男 prints as 男性, while a value that already
        ' contains 性 is left unchanged.
        If InStr(seibetubi, "性") = 0 Then seibetubi &= "性"
        pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            s = cr.simei
            ' Names longer than eight characters are set in 8 point instead of 12; both cases use
            ' the same font name.
            If Len(s) > 8 Then
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
            Else
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
            End If
            .Text1 = "お客様氏名： " & s & " (" & seibetubi & ")"
        End With
        uPd = pd
        sPd = pd
        s = fc.d日付関係.__和暦YMD_MyDate内部用(cr.birth, "")
        ' The birth date text is formatted before the copy; the new cell is a rightward copy of
        ' the name cell, moved to left 枠上 (900).
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .left = 枠上
            .Text1 = "生年月日：" & s
        End With

        '年齢
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            ' Age sits at 1400 + 40 = 1440 and stays blank when the birth date is null; 年齢
            ' receives Date.MinValue as its second argument.
            .left = 右マージン + 40
            If Not mAdo.isNullDate(cr.birth) Then
                .Text1 = "年齢：" & fc.d日付関係.年齢(cr.birth, Date.MinValue) & "歳"
            End If

        End With

        ' Every separator follows this pattern: a copy of the row's anchor at the same position,
        ' turned into a zero-height grey line whose top is the anchor's bottom. Here the width
        ' runs to the page edge, e.g. a left of 90 gives 1700 - 90 = 1610.
        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .width = A4横幅 - .left
            .top = .top + .height
            .height = 0
            .FontColor = 色Gray
        End With

        ' The phone row is placed below uPd, the name cell, not below the age cell most recently
        ' copied into pd.
        pd = uPd.CellCopy(pdList, en.印刷セル_コピー方向.下)

        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .left = sT
            .Text1 = "TEL：" & cr.TEL
        End With
        tPd = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = TEL右
            .Text1 = "携帯：" & cr.TEL_keitai
        End With

        pd = tPd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .left = FAX左
            .Text1 = "FAX：" & cr.FAX
        End With
        tPd = pd

        ' This separator is 枠横幅 (800) wide and ends at 90 + 800 = 890, left of the family diagram
        ' column at 980.
        pd = tPd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .width = 枠横幅
            .top = .top + .height
            .height = 0
            .FontColor = 色Gray
        End With

        '住所
        pd = tPd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .Text1 = "住所：　〒" & cr.yubinNo
        End With
        uPd = pd
        sPd = pd
        sentence = m印刷処理.MakeSentence(cr.jusyo, 22, vbCrLf, False) '住所は22文字毎に改行

        ReDim Preserve sentence(3) '最大3段に制限
        pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)

        With pd
            .top = .top - 10

            .width = 0
            .Text1 = sentence(1)
            If sentence(2) <> "" Then
                .Text2 = sentence(2)
                .height = .height * 2
            End If
            If sentence(3) <> "" Then
                .Text3 = sentence(3)
                .height = CInt(Fix(.height * 1.5))
            End If

        End With

        uPd = pd
        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .width = 枠横幅
            ' The line's top is the bottom of the possibly enlarged address cell, so the line
            ' moves down with the number of address lines.
            .top = .top + .height
            .height = 0
            .FontColor = 色Gray
        End With

        '世帯類型
        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .height = 50
            .Text1 = "世帯類型：　" & cr.Setai
        End With

        uPd = pd
        sPd = pd
        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .width = 枠横幅
            .top = .top + .height
            .height = 0
            .FontColor = 色Gray
        End With

        'サービス開始
        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Text1 = "サービス開始：　開始日付：" & fc.d日付関係.__和暦YMD_MyDate内部用(cr.serviceKaisiBi, "")
        End With

        uPd = pd
        sPd = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Text1 = "　　　　　　　　中止日付：" & fc.d日付関係.__和暦YMD_MyDate内部用(cr.ServiceSyuryoBi, "")
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .top = .top - 10
            ' Mid$ from position 3 prints the stop reason without its first two characters; a
            ' value shorter than three characters prints as empty.
            .Text1 = "　　　　　　　　中止理由：" & Mid$(cr.serviceSyuryoRiyu, 3)
        End With

        uPd = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .left = 枠左
            .AttrLine = True
            .FrameBold = 4
            .width = 枠横幅
            .top = .top + .height
            .height = 0
            .FontColor = 色Gray
        End With

        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .left = 枠左
            .Text1 = "担当者：　　　　" & cr.TantosyaSimei
        End With

        uPd = pd
        sPd = pd
        ' しめ縄 records the y of the line under the 担当者 row; it becomes the lower end of the family
        ' diagram's vertical divider drawn further down.
        Dim しめ縄 As Integer = 0
        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .width = 枠横幅
            .top = .top + .height
            しめ縄 = .top
            .height = 0
            .FontColor = 色Gray
        End With

        pd = uPd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .NoFrame = True
            ' The E-Mail row is pushed 20 lower than a plain copy and has no frame; the address is
            ' passed through Mid_半角文字数指定 with 80 and True.
            .top = .top + 20
            .left = 枠左
            .Text1 = "E-Mail：" & fc.s文字関係.Mid_半角文字数指定(cr.EMail, 80, True)
        End With

        uPd = pd

        '**************************************************
        '家族図
        pd = uPd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            ' The family diagram heading is placed at absolute coordinates, left 980 and top 140 +
            ' 160 = 300, independent of the rows in the left column.
            .left = 980
            .top = GH + 160
            .Text1 = "家族構成図"
        End With
        ' PrintCell家族図 receives pdList, the user's diagram data and a start point 10 below and 15
        ' right of the heading (top 310, left 995), plus 8 and 36 as further arguments.
        PrintCell家族図(pdList, cr.家族図, pd.top + 10, pd.left + 15, 8, 36)

        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .FontColor = 色Gray
            .left = .left - 0
            .width = 0
            ' A zero-width grey line runs from the heading's top down to しめ縄, dividing the diagram
            ' column from the basic-information rows.
            .height = しめ縄 - .top
        End With
        ' Resets pd to the E-Mail cell, so the next section is positioned from the bottom of the
        ' left column rather than from the diagram.
        pd = uPd

        '**************************************************
        '   最新の被保険者証情報
        '**************************************************
        If PropIni.PrintOption利用者台帳_被保険者情報を印刷しない Then
            ' With insurer printing turned off, a copy of the E-Mail cell moved 20 down serves
            ' only as the reference point for the next band's GH.
            pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            pd.top = pd.top + 20
        Else
            ' Bands start 70 below the top of the last cell: with the E-Mail row at top T, this
            ' band is at T + 70 and its first row at T + 120.
            GH = pd.top + 70
            '背景色
            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .NoFrame = True
                .BackColor = 背景色Lightgrey
                .left = 左マージン
                .top = GH
                .height = 行
                .width = 右端マージン
            End With

            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .NoFrame = True
                .BackColor = Color.FromArgb(254, 254, 254)
                .Text1 = "【最新の被保険者証情報】"
                .left = 90
                .top = GH
                .height = 行
                .width = 400
            End With

            ' Fetches the insurer record with the same arguments makeRiyosyaList uses for its sort
            ' key, so the printed numbers match the values that order compares.
            Dim hokensyaInf As cCashHokensyo = cr.GetHokensyoInf(#12/31/2099#, False, "")
            ' The insurer name comes from a second lookup keyed by the insurer number just
            ' fetched.
            Dim hokensyaM As cデータ_保険者 = mCashManager.Get保険者情報(hokensyaInf.HokensyaNo)
            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .Text1 = "保険者番号：　　" & hokensyaInf.HokensyaNo & "　" & hokensyaM.保険者名
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 枠左
                .top = GH + 50
                .height = 50
                .width = 0
            End With
            uPd = pd
            sPd = pd
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pd
                .AttrLine = True
                .FrameBold = 4
                .left = 枠左
                .width = A4横幅 - .left
                .top = .top + .height
                .height = 0
                .FontColor = 色Gray
            End With

            ' Insurer rows reuse the basic section's pattern: each new row is a downward copy of
            ' the previous row's first cell (sPd), and extra columns are rightward copies given a
            ' fixed left.
            pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "被保険者番号：　" & hokensyaInf.HihoNo
            End With
            uPd = pd
            sPd = pd
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .left = 枠上
                .Text1 = "申請区分：" & hokensyaInf.SinseiKubun
            End With

            pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                s = fc.d日付関係.__和暦YMD_MyDate内部用(hokensyaInf.ShutokuBi(False), "")

                tawk = fc.d日付関係.__和暦YMD_MyDate内部用(hokensyaInf.syuryoBi(False), "")
                .top = .top - 10
                .Text1 = "　　　　　　　　有効期間：" & s
                .Text1 &= " ～ " & tawk
            End With
            uPd = pd
            sPd = pd
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                ' 要介護度 sits at 1400 - 100 = 1300, on the same row as the validity period.
                .left = 右マージン - 100
                .Text1 = "要介護度：" & hokensyaInf.Yokaigodo
            End With

            pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pd
                .AttrLine = True
                .FrameBold = 4
                .width = A4横幅 - .left
                .top = .top + .height
                .height = 0
                .FontColor = 色Gray
            End With
        End If

        ' Subtracting 行 places this band 40 below the top of the last cell instead of 70.
        GH = pd.top + 70 - 行
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .NoFrame = True
            .BackColor = 背景色Lightgrey
            .left = 左マージン
            .top = GH
            .height = 行
            .width = 右端マージン
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .BackColor = Color.FromArgb(254, 254, 254)
            .Text1 = "【医療機関情報】"
            .left = 90
            .top = GH
            .height = 行
            .width = 290
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "主治医1：　　　 " & cr.Syujii_Simei
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 枠左
            .top = GH + 50
            .height = 50
            .width = 0
        End With
        uPd = pd
        sPd = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 枠上
            .Text1 = "病院名：" & cr.Syujii_ByoinMei & " " & cr.Syujii_ByoinKaMei
        End With

        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .left = 枠左
            .width = A4横幅 - .left
            .top = .top + .height
            .height = 0
            .FontColor = 色Gray
        End With

        pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Text1 = "住所：　　　　　〒" & cr.Syujii_YubinNo
        End With
        uPd = pd
        sPd = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 品名左
            .Text1 = "TEL：" & cr.Syujii_TEL
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 品名右
            .Text1 = "FAX：" & cr.Syujii_FAX
        End With
        sentence = m印刷処理.MakeSentence(cr.Syujii_Jusyo, 35, vbCrLf, False)
        ReDim Preserve sentence(2)
        pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .top = .top - 10
            .width = 0
            .Text1 = "　　　　　　　　" & sentence(1)

            If sentence(2) <> "" Then
                .Text2 = "　　　　　　　　" & sentence(2)
                .height = .height * 2
            End If

        End With

        uPd = pd

        ' A thin 14-high band at left 80, 1620 wide, separates two doctors. GH then drops by 行, so
        ' the next row's top is the band plus 20: band at T + 70, row at T + 70 - 30 + 50 = T +
        ' 90.
        GH = pd.top + 70
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .NoFrame = True
            .BackColor = 背景色Lightgrey
            .left = 左マージン + 50
            .top = GH
            .height = 14
            .width = 右端マージン - 50
        End With

        GH = GH - 行
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "主治医2：　　　 " & cr.歯科医_氏名
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 枠左
            .top = GH + 50
            .height = 50
            .width = 0
        End With

        uPd = pd
        sPd = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 枠上
            .Text1 = "病院名：" & cr.歯科医_病院名 & " " & cr.歯科医_病院科名
        End With

        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .left = 枠左
            .width = A4横幅 - .left
            .top = .top + .height
            .height = 0
            .FontColor = 色Gray
        End With


        pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Text1 = "住所：　　　　　〒" & cr.歯科医_郵便番号
        End With
        uPd = pd
        sPd = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 品名左
            .Text1 = "TEL：" & cr.歯科医_TEL
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 品名右
            .Text1 = "FAX：" & cr.歯科医_FAX
        End With
        sentence = m印刷処理.MakeSentence(cr.歯科医_住所, 35, vbCrLf, False)
        ReDim Preserve sentence(2)
        pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .top = .top - 10
            .width = 0
            .Text1 = "　　　　　　　　" & sentence(1)

            If sentence(2) <> "" Then
                .Text2 = "　　　　　　　　" & sentence(2)
                .height = .height * 2
            End If

        End With

        uPd = pd

        ' Each flag stays True only when all three of its fields are empty strings.
        Is医療情報3空白 = True
        If cr.医療情報3_氏名 <> "" OrElse cr.医療情報3_病院名 <> "" OrElse cr.医療情報3_病院科名 <> "" Then
            Is医療情報3空白 = False
        End If

        IsRenraku3空白 = True
        If cr.Renraku3_Simei <> "" OrElse cr.Renraku3_Kankei <> "" OrElse cr.Renraku3_Jusyo <> "" Then
            IsRenraku3空白 = False
        End If

        ' The third doctor block prints when it has data, and also when contact 3 is empty, even
        ' if the doctor fields are blank. It is skipped only when contact 3 has data and doctor 3
        ' has none. In that case GH is the last row's top + 70.
        If IsRenraku3空白 OrElse Not Is医療情報3空白 Then
            GH = pd.top + 70
            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .NoFrame = True
                .BackColor = 背景色Lightgrey
                .left = 左マージン + 50
                .top = GH
                .height = 14
                .width = 右端マージン - 50
            End With

            GH = GH - 行
            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .Text1 = "主治医3：　　　 " & cr.医療情報3_氏名
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 枠左
                .top = GH + 50
                .height = 50
                .width = 0
            End With

            uPd = pd
            sPd = pd
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .left = 枠上
                .Text1 = "病院名：" & cr.医療情報3_病院名 & " " & cr.医療情報3_病院科名
            End With

            pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pd
                .AttrLine = True
                .FrameBold = 4
                .left = 枠左
                .width = A4横幅 - .left
                .top = .top + .height
                .height = 0
                .FontColor = 色Gray
            End With


            pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "住所：　　　　　〒" & cr.医療情報3_郵便番号
            End With
            uPd = pd
            sPd = pd
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .left = 品名左
                .Text1 = "TEL：" & cr.医療情報3_TEL
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .left = 品名右
                .Text1 = "FAX：" & cr.医療情報3_FAX
            End With
            sentence = m印刷処理.MakeSentence(cr.医療情報3_住所, 35, vbCrLf, False)

            ReDim Preserve sentence(2)
            pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .top = .top - 10
                .width = 0
                .Text1 = "　　　　　　　　" & sentence(1)

                If sentence(2) <> "" Then
                    .Text2 = "　　　　　　　　" & sentence(2)
                    .height = .height * 2
                End If

            End With

            uPd = pd
            pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pd
                .AttrLine = True
                .FrameBold = 4
                .left = 枠左
                .width = 0
                .top = .top + .height
                .height = 0
                .FontColor = 色Gray
            End With
            ' After the third doctor block, the next band starts 70 - 30 - 20 = 20 below the
            ' closing line's top.
            GH = pd.top + 70 - 行 - 20
        Else
            ' Without the third doctor block, the band sits 70 below the top of the second
            ' doctor's address cell.
            GH = pd.top + 70
        End If

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .NoFrame = True
            .BackColor = 背景色Lightgrey
            .left = 左マージン
            .top = GH
            .height = 行
            .width = 右端マージン
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .BackColor = Color.FromArgb(254, 254, 254)
            .Text1 = "【薬局情報】"
            .left = 90
            .top = GH
            .height = 行
            .width = 210
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "薬局：　　　　　" & cr.薬局_担当者名
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 枠左
            .top = GH + 50
            .height = 50
            .width = 0
        End With
        uPd = pd
        sPd = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 枠上
            .Text1 = "薬局名：" & cr.薬局_薬局名
        End With

        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .left = 枠左
            .width = A4横幅 - .left
            .top = .top + .height
            .height = 0
            .FontColor = 色Gray
        End With


        pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Text1 = "住所：　　　　　〒" & cr.薬局_郵便番号
        End With
        uPd = pd
        sPd = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 品名左
            .Text1 = "TEL：" & cr.薬局_TEL
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 品名右
            .Text1 = "FAX：" & cr.薬局_FAX
        End With
        sentence = m印刷処理.MakeSentence(cr.薬局_住所, 35, vbCrLf, False)

        ReDim Preserve sentence(2)
        pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)

        With pd
            .top = .top - 10
            .width = 0
            .Text1 = "　　　　　　　　" & sentence(1)

            If sentence(2) <> "" Then
                .Text2 = "　　　　　　　　" & sentence(2)
                .height = .height * 2
            End If

        End With

        uPd = pd
        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .left = 枠左
            .width = A4横幅 - .left
            .top = .top + .height
            .height = 0
            .FontColor = 色Gray
        End With

        GH = pd.top + 70 - 行
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .NoFrame = True
            .BackColor = 背景色Lightgrey
            .left = 左マージン
            .top = GH
            .height = 行
            .width = 右端マージン
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .BackColor = Color.FromArgb(254, 254, 254)
            .Text1 = "【連絡先情報】"
            .left = 90
            .top = GH
            .height = 行
            .width = 250
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "氏名：　　　　　" & cr.Renraku1_Simei
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 枠左
            .top = GH + 50
            .height = 50
            .width = 0
        End With
        uPd = pd
        sPd = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 枠上
            .Text1 = "関係：" & cr.Renraku1_Kankei
        End With
        ' Val turns the 請求書_送付先 setting into a number: 1, 2 and 3 mark contacts 1 to 3, and any
        ' text Val reads as 0 marks none. The marker has zero width, is right-aligned and sits at
        ' left 1800, past the 1700 page width.
        If Val(cr.請求書_送付先) = 1 Then
            送付先Pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With 送付先Pd
                .BackColor = Color.Transparent
                .left = A4横幅 + 100
                .width = 0
                .Text1 = "★【請求書送付先】"
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            End With
        End If
        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .left = 枠左
            .width = A4横幅 - .left
            .top = .top + .height
            .height = 0
            .FontColor = 色Gray
        End With


        pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Text1 = "住所：　　　　　〒" & cr.Renraku1_YubinNo
        End With
        uPd = pd
        sPd = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            ' Contact address rows use four columns: postcode at 90, TEL at 枠縦幅 (600), mobile at
            ' 990 and FAX at 1370.
            .left = 枠縦幅
            .Text1 = "TEL：" & cr.Renraku1_TEL
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 品名左
            .Text1 = "携帯：" & cr.Renraku1_TEL_Keitai
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 品名右
            .Text1 = "FAX：" & cr.Renraku1_FAX
        End With

        sentence = m印刷処理.MakeSentence(cr.Renraku1_Jusyo, 35, vbCrLf, False)
        ReDim Preserve sentence(2)
        pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .top = .top - 10
            .width = 0
            .Text1 = "　　　　　　　　" & sentence(1)

            If sentence(2) <> "" Then
                .Text2 = "　　　　　　　　" & sentence(2)
                .height = .height * 2
            End If
        End With

        uPd = pd
        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .left = 枠左
            .width = A4横幅 - .left
            .top = .top + .height
            .height = 0
            .FontColor = 色Gray
        End With

        ' The E-Mail row goes below the contact's address cell, and that cell's height reflects
        ' any second address line.
        pd = uPd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .NoFrame = True
            .left = 枠左
            .Text1 = "E-Mail：" & fc.s文字関係.Mid_半角文字数指定(cr.Renraku1_EMail, 80, True)
        End With

        ' Contact 2 begins with a thin band 50 below the E-Mail row's top, rather than the 70 used
        ' before full section bands.
        GH = pd.top + 50
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .NoFrame = True
            .BackColor = 背景色Lightgrey
            .left = 左マージン + 50
            .top = GH
            .height = 14
            .width = 右端マージン - 50
        End With

        GH = GH - 行
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "氏名：　　　　　" & cr.Renraku2_Simei
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 枠左
            .top = GH + 50
            .height = 50
            .width = 0
        End With
        uPd = pd
        sPd = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 枠上
            .Text1 = "関係：" & cr.Renraku2_Kankei
        End With

        If Val(cr.請求書_送付先) = 2 Then
            送付先Pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With 送付先Pd
                .BackColor = Color.Transparent
                .left = A4横幅 + 100
                .width = 0
                .Text1 = "★【請求書送付先】"
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            End With
        End If

        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .left = 枠左
            .width = A4横幅 - .left
            .top = .top + .height
            .height = 0
            .FontColor = 色Gray
        End With

        pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Text1 = "住所：　　　　　〒" & cr.Renraku2_YubinNo
        End With
        uPd = pd
        sPd = pd
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 枠縦幅
            .Text1 = "TEL：" & cr.Renraku2_TEL

        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 品名左
            .Text1 = "携帯：" & cr.Renraku2_TEL_Keitai
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = 品名右
            .Text1 = "FAX：" & cr.Renraku2_FAX
        End With

        sentence = m印刷処理.MakeSentence(cr.Renraku2_Jusyo, 35, vbCrLf, False)
        ReDim Preserve sentence(2)
        pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .top = .top - 10
            .width = 0
            .Text1 = "　　　　　　　　" & sentence(1)

            If sentence(2) <> "" Then
                .Text2 = "　　　　　　　　" & sentence(2)
                .height = .height * 2
            End If
        End With

        uPd = pd
        pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .AttrLine = True
            .FrameBold = 4
            .left = 枠左
            .width = A4横幅 - .left
            .top = .top + .height
            .height = 0
            .FontColor = 色Gray
        End With


        pd = uPd.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With pd
            .NoFrame = True
            .left = 枠左
            .Text1 = "E-Mail：" & fc.s文字関係.Mid_半角文字数指定(cr.Renraku2_EMail, 80, True)
        End With

        ' Contact 3 prints only when its name, relation or address is filled; otherwise pd stays
        ' on contact 2's E-Mail row, and the next band is placed from there.
        If Not IsRenraku3空白 Then

            GH = pd.top + 50
            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .NoFrame = True
                .BackColor = 背景色Lightgrey
                .left = 左マージン + 50
                .top = GH
                .height = 14
                .width = 右端マージン - 50
            End With

            GH = GH - 行
            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .Text1 = "氏名：　　　　　" & cr.Renraku3_Simei
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = True
                .left = 枠左
                .top = GH + 50
                .height = 50
                .width = 0
            End With
            uPd = pd
            sPd = pd
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .left = 枠上
                .Text1 = "関係：" & cr.Renraku3_Kankei
            End With

            If Val(cr.請求書_送付先) = 3 Then
                送付先Pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)
                With 送付先Pd
                    .BackColor = Color.Transparent
                    .left = A4横幅 + 100
                    .width = 0
                    .Text1 = "★【請求書送付先】"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                End With
            End If

            pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pd
                .AttrLine = True
                .FrameBold = 4
                .left = 枠左
                .width = A4横幅 - .left
                .top = .top + .height
                .height = 0
                .FontColor = 色Gray
            End With

            pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "住所：　　　　　〒" & cr.Renraku3_YubinNo
            End With
            uPd = pd
            sPd = pd
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .left = 枠縦幅
                .Text1 = "TEL：" & cr.Renraku3_TEL
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .left = 品名左
                .Text1 = "携帯：" & cr.Renraku3_TEL_Keitai
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .left = 品名右
                .Text1 = "FAX：" & cr.Renraku3_FAX
            End With

            sentence = m印刷処理.MakeSentence(cr.Renraku3_Jusyo, 35, vbCrLf, False)

            ReDim Preserve sentence(2)
            pd = pd.CellCopy(sPd, pdList, en.印刷セル_コピー方向.下, 1)

            With pd
                .top = .top - 10
                .width = 0
                .Text1 = "　　　　　　　　" & sentence(1)

                If sentence(2) <> "" Then
                    .Text2 = "　　　　　　　　" & sentence(2)
                    .height = .height * 2
                End If

            End With

            uPd = pd
            pd = pd.CellCopy(uPd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pd
                .AttrLine = True
                .FrameBold = 4
                .left = 枠左

                .width = A4横幅 - .left
                .top = .top + .height
                .height = 0
                .FontColor = 色Gray
            End With
            pd = uPd.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With pd
                .NoFrame = True
                .left = 枠左
                .Text1 = "E-Mail：" & fc.s文字関係.Mid_半角文字数指定(cr.Renraku3_EMail, 80, True)
            End With

        End If
        '**************************************************
        GH = pd.top + 70
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .NoFrame = True
            .BackColor = 背景色Lightgrey
            .left = 左マージン
            .top = GH
            .height = 行
            .width = 右端マージン
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .BackColor = Color.FromArgb(254, 254, 254)
            .Text1 = "【その他情報】"
            .left = 90
            .top = GH
            .height = 行
            .width = 230
        End With

        '備考
        If PropIni.PrintOption利用者台帳_備考を画面の1行に合わせて印刷する Then
            ' Remarks wrap at 19 characters when the ini option is on, otherwise at 34.
            sentence = m印刷処理.MakeSentence(cr.備考, 19, vbCrLf, False)
        Else
            sentence = m印刷処理.MakeSentence(cr.備考, 34, vbCrLf, False)
        End If

        ' Caps the remarks at nine lines (indexes 1 to 9), padding with Nothing when there are
        ' fewer. The cap drops to six lines when doctor 3 and contact 3 both hold data, which is
        ' when both extra blocks print.
        ReDim Preserve sentence(9)
        If Not Is医療情報3空白 AndAlso Not IsRenraku3空白 Then

            ReDim Preserve sentence(6)
        End If
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "備考：　　　　　" & sentence(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 枠左
            .top = GH + 50
            .height = 50
            .width = 0
        End With
        uPd = pd
        sPd = pd
        For i = 2 To Math.Min(sentence.Length - 1, 9)
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .top = .top - 10
                .left = 枠左
                .Text1 = "　　　　　　　　" & sentence(i)
            End With
        Next

        ' The closing line under the remarks is drawn unless both third entries hold data.
        If Is医療情報3空白 OrElse IsRenraku3空白 Then
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pd
                .AttrLine = True
                .FrameBold = 4
                .left = 枠左
                .width = A4横幅 - .left
                .top = .top + .height
                .height = 0
                .FontColor = 色Gray
            End With
        End If

    End Sub

    ''' <summary>
    ''' 利用者台帳ソート用クラス
    ''' </summary>
    Private Class cソート_利用者データ
        Implements IComparer(Of cCashRiyosya)

        ''' <summary>
        ''' 大小比較
        ''' </summary>
        ''' <param name="x">較べられるオブジェクト</param>
        ''' <param name="y">較べるオブジェクト</param>
        ''' <returns>負ならx&lt;y、正ならx>y(順番入れ替え)、0ならx=y</returns>
        Public Function Compare(ByVal x As cCashRiyosya, ByVal y As cCashRiyosya) As Integer Implements System.Collections.Generic.IComparer(Of cCashRiyosya).Compare

            'どちらか一方がNothingのとき
            If x Is Nothing AndAlso y Is Nothing Then
                ' Two Nothing values count as equal, and a single Nothing sorts before any user.
                Return 0
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            End If

            '****************************************
            '氏名(かな)
            '****************************************
            If c印刷_利用者台帳.Isソート順_氏名 = True Then
                '姓名をソート用に半角に直してから比較
                Dim sK_X As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.KanaSei & " " & x.KanaMei)
                ' Both kana names are joined with a space and passed through f_Adjustソート用_姓名, so x
                ' and y receive the same adjustment before they are compared.
                Dim sK_Y As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.KanaSei & " " & y.KanaMei)
                '文字の大小比較
                If StrComp(sK_X, sK_Y) < 0 Then Return -1
                ' StrComp is called without a compare argument; names that compare equal fall
                ' through to the final Return 0, with no secondary key.
                If StrComp(sK_X, sK_Y) > 0 Then Return 1
                '****************************************
                '保険者番号、被保番号
                '****************************************
            Else
                '保険者番号、被保番号抽出
                Dim sH_X As String = x.印刷ソート用_保険者_被保番号
                ' These keys are set only in makeRiyosyaList's all-users branch; the single-key
                ' path yields just one user, so that user is never compared.
                Dim sH_Y As String = y.印刷ソート用_保険者_被保番号

                '文字の大小比較
                If sH_X = sH_Y Then Return 0 '等しい時は終了
                If sH_X < sH_Y Then Return -1
                ' Uses VB string operators on the combined keys, so the order is character by
                ' character and not numeric: "9" sorts after "10".
                If sH_X > sH_Y Then Return 1
            End If

            ' Reached when name order is on and the adjusted names compare equal, so the two users
            ' are treated as tied.
            Return 0
        End Function
    End Class

End Class

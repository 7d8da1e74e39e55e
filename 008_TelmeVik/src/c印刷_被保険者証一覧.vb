''' <summary>
''' Builds the printed list of care insurance certificates. It picks users from the cached user list
''' according to the shared option flags and stamps each one with print fields taken from one chosen
''' certificate record. It then sorts them and lays out pages as lists of print cells, which it
''' appends to m印刷処理.PrintDataListOfList. Exec被保険者証一覧印刷 calls makeRiyosyaList, then the header,
''' detail and footer routines for each page, passing the next row's top along by reference. The
''' shared fields must be set before Exec runs, since both the filtering and the sorting read them.
''' </summary>
Public Class c印刷_被保険者証一覧
    Inherits cデータ_基本

    ''' <summary>
    ''' Shared and read by the nested comparer as well as the header. True sorts and titles the list
    ''' by kana name; False sorts by insurer number, then insured number.
    ''' </summary>
    Public Shared Isソート順_氏名 As Boolean = True
    ''' <summary>
    ''' Shown at the header's top right, and compared with each row's end of validity to decide
    ''' whether the row gets the "●" mark.
    ''' </summary>
    Public Shared 印刷日付 As Date

    ''' <summary>
    ''' At most one of the two date modes takes effect, because makeRiyosyaList and the header label
    ''' both test the start mode first. 指定年月日 is the date that both modes compare against.
    ''' </summary>
    Public Shared Is開始日付指定 As Boolean = False
    Public Shared Is終了日付指定 As Boolean = False
    Public Shared 指定年月日 As Date

    Public Shared Is無効の利用者を印刷しない As Boolean = False
    Public Shared Is死亡した利用者を印刷しない As Boolean = False
    ''' <summary>
    ''' When set, the date options are ignored. Only users to whom Set保険証期限切れ情報 gives a non-blank
    ''' mark are printed, grouped by that mark.
    ''' </summary>
    Public Shared Is3ヶ月後以内に終了する利用者のみ印刷する As Boolean = False

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub Exec被保険者証一覧印刷()

        ' The list must be sorted before paging, because the page breaks below follow changes of
        ' 印刷用_終了期限_マーク between neighbouring users.
        Dim crList As List(Of cCashRiyosya) = Me.makeRiyosyaList
        crList.Sort(New cソート_利用者データ)

        Dim pdList As List(Of c印刷_Cell) = Nothing
        Dim riyosyaPageCount As Integer = 0
        Dim pageCount As Integer = 0
        Dim topOfDetail As Integer = 0

        ' i期限別Count counts the users of the current mark group across pages. It is reset only when
        ' the group changes, so the figure printed at a group change is the size of the whole
        ' group.
        Dim i期限別Count As Integer = 0
        Dim i3ヶ月以内の期限切れ利用者マーク As Boolean = False
        For i As Integer = 0 To crList.Count - 1
            Dim cr As cCashRiyosya = crList(i)
            ' A mark that differs from the previous user's mark ends the group and forces a new
            ' page, even if the current page is not full.
            If 0 < i AndAlso crList(i).印刷用_終了期限_マーク <> crList(i - 1).印刷用_終了期限_マーク Then
                i3ヶ月以内の期限切れ利用者マーク = True
            End If
            ' A new page starts at the first user, after 24 rows, or at a group change. Otherwise
            ' the jump goes straight to adding the row.
            If 0 = riyosyaPageCount OrElse 24 = riyosyaPageCount Then
            ElseIf i3ヶ月以内の期限切れ利用者マーク = False Then
                GoTo label_ヘッダへ
            End If

            If 0 < riyosyaPageCount Then
                ' Closes the previous page. The group count is printed only when a group change
                ' caused this break.
                Me.print被保険者証一覧_フッタ(pdList, crList.Count, pageCount, (Not i3ヶ月以内の期限切れ利用者マーク AndAlso i = crList.Count - 1), i3ヶ月以内の期限切れ利用者マーク, i期限別Count)
                m印刷処理.PrintDataListOfList.Add(pdList)
            End If

            pdList = New List(Of c印刷_Cell)
            ' The page label is chosen from the mark of the user who opens the page.
            Me.print被保険者証一覧_ヘッダ(pdList, topOfDetail, crList(i).印刷用_終了期限_マーク)
            riyosyaPageCount = 0
            pageCount += 1

            ' Reset before the increment below, so the first user of the new group counts as 1.
            If i3ヶ月以内の期限切れ利用者マーク Then
                i期限別Count = 0
            End If
            i3ヶ月以内の期限切れ利用者マーク = False

label_ヘッダへ:
            riyosyaPageCount += 1
            i期限別Count += 1

            Me.print被保険者証一覧_明細(cr, pdList, topOfDetail)
        Next
        ' Closes the last page with the grand total, adding the group count when the last user
        ' carries a mark. With an empty list the loop never runs, so nothing is added and the last
        ' element is never read.
        If 0 < riyosyaPageCount Then
            Me.print被保険者証一覧_フッタ(pdList, crList.Count, pageCount, True, ("" <> crList(crList.Count - 1).印刷用_終了期限_マーク), i期限別Count)
            m印刷処理.PrintDataListOfList.Add(pdList)
        End If
    End Sub

    ''' <summary>
    ''' Returns the users to print, each with print fields filled from the certificate record that
    ''' the active mode selects.
    ''' </summary>
    Private Function makeRiyosyaList() As List(Of cCashRiyosya)
        Dim crList As New List(Of cCashRiyosya)
        For Each cr As cCashRiyosya In mCashManager.mRiyosya
            With cr
                If cr Is Nothing OrElse "" = cr.PK_Key Then
                    Continue For
                End If

                Dim hokensyo As cCashHokensyo = Nothing
                If Is無効の利用者を印刷しない AndAlso cr.IsYuko = False Then
                    Continue For
                End If
                ' With the deceased option set, users whose serviceSyuryoRiyu starts with "4" are
                ' left out.
                If Is死亡した利用者を印刷しない AndAlso "4" = Mid(cr.serviceSyuryoRiyu, 1, 1) Then
                    Continue For
                End If
                ' Cleared for every kept user, so a mark left on the cached object by an earlier
                ' run cannot affect this run's sorting or paging.
                cr.印刷用_終了期限_マーク = ""

                If Is3ヶ月後以内に終了する利用者のみ印刷する Then
                    ' Uses today's certificate record, falling back to the one valid on 12/31/2099
                    ' when today's record has no insured number.
                    hokensyo = cr.GetHokensyoInf(fc.d日付関係.当日, False, "")
                    If "" = hokensyo.HihoNo Then
                        hokensyo = cr.GetHokensyoInf(#12/31/2099#, False, "")
                    End If
                    Dim kigenColor As Color = Color.Black
                    Dim str As String = ""
                    ' Set保険証期限切れ情報 fills str from the record's end date. A blank result means no
                    ' mark, and the user is skipped.
                    m利用者リスト_大信田担当分.Set保険証期限切れ情報(kigenColor, str, hokensyo.syuryoBi, Date.MinValue)
                    If "" = Trim(str) Then
                        Continue For
                    End If
                    cr.印刷用_終了期限_マーク = Trim(str)

                Else
                    Dim b対象利用者データか As Boolean = False
                    ' Start mode: the user qualifies if any record starts between the first of the
                    ' specified month and the specified date itself; a date of the 20th accepts
                    ' starts from the 1st through the 20th. Exit For leaves hokensyo on the
                    ' matching record for use below.
                    If Is開始日付指定 Then
                        For Each hokensyo In cr.hokensyoData
                            If hokensyo Is Nothing Then
                                Continue For
                            End If
                            If fc.d日付関係.月初(指定年月日) <= hokensyo.始期 AndAlso hokensyo.始期 <= 指定年月日 Then
                                b対象利用者データか = True
                                Exit For
                            End If
                        Next
                    ElseIf Is終了日付指定 Then
                        ' End mode: the record valid on the specified date must end exactly on
                        ' that date, and the record valid on 12/31/2099 must start no later than
                        ' that end date.
                        hokensyo = cr.GetHokensyoInf(指定年月日, False, "")
                        If 指定年月日 = hokensyo.syuryoBi Then
                            Dim hoken As cCashHokensyo = cr.GetHokensyoInf(#12/31/2099#, False, "")
                            If hokensyo.syuryoBi >= hoken.始期 Then
                                b対象利用者データか = True
                            End If
                        End If
                    Else
                        ' No date mode: every user qualifies, using today's record or, failing
                        ' that, the 12/31/2099 one.
                        hokensyo = cr.GetHokensyoInf(fc.d日付関係.当日, False, "")
                        If "" = hokensyo.HihoNo Then
                            hokensyo = cr.GetHokensyoInf(#12/31/2099#, False, "")
                        End If
                        b対象利用者データか = True
                    End If
                    If b対象利用者データか = False Then
                        Continue For
                    End If
                End If

                ' Sort key made of a 6-digit insurer number and a 10-digit insured number, each
                ' left-padded with zeros and cut to its rightmost digits; "1234" and "56" give
                ' "001234" followed by "0000000056". The detail row splits this key apart again at
                ' character 7.
                cr.印刷ソート用_保険者_被保番号 = Right("000000" & hokensyo.HokensyaNo, 6) & Right("0000000000" & hokensyo.HihoNo, 10)

                cr.印刷用_有効期間_開始 = hokensyo.始期
                cr.印刷用_有効期間_終了 = hokensyo.syuryoBi
                cr.印刷用_要介護度 = hokensyo.Yokaigodo
                ' Day 0 of the start month is the last day of the previous month, so a start of 15
                ' April gives 31 March. This fetches the record in force just before the current
                ' one, to read the previous care level.
                hokensyo = cr.GetHokensyoInf(DateSerial(fc.d日付関係.西暦Y_Int(hokensyo.始期), fc.d日付関係.西暦M_Int(hokensyo.始期), 0), False, "")
                If "" <> hokensyo.HihoNo Then
                    cr.直前の要介護度 = hokensyo.Yokaigodo
                Else
                    cr.直前の要介護度 = ""
                End If
                crList.Add(cr)
            End With
            fc._DoEvents()
        Next
        Return crList
    End Function

    ''' <summary>
    ''' Adds the title, date, mode label, grey band, column captions and a bold rule, and returns
    ''' the top of the first detail row through endOfTop. The mark's length picks the label: 1, 2 or
    ''' 3 characters give one, two or three months, and a longer mark leaves the label text unset.
    ''' </summary>
    Private Sub print被保険者証一覧_ヘッダ(ByVal pdList As List(Of c印刷_Cell), ByRef endOfTop As Integer, ByVal i3ヶ月以内の期限切れ利用者マーク As String)

        Dim enFC As Color = System.Drawing.Color.FromArgb(CType(212, Byte), CType(212, Byte), CType(212, Byte))
        Dim line, tate, w, xxx As Integer
        Dim pd As c印刷_Cell
        Dim work() As String = New String(0) {}

        ' These horizontal positions are repeated in the detail routine, so moving a column here
        ' needs the same change there.
        line = 2690
        tate = 50

        xxx = 20

        Dim margin As Integer = 30

        w = 1530
        Dim cells As Integer = 1570
        Dim cells2 As Integer = 200

        Dim ph As Integer = 600
        Dim pn As Integer = ph + 250
        Dim pd2 As Integer = pn + 300
        Dim sei As Integer = pd2 + 330
        Dim riyuu As Integer = sei + 80
        Dim kikan As Integer = riyuu + 40
        Dim youkai As Integer = 2420
        Dim che As Integer = youkai + 170 - 20

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック" : .Fontsize = 13 : .FontBold = True
            .WithUnderLine = 4
            If Isソート順_氏名 Then
                .Text1 = "   " & "被 保 険 者 証 一 覧 (名前順)" & "   "
            Else
                .Text1 = "   " & "被 保 険 者 証 一 覧 (保険者番号・被保険者番号順)" & "   "
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0 : .top = 170 : .height = 0 : .width = line
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False
            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(印刷日付, "")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = line - 450 : .top = 70 : .height = 50 : .width = 0
        End With
        pd = New c印刷_Cell
        pdList.Add(pd)

        If 0 < Len(i3ヶ月以内の期限切れ利用者マーク) Then
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False
                Dim str As String = "有効期間切れ："
                If 1 = Len(i3ヶ月以内の期限切れ利用者マーク) Then
                    .Text1 = str & "一ヶ月以内"
                ElseIf 2 = Len(i3ヶ月以内の期限切れ利用者マーク) Then
                    .Text1 = str & "二ヶ月以内"
                ElseIf 3 = Len(i3ヶ月以内の期限切れ利用者マーク) Then
                    .Text1 = str & "三ヶ月以内"
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                .NoFrame = True
                .left = 50 : .top = 70 : .height = 50 : .width = 0
            End With
        Else
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False
                ' Without a mark, the label shows the specified month only when 指定年月日 is not null
                ' and a date mode is on.
                If Not mAdo.isNullDate(指定年月日) Then
                    If Is開始日付指定 Then
                        .Text1 = "開始月指定：" & fc.d日付関係.和暦YM(指定年月日, False)
                    ElseIf Is終了日付指定 Then
                        .Text1 = "終了月指定：" & fc.d日付関係.和暦YM(指定年月日, False)
                    End If
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                .NoFrame = True
                .left = 50 : .top = 70 : .height = 50 : .width = 0
            End With
        End If

        Dim wnew As Integer

        wnew = line - xxx

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .NoFrame = True
            .BackColor = enFC
            .left = xxx : .top = cells2 : .height = 20 : .width = wnew
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False
            .Text1 = "　　" & "保険者番号・保険者名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = margin + 20 : .top = cells2 + 40 : .height = 55 : .width = 0
        End With
        ' Each caption is copied to the right of the previous cell and then repositioned, so font
        ' settings carry over until changed. The 7-point size set here is put back to 10 for the
        ' next caption.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック" : .Fontsize = 7
            .left = youkai - 140
            .Text1 = "直前の"
            .Text2 = "要介護度"
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10
            .left = ph
            .Text1 = "被保険者番号"
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = pn + 30
            .Text1 = "氏名"
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = pd2 + 30
            .Text1 = "生年月日"
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = sei - 15
            .Text1 = "性別"
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = riyuu - 5
            .Text1 = "有効"
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = kikan + 200
            .Text1 = "認定の有効期間"
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = youkai
            .Text1 = "要介護度"
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = che
            .Text1 = "担当者"
        End With
        ' With the captions at cells2 + 40 = 240 and a height of 55, the first row starts at 295.
        endOfTop = pd.top + 55

        ' The bold rule is copied in place and moved to the bottom of the caption row.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .left = xxx
            .AttrLine = True : .FrameBold = 2
            .width = line - .left : .top += .height : .height = 0
        End With
    End Sub

    ''' <summary>
    ''' Adds one row at TopOfDetail and advances it by the row height of 55. A full page of 24 rows
    ''' therefore ends at 295 + 24 × 55 = 1615, above the page number at 1750.
    ''' </summary>
    Private Sub print被保険者証一覧_明細(ByVal cr As cCashRiyosya, ByVal pdList As List(Of c印刷_Cell), ByRef TopOfDetail As Integer)
        Dim startTerm As String
        Dim endTerm As String
        Dim line, tate, w As Integer
        Dim pd As c印刷_Cell

        line = 2690
        tate = 20

        Dim margin As Integer = 30

        w = 1530
        Dim cells As Integer = 1570
        Dim cells2 As Integer = 200

        Dim ph As Integer = 600
        Dim pn As Integer = ph + 250
        Dim pd2 As Integer = pn + 300
        Dim sei As Integer = pd2 + 330
        Dim riyuu As Integer = sei + 80
        Dim kikan As Integer = riyuu + 40
        Dim youkai As Integer = 2420
        Dim che As Integer = youkai + 170 - 20

        ' Created before TopOfDetail advances, so the previous care level sits 30 below this row's
        ' top, under the care-level column.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .NoFrame = True : .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .top = TopOfDetail + 30
            .left = youkai - 80
            ' Padded with full-width spaces and cut to four characters, so the parentheses keep a
            ' fixed width; an empty value prints as four spaces.
            .Text1 = "(" & Mid(cr.直前の要介護度 & "　　　　", 1, 4) & ")"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True : .left = margin
            ' The insurer is looked up by the first six characters of the sort key built in
            ' makeRiyosyaList.
            Dim hk As cデータ_保険者 = mCashManager.Get保険者情報(Mid(cr.印刷ソート用_保険者_被保番号, 1, 6))
            .Text1 = hk.保険者番号 & " " & Mid(hk.保険者名, 1, 15)
            .top = TopOfDetail : .width = 0 : .height = 55
            TopOfDetail = pd.top + .height
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = ph
            .Text1 = Mid(cr.印刷ソート用_保険者_被保番号, 7)
            ' An all-zero insured number comes from an empty HihoNo, so it prints blank.
            If "0000000000" = .Text1 Then .Text1 = ""
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = pn
            .Text1 = fc.s文字関係.Mid_半角文字数指定(cr.simei, 15, False)
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = pd2
            .Text1 = fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(cr.birth, "", "平成  年  月  日")
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = sei
            .Text1 = Mid(cr.seibetu, 1, 1)
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = riyuu
            ' Marks a row as valid when its period ends after the print date; an end equal to the
            ' print date gets no mark.
            If cr.印刷用_有効期間_終了 > 印刷日付 Then .Text1 = "●"
        End With

        startTerm = fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(cr.印刷用_有効期間_開始, "", "平成  年  月  日")
        endTerm = fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(cr.印刷用_有効期間_終了, "", "平成  年  月  日")
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = kikan
            .Text1 = Trim(startTerm) & " ～ " & endTerm
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = youkai
            .Text1 = cr.印刷用_要介護度
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .left = che
            .Text1 = Mid(cr.TantosyaMei, 1, 4)
        End With

        ' A thin rule under the row, starting at x = 20.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .AttrLine = True : .FrameBold = 1 : .top += .height : .left = tate
            .width = line - .left : .height = 0
        End With
    End Sub

    ''' <summary>
    ''' Adds the optional group count and grand total below the last cell, then the page number at a
    ''' fixed spot. riyosyaCnt is the size of the whole list, not of the page.
    ''' </summary>
    Private Sub print被保険者証一覧_フッタ(ByVal pdList As List(Of c印刷_Cell), ByVal riyosyaCnt As Integer, ByVal pageNo As Integer, ByVal isLast As Boolean, _
        ByVal is改ページ As Boolean, ByVal i3ヶ月以内オプション_期限別Count As Integer)

        Dim line, tate, margin As Integer
        Dim pd, pd2 As c印刷_Cell

        line = 2690
        tate = 20
        margin = 30

        ' The anchor is a copy of the last cell added, normally the row's rule, so the counts
        ' follow right under the final row.
        pd = pdList(pdList.Count - 1).CellCopy(pdList(pdList.Count - 1), pdList, en.印刷セル_コピー方向.同位置, 1)
        pd2 = pd
        If is改ページ Then
            pd = pd.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .AttrLine = False : .NoFrame = True : .top += 10 + 10 + 10
                .left = margin
                .Fontsize = 11
                .Text1 = i3ヶ月以内オプション_期限別Count & "名"
            End With
            pd2 = pd
        End If
        If isLast Then
            ' Copied from pd2, which is the group count cell when one was added, so the total
            ' stacks under it.
            pd = pd.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .AttrLine = False : .NoFrame = True : .top += 10 + 10 + 20
                .left = margin
                .Fontsize = 11
                .Text1 = "全" & riyosyaCnt & "名"
            End With
        End If

        ' The position is overwritten, so the page number lands at left 1350, top 1750 on every
        ' page, whatever the anchor.
        pd = pd.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .AttrLine = False : .NoFrame = True : .top = 1750 : .left = 1350
            .width = 100
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "- " & pageNo & " -"
        End With
    End Sub

    ''' <summary>
    ''' Orders users by mark group first, then by the name key or the number key. Nothing sorts
    ''' before any user.
    ''' </summary>
    Private Class cソート_利用者データ
        Implements IComparer(Of cCashRiyosya)

        Public Function Compare(ByVal x As cCashRiyosya, ByVal y As cCashRiyosya) As Integer Implements IComparer(Of cCashRiyosya).Compare
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            End If

            ' A mark becomes its length as two digits plus "_", such as "02_", and no mark gives
            ' "99". Marked users therefore come first, shortest mark first, and unmarked users
            ' last.
            Dim marksx As String = "99"
            Dim marksy As String = "99"
            If 0 < Len(x.印刷用_終了期限_マーク) Then
                marksx = Format(Len(x.印刷用_終了期限_マーク), "00") & "_"
            End If
            If 0 < Len(y.印刷用_終了期限_マーク) Then
                marksy = Format(Len(y.印刷用_終了期限_マーク), "00") & "_"
            End If
            ' Name mode joins the kana surname and given name through f_Adjustソート用_姓名 and compares
            ' them with StrComp. Otherwise the zero-padded number keys are compared as strings.
            ' Equal keys return 0.
            If Isソート順_氏名 Then
                Dim s1 As String = marksx & cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.KanaSei & " " & x.KanaMei)
                Dim s2 As String = marksy & cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.KanaSei & " " & y.KanaMei)
                If StrComp(s1, s2) < 0 Then
                    Return -1
                ElseIf StrComp(s1, s2) > 0 Then
                    Return 1
                End If
            Else
                Dim s1 As String = marksx & x.印刷ソート用_保険者_被保番号
                Dim s2 As String = marksy & y.印刷ソート用_保険者_被保番号
                If s1 < s2 Then
                    Return -1
                ElseIf s1 > s2 Then
                    Return 1
                End If
            End If

            Return 0
        End Function
    End Class
End Class

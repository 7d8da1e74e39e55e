' Builds and previews a printed daily note for each selected day-service user. The button handler
' shows a dialog and passes the users it returns to the print routine. That routine first searches
' actual records, then plan records, to fill each user's next-visit start and end on the user
' object. It then fills one list of print cells per user into m印刷処理.PrintDataListOfList and shows
' them in a landscape preview, one entry per user. Each page is split into two halves: the day's
' note and the next-visit part, with their sides set by an ini option.
Imports System
Imports System.Collections.Generic

Imports System.Data.SqlClient

Imports System.Drawing
Imports System.Drawing.Drawing2D


Partial Public Class c日常業務_サービス提供_通所系日付別設定
  Inherits c一覧表示_基本クラス


  Private Shared m印刷開始_Left As Integer


  ''' <summary>
  ''' The dialog gets the target date and the displayed users, and on OK the print routine receives
  ''' the dialog's list, not the original. The dialog is disposed whether or not it was confirmed.
  ''' </summary>
  Private Sub evBtnおたより帳印刷Click(ByVal sender As Object, ByVal e As EventArgs)
    Dim idlg As New dlgおたより帳印刷
    With idlg
      .対象年月日 = _p対象年月日
      .表示利用者_リスト = _p表示用_利用者データ_リスト
      If .ShowDialog(クライアントForm) = DialogResult.OK Then
        s_doおたより帳印刷(.表示利用者_リスト)
      End If
    End With
    idlg.Dispose()
    idlg = Nothing
  End Sub

  Private Sub s_doおたより帳印刷(ByVal i選択済み_利用者リスト As List(Of c通所系日付別設定DataSet))

    ' Replaced on each run so the preview only holds pages for this selection.
    m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

    For Each i利用者データ As c通所系日付別設定DataSet In i選択済み_利用者リスト
      Dim b当月実績あり As Boolean = False

      ' Actual records are read from the first day of the target month to the last moment of the
      ' following month, ordered by start time. The first record dated after the target day
      ' becomes the next visit.
      For Each iAdo As cAdo In New SelectAll("T_実績管理_居宅_月間", _
                                             String.Format("[FK_利用者] = '{0}' And {1} And ([サービス開始日時] Between '{2}' And '{3}')", _
                                                           i利用者データ.利用者キャッシュ.PK_Key, _
                                                           c通所系日付別設定DataSet.f_MakeSQL_自社サービス種類と事業所(True), _
                                                           fc.d日付関係.西暦YMD(fc.d日付関係.月初(_p対象年月日)), _
                                                           fc.d日付関係.月末_最終時間(fc.d日付関係.翌月または前月(fc.d日付関係.月初(_p対象年月日), 1))), _
                                             "[サービス開始日時]", fc.AdoObj_Seq)
        Dim dサービス開始日時 As DateTime = iAdo.GetDate("サービス開始日時")
        Dim dサービス終了日時 As DateTime = iAdo.GetDate("サービス終了日時")

        ' A record in the target month marks that actuals already exist for this month. This
        ' decides below whether plan records are searched and from which month.
        If fc.d日付関係.西暦YM_Int(_p対象年月日) = fc.d日付関係.西暦YM_Int(dサービス開始日時) Then
          b当月実績あり = True
        End If

        If fc.d日付関係.西暦YMD(_p対象年月日) < fc.d日付関係.西暦YMD(dサービス開始日時) Then
          i利用者データ.次回の予定_開始日時 = dサービス開始日時
          i利用者データ.次回の予定_終了日時 = dサービス終了日時
          Exit For
        End If
      Next

      ' Plans are searched when the month has no actuals yet or no later actual was found. If
      ' actuals exist, the search starts next month, because the current month is covered by
      ' actuals.
      If Not b当月実績あり OrElse mAdo.isNullDate(i利用者データ.次回の予定_開始日時) Then
        Dim d検索開始日 As DateTime = fc.d日付関係.月初(_p対象年月日)
        If b当月実績あり Then
          d検索開始日 = fc.d日付関係.翌月または前月(d検索開始日, 1)
        End If

        For Each iAdo As cAdo In New SelectAll("T_予定管理_居宅月間", _
                                               String.Format("[FK_利用者] = '{0}' And {1} And ([サービス開始日時] Between '{2}' And '{3}')", _
                                                             i利用者データ.利用者キャッシュ.PK_Key, _
                                                             c通所系日付別設定DataSet.f_MakeSQL_自社サービス種類と事業所(True), _
                                                             fc.d日付関係.西暦YMD(d検索開始日), _
                                                             fc.d日付関係.月末_最終時間(fc.d日付関係.翌月または前月(fc.d日付関係.月初(_p対象年月日), 1))), _
                                               "[サービス開始日時]", fc.AdoObj_Seq)
          ' Only the first plan record after the target day is used, and both branches leave the
          ' loop. If an actual next visit is already set, a plan replaces it only when the plan
          ' falls in the target month. Otherwise the actual is kept.
          If fc.d日付関係.西暦YMD(_p対象年月日) < fc.d日付関係.西暦YMD(iAdo.GetDate("サービス開始日時")) Then
            Dim d予定開始日時 As DateTime = iAdo.GetDate("サービス開始日時")
            Dim d予定終了日時 As DateTime = iAdo.GetDate("サービス終了日時")

            If mAdo.isNullDate(i利用者データ.次回の予定_開始日時) Then
              i利用者データ.次回の予定_開始日時 = d予定開始日時
              i利用者データ.次回の予定_終了日時 = d予定終了日時
            ElseIf fc.d日付関係.西暦YM_Int(_p対象年月日) = fc.d日付関係.西暦YM_Int(d予定開始日時) Then
              i利用者データ.次回の予定_開始日時 = d予定開始日時
              i利用者データ.次回の予定_終了日時 = d予定終了日時
            Else
              Exit For
            End If
            Exit For
          End If
        Next
      End If
    Next

    ' Next-visit dates are all filled before any page is built, so each page can use the values
    ' set above.
    For Each i利用者データ As c通所系日付別設定DataSet In i選択済み_利用者リスト
      Dim ipdList As New List(Of c印刷_Cell)
      s_Printおたより帳(ipdList, _p対象年月日, i利用者データ)
      m印刷処理.PrintDataListOfList.Add(ipdList)
    Next

    ' The preview runs from page 0 to the last page, so it only opens if at least one user
    ' produced a page.
    If 0 < m印刷処理.PrintDataListOfList.Count Then
      Dim i印刷プレビュー As New c印刷プレビュー(en.印刷_方向.よこ, "お便りノート")
      i印刷プレビュー.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    End If

  End Sub

  Public Sub s_Printおたより帳(ByVal pdList As List(Of c印刷_Cell), ByVal i対象年月日 As DateTime, ByVal i利用者データ As c通所系日付別設定DataSet)

    ' Total page width. Each half is 1385, and the right half starts 20 further in, at 1405.
    Dim i印刷_Width As Integer = 2770

    Dim iおたより帳_左側Width As Integer = CInt(i印刷_Width / 2)


    ' Month data comes from the actual schedule, or else the planned one. If both are missing, a
    ' new object is built from the user's time text and the target date.
    Dim i月間データ As c月間DB_データ = i利用者データ.実績スケジュール
    If i月間データ Is Nothing Then
      i月間データ = i利用者データ.予定スケジュール
    End If

    If i月間データ Is Nothing Then
      i月間データ = New c月間DB_データ

      Dim s開始終了時間() As String = Split(i利用者データ.開始終了時間, "-")
      ' A time text with no "-" yields one element. Growing the array leaves the end part Nothing,
      ' and the IsDate check then skips assigning an end time.
      ReDim Preserve s開始終了時間(1)

      If IsDate(fc.d日付関係.西暦YMD(i対象年月日) & " " & s開始終了時間(0)) Then
        i月間データ.サービス開始日時 = CDate(fc.d日付関係.西暦YMD(i対象年月日) & " " & s開始終了時間(0))
      End If
      If IsDate(fc.d日付関係.西暦YMD(i対象年月日) & " " & s開始終了時間(1)) Then
        i月間データ.サービス終了日時 = CDate(fc.d日付関係.西暦YMD(i対象年月日) & " " & s開始終了時間(1))
      End If
      If Not (i利用者データ.週間スケジュール Is Nothing) Then
        i月間データ.対象_サービス種類 = CStr(i利用者データ.週間スケジュール.Intサービス種類)
      Else
        ' Service type 15 is the default. It is overridden by 65, then 72, then 74, taking the
        ' first one that has an own-office entry.
        i月間データ.対象_サービス種類 = "15"
        If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(65) Then
          i月間データ.対象_サービス種類 = "65"

        ElseIf "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(72) Then
          i月間データ.対象_サービス種類 = "72"

        ElseIf "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(74) Then
          i月間データ.対象_サービス種類 = "74"
        End If
      End If
    End If

    ' The office shown in the header and contact line is the own office registered for the chosen
    ' service type.
    Dim i自社_事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(i月間データ.Intサービス種類))

    Dim iTop1 As Integer = 100
    Dim ipdTitleCell As New c印刷_Cell(pdList, False, iおたより帳_左側Width, 60, 0, 1650, Color.White)
    With ipdTitleCell
      .AttrLine = True
      .FrameBold = 1
    End With

    Dim idHeaderHeight As Integer = 70
    Dim idThメイン_Top As Integer = 80
    Dim idThメイン_Height As Integer = 160
    Dim idThメイン帯_Height As Integer = 25
    ' The option only swaps the halves: each part's start parameter gets 100 or 1405, and its
    ' right edge gets 1385 or 2770. The four header values map by position: 70 is the title top,
    ' 80 the title height, 160 the band top and 25 the band height.
    If PropIni.Is印刷_通所日付別_右側にお便りノートを印刷 Then
      s_print次回の予定_Part(pdList, iTop1, iおたより帳_左側Width, _
                              i利用者データ, _
                              idHeaderHeight, idThメイン_Top, idThメイン_Height, idThメイン帯_Height)

      s_printお便りノート_Part(pdList, 20 + iおたより帳_左側Width, iおたより帳_左側Width * 2, i対象年月日, i利用者データ, i自社_事業所情報, i月間データ.Intサービス種類, _
                               idHeaderHeight, idThメイン_Top, idThメイン_Height, idThメイン帯_Height)

    Else
      s_printお便りノート_Part(pdList, iTop1, iおたより帳_左側Width, i対象年月日, i利用者データ, i自社_事業所情報, i月間データ.Intサービス種類, _
                               idHeaderHeight, idThメイン_Top, idThメイン_Height, idThメイン帯_Height)

      s_print次回の予定_Part(pdList, 20 + iおたより帳_左側Width, iおたより帳_左側Width * 2, _
                              i利用者データ, _
                              idHeaderHeight, idThメイン_Top, idThメイン_Height, idThメイン帯_Height)

    End If


  End Sub

  ''' <summary>
  ''' The width parameter is used as the right edge of the area. Cell widths are computed as it
  ''' minus the start.
  ''' </summary>
  Private Sub s_printお便りノート_Part(ByVal pdList As List(Of c印刷_Cell), ByVal i印刷開始_Left As Integer, ByVal i印刷_Width As Integer, ByVal i対象年月日 As DateTime, ByVal i利用者データ As c通所系日付別設定DataSet, ByVal i自社_事業所情報 As cCashJigyosyo, ByVal iサービス種類 As Integer, _
                                    ByVal iヘッダTop As Integer, ByVal iヘッダHeight As Integer, ByVal iヘッダ帯Top As Integer, ByVal iヘッダ帯Height As Integer _
                                   )


    Dim b行頭にスペース挿入 As Boolean = True

    Dim i基本時間帯_帯背景色 As Color = Color.FromArgb(&HFF, &HD7, &HD7, &HD7)

    Dim iヘッダLeft As Integer = 50

    ' The office name is cut to 70 half-width characters and right-aligned across the whole half.
    Dim ipd事業所名 As c印刷_Cell = New c印刷_Cell(pdList, False, i印刷開始_Left, iヘッダLeft, i印刷_Width, 40, Color.White)
    With ipd事業所名
      .NoFrame = True
      .width = i印刷_Width - i印刷開始_Left
      .FontSet(8, "ＭＳ ゴシック", False)
      .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
      .Text1 = "事業所名：" & fc.s文字関係.Mid_半角文字数指定(i自社_事業所情報.GetKobetuMeisyo(iサービス種類), 70, True) & " "
    End With

    Dim ipdヘッダタイトル As c印刷_Cell = ipd事業所名.CellCopy(pdList, en.印刷セル_コピー方向.下)

    With ipdヘッダタイトル
      .left = i印刷開始_Left
      .top = iヘッダTop
      .height = iヘッダHeight
      .width = 370
      .NoFrame = b行頭にスペース挿入
      .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .FontSet(12, "ＭＳ ゴシック", True)

      .Text1 = PropIni.PrintOption通所日付別_お便りノート_タイトル

      ' Titles of seven or more characters drop one font size and get a half-width space. Shorter
      ' ones get a full-width space.
      If 7 <= Len(PropIni.PrintOption通所日付別_お便りノート_タイトル) Then
        .FontSet(12 - 1, "ＭＳ ゴシック", True)
        .Text1 = " " & .Text1
      Else
        .Text1 = "　" & .Text1
      End If

    End With

    Dim ipd_日付 As c印刷_Cell = ipdヘッダタイトル
    Dim s和暦Y As String = fc.d日付関係.和暦Y(i対象年月日, False)
    Dim s和暦MD As String = StrConv(fc.d日付関係.和暦MD(i対象年月日, False), VbStrConv.Wide)
    s和暦MD = Replace(s和暦MD, "月０", "月　")
    If "０" = Mid(s和暦MD, 1, 1) Then
      s和暦MD = "　" & Mid(s和暦MD, 2)
    End If


    ipd_日付 = ipd_日付.CellCopy(pdList, en.印刷セル_コピー方向.右)
    With ipd_日付
      .NoFrame = True
      .width = 110
      .FontSet(7, "ＭＳ ゴシック", False)
      .Text1 = s和暦Y
    End With

    ipd_日付 = ipd_日付.CellCopy(pdList, en.印刷セル_コピー方向.右)
    With ipd_日付
      .NoFrame = True
      .width = 210
      .FontSet(9, "ＭＳ ゴシック", False)
      .Text1 = s和暦MD
    End With

    Dim s開始終了時間 As String = Replace(i利用者データ.開始終了時間, vbCr, "")
    ' The dash replacement runs first, so the blank lands after the tilde. For example,
    ' 08:30-09:15 becomes " 8:30- 9:15" and then " 8:30～ 9:15" before widening.
    s開始終了時間 = Replace(s開始終了時間, "-0", "- ")

    If "0" = Mid(s開始終了時間, 1, 1) Then
      s開始終了時間 = " " & Mid(s開始終了時間, 2)
    End If

    s開始終了時間 = StrConv(Replace(s開始終了時間, "-", "～"), VbStrConv.Wide)

    ipd_日付 = ipd_日付.CellCopy(pdList, en.印刷セル_コピー方向.右)
    With ipd_日付
      .width = 370

      .Text1 = s開始終了時間
    End With

    ipd_日付 = ipd_日付.CellCopy(pdList, en.印刷セル_コピー方向.右)
    With ipd_日付
      .left = i印刷_Width
      .width = 0
      .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
      .FontSet(7, "ＭＳ ゴシック", False)
      .Text1 = "(事業所→お客様) "
    End With

    ' Grey band across the half, stopping 20 short of the right edge.
    ipd_日付 = ipd_日付.Create帯Cell(pdList, i印刷開始_Left, iヘッダ帯Top, (i印刷_Width - i印刷開始_Left) - 20, iヘッダ帯Height, i基本時間帯_帯背景色)


    Dim ipdお名前 As c印刷_Cell = ipdヘッダタイトル.CellCopy(pdList, en.印刷セル_コピー方向.下)
    With ipdお名前
      .top += 60
      .left = i印刷開始_Left + 230

      .height = 50

      .FontSet(13, "ＭＳ ゴシック", False)
      .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
      .Text1 = fc.s文字関係.Mid_半角文字数指定(i利用者データ.利用者キャッシュ.simei, 13, False)
    End With

    ' The name cell is the anchor for the name label, underline, honorific, address and message
    ' positions below.
    Dim ipd_たより帳の左側Loop_開始Cell As c印刷_Cell = ipdお名前

    ipdお名前 = ipd_たより帳の左側Loop_開始Cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
    With ipdお名前
      .left -= 150
      .width = 150
      .FontSet(9, "ＭＳ ゴシック", False)
      .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .Text1 = "お名前　"
    End With

    ' Keeps the label cell, whose left edge and font size are reused for the address label, the
    ' left edge of the record blocks and the contact line.
    Dim ipdご住所 As c印刷_Cell = ipdお名前


    Dim ipd線 As c印刷_Cell
    ' Underline the width of the name cell, 4 units below its bottom and 4 thick.
    ipd線 = ipd_たより帳の左側Loop_開始Cell.CellCreate直線(pdList, ipd_たより帳の左側Loop_開始Cell.left, ipd_たより帳の左側Loop_開始Cell.top + ipd_たより帳の左側Loop_開始Cell.height + 4, ipd_たより帳の左側Loop_開始Cell.width, 4, en.印刷セル_線色.黒)


    ipd線 = ipd_たより帳の左側Loop_開始Cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
    With ipd線
      .width = 50
      .FontSet(9, "ＭＳ ゴシック", False)
      .Text1 = " 様"
    End With


    Dim s生年月日 As String = fc.d日付関係.和暦YMD(i利用者データ.利用者キャッシュ.birth, False)
    ' A zero in the third character of the formatted birth date is blanked, as are zeros after 年
    ' and 月. The result is then widened.
    If "0" = Mid(s生年月日, 3, 1) Then
      s生年月日 = Mid(s生年月日, 1, 2) & " " & Mid(s生年月日, 4)
    End If

    s生年月日 = Replace(s生年月日, "年0", "年 ")
    s生年月日 = Replace(s生年月日, "月0", "月 ")
    s生年月日 = StrConv(s生年月日, VbStrConv.Wide)

    ipd線 = ipd線.CellCopy(pdList, en.印刷セル_コピー方向.右)
    With ipd線
      .FontSet(9, "ＭＳ ゴシック", False)
      .Text1 = "　　生年月日　" & s生年月日
    End With

    ' The address is wrapped at 28 characters. After resizing, index 2 always exists, and indexes
    ' 1 and 2 are the lines printed.
    Dim i住所() As String = fc.s文字関係.MakeSentence(i利用者データ.利用者キャッシュ.JusyoSiku _
                                                                & i利用者データ.利用者キャッシュ.JusyoSonota1 _
                                                                & i利用者データ.利用者キャッシュ.JusyoSonota2, 28, vbCrLf, False, False)
    ReDim Preserve i住所(2)

    Dim ipd住所 As c印刷_Cell = ipd_たより帳の左側Loop_開始Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
    With ipd住所
      .top += 10
      .FontSet(8, "ＭＳ ゴシック", False)

      If "" <> i利用者データ.利用者キャッシュ.yubinNo Then
        .Text1 = "〒" & i利用者データ.利用者キャッシュ.yubinNo
      End If

      ' A missing second line is Nothing, which equals "" in Visual Basic. One line is then
      ' appended after the postal code. Two lines go in separate cells 180 to the right, the
      ' second below the first.
      If "" = i住所(2) Then
        .Text1 &= " " & i住所(1)
        .height = 50

      Else
        Dim ipd住所2 As c印刷_Cell = ipd住所.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With ipd住所2
          .left += 180
          .height = 50
          .Text1 = i住所(1)
        End With

        ipd住所2 = ipd住所2.CellCopy(pdList, en.印刷セル_コピー方向.下)
        ipd住所2.Text1 = i住所(2)
      End If

    End With

    ipd住所 = ipd住所.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
    With ipd住所
      .left = ipdご住所.left
      .FontSet(ipdご住所.Fontsize, "ＭＳ ゴシック", False)
      .Text1 = "ご住所"
    End With

    ipdお名前 = ipd_たより帳の左側Loop_開始Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
    With ipdお名前
      .top += 120
      .left = ipdヘッダタイトル.left + 50
      .height = 60
      .FontSet(9, "ＭＳ ゴシック", False)
      .Text1 = "ご利用者様の様子をお知らせします。"
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
    End With


    ' Despite the names, the first value is the left edge of the blocks and the second is the
    ' running vertical position. Each block function returns the next position.
    Dim i次に描画するCellTop As Integer = ipdご住所.left
    Dim i次に描画するCellLeft As Integer = ipdお名前.top + ipdお名前.height + 20


    '--バイタル---------------------------------------------------------
    Dim iブロック開始Left As Integer = i次に描画するCellTop

    If mCashManager.m初期値情報.通所日付別設定_表示有無_バイタル記録_体温 _
      OrElse mCashManager.m初期値情報.通所日付別設定_表示有無_バイタル記録_血圧 _
      OrElse mCashManager.m初期値情報.通所日付別設定_表示有無_バイタル記録_脈拍 _
      OrElse mCashManager.m初期値情報.通所日付別設定_表示有無_バイタル記録_SpO2 Then

      i次に描画するCellLeft = f_printブロック_バイタル(pdList, i利用者データ, iブロック開始Left, i次に描画するCellLeft, i印刷_Width, i基本時間帯_帯背景色)
    End If

    If mCashManager.m初期値情報.通所日付別設定_表示有無_入浴記録 _
      OrElse mCashManager.m初期値情報.通所日付別設定_表示有無_食事摂取記録_朝食 _
      OrElse mCashManager.m初期値情報.通所日付別設定_表示有無_食事摂取記録_amおやつ _
      OrElse mCashManager.m初期値情報.通所日付別設定_表示有無_食事摂取記録_昼食 _
      OrElse mCashManager.m初期値情報.通所日付別設定_表示有無_食事摂取記録_pmおやつ _
      OrElse mCashManager.m初期値情報.通所日付別設定_表示有無_食事摂取記録_夕食 _
      OrElse mCashManager.m初期値情報.通所日付別設定_表示有無_機能訓練記録 Then

      i次に描画するCellLeft += 10
      i次に描画するCellLeft = f_printブロック_活動記録(pdList, i利用者データ, iブロック開始Left, i次に描画するCellLeft, i印刷_Width, i基本時間帯_帯背景色)
    End If


    ' The notice block prints only when the training record is hidden.
    If mCashManager.m初期値情報.通所日付別設定_表示有無_機能訓練記録 Then

    Else
      i次に描画するCellLeft += 10
      i次に描画するCellLeft = f_printブロック_お知らせ(pdList, i利用者データ, iブロック開始Left, i次に描画するCellLeft, i印刷_Width, i基本時間帯_帯背景色)
    End If


    '-----------------------------------------------------
    i次に描画するCellLeft = 1670
    ' The footer position is fixed at 1670 whatever height the blocks reached. Its band starts 10
    ' below that.
    Dim ipd帯_生a As c印刷_Cell = ipdお名前.Create帯Cell(pdList, i印刷開始_Left, i次に描画するCellLeft + 10, (i印刷_Width - i印刷開始_Left) - 20, 15, i基本時間帯_帯背景色)


    Dim ipdお問い合せ As c印刷_Cell = ipdご住所.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
    With ipdお問い合せ
      .FontSet(8, "ＭＳ ゴシック", False)
      .top = ipd帯_生a.top + ipd帯_生a.height + 4
      .height = 40
      ' Phone and fax are each shown only when not empty.
      .Text1 = "お問い合せ：　" _
                & CStr(IIf(i自社_事業所情報.TEL <> "", "Tel:" & i自社_事業所情報.TEL & "     ", "")) _
                & CStr(IIf(i自社_事業所情報.FAX <> "", "Fax:" & i自社_事業所情報.FAX & "     ", ""))
    End With


  End Sub '----------------------------------------------------------

End Class

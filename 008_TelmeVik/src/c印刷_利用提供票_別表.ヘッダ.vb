Partial Public Class c印刷_利用提供票_別表

    ''' <summary>
    ''' Top block of one page of the usage slip (利用票) or provision slip (提供票), above the detail
    ''' table that print利用提供票_印刷_明細 draws from top 540: creation date, target month and
    ''' title, then the client's certificate block (insurer, care-plan office, insured number and
    ''' name, birth date, sex, care level, benefit limit and its period, the notification date and
    ''' the short-stay days used before this month). The fifth argument is False at both callers and
    ''' changes nothing here.
    ''' </summary>
    Friend Shared Sub print利用提供票_印刷_ヘッダ(ByVal isプランまたは実績 As en.プランまたは実績, ByVal is利用票または提供票 As en.利用票または提供票, ByVal i請求計算情報 As c請求_利用者情報, ByVal pageDataList As List(Of c印刷_Cell), ByVal isオプション As Boolean, ByVal is予防 As Boolean, ByVal is連携 As Boolean, ByVal i連携_加入者ID As String)
        Dim 見出し色 As Color = Color.FromArgb(212, 212, 212)
        Dim c As c印刷_Cell
        Dim hoken As c請求_保険証情報 = i請求計算情報.保険証情報

        ' Creation date at the top right; the linked member ID or ten zeros as the page prefix, as
        ' on the appendix.
        c = ヘッダセル(pageDataList, fc.d日付関係.__和暦YMD_MyDate内部用(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, "作成年月日"), 2120, 0, 570, 50, 11, True)
        c.Copies = 1
        If is連携 Then
            c.prefix = i連携_加入者ID
        ElseIf is利用票または提供票 = en.利用票または提供票.利用票 Then
            c.prefix = "0000000000"
        End If

        ' Target month, title and the trial tag.
        ヘッダセル(pageDataList, fc.d日付関係.__和暦YM_MyDate内部用(PropRes.DlgPrintTaisyoNengetu) & "分", 0, 70, 500, 60, 13, True).FontBold = True
        Dim title As String = "サービス利用票（兼居宅サービス計画）"
        If is予防 Then title = "介護予防サービス利用票（兼介護予防サービス計画）"
        If is利用票または提供票 = en.利用票または提供票.提供票 Then title = If(is予防, "介護予防サービス提供票", "サービス提供票")
        If isプランまたは実績 = en.プランまたは実績.実績 Then title &= "（実績）"
        c = ヘッダセル(pageDataList, title, 700, 70, 1300, 60, 14, True)
        c.FontBold = True
        c.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        If PropRes.DlgPrintTaisyoPlanJotai = "試算" Then
            c = ヘッダセル(pageDataList, "【試算】", 2000, 70, 200, 60, 9, True)
            c.FontColor = Color.Red
        End If

        ' Row 1: certificate state, insurer, care-plan office and staff.
        Dim top As Integer = 140
        ヘッダ見出しと値(pageDataList, "認定済・申請中", If("" = hoken.申請区分, "認定済", Mid(hoken.申請区分, 3)), 0, top, 250, 見出し色)
        ヘッダ見出しと値(pageDataList, "保険者番号", hoken.保険者番号, 250, top, 350, 見出し色)
        Dim 事業所名 As String = If(is予防, hoken.月末の包括支援センター_事業所名, hoken.月末の居宅サービス計画_事業所名)
        Dim 担当者名 As String = If(is予防, hoken.月末の包括支援センター_事業所担当者名, hoken.月末の居宅サービス計画_事業所担当者名)
        ヘッダ見出しと値(pageDataList, If(is予防, "地域包括支援センター名・担当者名", "居宅介護支援事業者事業所名・担当者名"), 事業所名 & "　" & 担当者名, 600, top, 1590, 見出し色)
        ヘッダ見出しと値(pageDataList, "届出年月日", fc.d日付関係.和暦YMD(hoken.月末の居宅サービス計画_届出年月日, True), 2190, top, 500, 見出し色)

        ' Row 2: the insured person.
        top += 120
        ヘッダ見出しと値(pageDataList, "被保険者番号", m印刷処理.ConvertSecretString(PropRes.IsDlgPrintSecretType, hoken.被保険者番号, 0), 0, top, 350, 見出し色)
        c = ヘッダ見出しと値(pageDataList, "フリガナ / 被保険者氏名", m印刷処理.ConvertSecretString(PropRes.IsDlgPrintSecretType, i請求計算情報.氏名_フリガナ, 0), 350, top, 700, 見出し色)
        c.Text2 = m印刷処理.ConvertSecretString(PropRes.IsDlgPrintSecretType, i請求計算情報.氏名, 0)
        ヘッダ見出しと値(pageDataList, "生年月日", fc.d日付関係.和暦YMD(i請求計算情報.生年月日, True), 1050, top, 400, 見出し色)
        ヘッダ見出しと値(pageDataList, "性別", i請求計算情報.性別, 1450, top, 150, 見出し色)
        ヘッダ見出しと値(pageDataList, "要介護状態区分", hoken.月末の要介護度, 1600, top, 350, 見出し色)
        ヘッダ見出しと値(pageDataList, "変更後要介護状態区分・変更日", If(0 < hoken.月途中_変更日, hoken.月内_最高要介護度 & "　" & hoken.月途中_変更日 & "日", ""), 1950, top, 740, 見出し色)

        ' Row 3: the benefit limit, its period and the short-stay days.
        top += 120
        ヘッダ見出しと値(pageDataList, "区分支給限度基準額", Format(hoken.月内_最高支給限度額, "##,##0") & " 単位/月", 0, top, 600, 見出し色)
        ヘッダ見出しと値(pageDataList, "限度額適用期間", fc.d日付関係.和暦YMD(hoken.月末の印刷用_認定有効期間_開始, True) & " ～ " & fc.d日付関係.和暦YMD(hoken.月末の印刷用_認定有効期間_終了, True), 600, top, 1000, 見出し色)
        ヘッダ見出しと値(pageDataList, "前月までの短期入所利用日数", i請求計算情報.短期系日数_前月までの利用日数 & " 日", 1600, top, 600, 見出し色)
    End Sub

    Private Shared Function ヘッダセル(ByVal pageDataList As List(Of c印刷_Cell), ByVal text As String, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal fontsize As Integer, ByVal noFrame As Boolean) As c印刷_Cell
        Dim c As New c印刷_Cell(pageDataList)
        With c
            .Text1 = text
            .Fontsize = fontsize
            .NoFrame = noFrame
            .left = left
            .top = top
            .width = width
            .height = height
        End With
        Return c
    End Function

    ''' <summary>A shaded caption cell with the value cell under it; returns the value cell.</summary>
    Private Shared Function ヘッダ見出しと値(ByVal pageDataList As List(Of c印刷_Cell), ByVal caption As String, ByVal value As String, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal 見出し色 As Color) As c印刷_Cell
        Dim c As c印刷_Cell = ヘッダセル(pageDataList, caption, left, top, width, 40, 8, False)
        c.BackColor = 見出し色
        c.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        Return ヘッダセル(pageDataList, value, left, top + 40, width, 80, 10, False)
    End Function
End Class

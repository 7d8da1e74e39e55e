' Collects, per user and month, whether the company's own home-care or nursing offices delivered a
' first-visit addition and what kind of service was given. Add queries one user's monthly records
' and fills a shared dictionary keyed by user key and name. Each user entry holds one entry per
' month, keyed by the first day of the month. Find reads that dictionary back, and
' Sort利用者_対象年月データリスト returns the users ordered by kana. The dictionary is shared by all instances
' and is only added to in this file.
Option Strict Off
Option Explicit On

Public Class cデータ_利用者請求書_訪問介護初回加算チェック

    Public Class c訪問介護初回加算

        Public FK_利用者 As String
        Public 氏名_カナ As String
        Public Is無効 As Boolean
        Public Is初回加算あり As Boolean
        Public Dic訪問介護内容_対象年月別 As New Dictionary(Of Date, c訪問介護内容)

    End Class

    Public Class c訪問介護内容

        Public 対象年月日 As Date
        Public Is当月内に初回加算あり As Boolean
        Public Is身体生活_あり As Boolean
        Public Is生活援助のみ_あり As Boolean

    End Class


    ''' <summary>
    ''' Keyed by makeKey's format. Add must build the same key or Find will miss entries.
    ''' </summary>
    Public Shared Dic訪問介護初回加算_利用者別 As New Dictionary(Of String, c訪問介護初回加算)

    Private Function makeKey(ByVal cr As cCashRiyosya) As String

        ' The name is part of the key, so a renamed user gets a separate entry.
        Return cr.PK_Key & "_" & cr.simei

    End Function

    Public Function Find(ByVal cr As cCashRiyosya, ByVal i対象年月日 As Date) As c訪問介護内容

        Dim di取得 As c訪問介護初回加算 = Nothing
        Dim sKey As String = makeKey(cr)

        If Dic訪問介護初回加算_利用者別.TryGetValue(sKey, di取得) Then

            Dim idi月_内容 As c訪問介護内容 = Nothing

            ' Months are keyed by the first day of the month, so the date is moved to its month
            ' start before the lookup.
            If di取得.Dic訪問介護内容_対象年月別.TryGetValue(fc.d日付関係.月初(i対象年月日), idi月_内容) Then
                Return idi月_内容
            Else
                Return Nothing
            End If

        Else
            Return Nothing
        End If

    End Function


    Public Sub Add(ByVal cr As cCashRiyosya, _
                   ByVal i対象年月日 As Date)

        Dim m自社FK_事業所_訪問介護 As String

        m自社FK_事業所_訪問介護 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(11)


        Dim m自社FK_事業所_訪問看護 As String

        m自社FK_事業所_訪問看護 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(61)


        ' Nothing is recorded when neither the type-11 nor the type-61 office is set.
        If m自社FK_事業所_訪問介護 = "" AndAlso _
           m自社FK_事業所_訪問看護 = "" Then
            Exit Sub
        End If

        Dim d開始年月日 As Date
        Dim d終了年月日 As Date

        d開始年月日 = fc.d日付関係.月初(i対象年月日)
        ' The query window runs from the first of the month to its last moment, and rows are filed
        ' under that month start.
        d終了年月日 = fc.d日付関係.月末_最終時間(d開始年月日)

        For Each dRow As cAdo In New SelectAll("T_実績管理_居宅_月間", _
             "[FK_利用者] = '" & Replace(cr.PK_Key, "'", "''") & "' And " & _
             "([サービス開始日時] between '" & fc.d日付関係.西暦YMD(d開始年月日) & "' And '" & fc.d日付関係.西暦YMDHM(d終了年月日) & "') And " & _
             "((SubString([対象_サービス種類], 1, 2) = '11' And [FK_サービス事業所] = '" & Replace(m自社FK_事業所_訪問介護, "'", "''") & "') Or " & _
             "      (SubString([対象_サービス種類], 1, 2) = '61' And [FK_サービス事業所] = '" & Replace(m自社FK_事業所_訪問看護, "'", "''") & "'))", "", Nothing
               )
            With dRow

                Dim y As c訪問介護初回加算
                Dim m As c訪問介護内容
                Dim sRiyosya_ID As String = .GetString("FK_利用者")
                Dim sKey As String

                sKey = ""

                ' The row's user key equals cr.PK_Key because of the filter, so this matches
                ' makeKey.
                sKey = sRiyosya_ID & "_" & cr.simei

                y = Nothing

                If Dic訪問介護初回加算_利用者別.TryGetValue(sKey, y) = False Then

                    y = New c訪問介護初回加算()
                    y.FK_利用者 = cr.PK_Key
                    y.氏名_カナ = cr.simeiKana
                    y.Is無効 = cr.IsYuko = False
                    Dic訪問介護初回加算_利用者別.Add(sKey, y)

                End If

                m = Nothing

                If y.Dic訪問介護内容_対象年月別.TryGetValue(d開始年月日, m) = False Then

                    m = New c訪問介護内容()
                    m.対象年月日 = d開始年月日
                    y.Dic訪問介護内容_対象年月別.Add(d開始年月日, m)

                End If

                Dim bIs初回加算 As Boolean = True
                Dim s個別項目03 As String = .GetString("対象_個別項目03")

                ' A row counts only when 個別項目03 contains 初回： and the text from the fourth
                ' character is 2. For example, 初回：2 counts and 初回：1 does not.
                If InStr(s個別項目03, "初回：") = 0 OrElse _
                   ToInt(Mid(s個別項目03, 4), False) <> 2 Then
                    bIs初回加算 = False
                End If

                If bIs初回加算 Then
                    ' Flags are set and never cleared, so one qualifying row marks the whole user
                    ' and month.
                    y.Is初回加算あり = True
                    m.Is当月内に初回加算あり = True
                End If

                Dim sサービスコード名称 As String = .GetString("対象_サービスコード名称")

                ' Each row sets exactly one of the two service flags, so a month can have both.
                If is訪問介護サービス_生活援助(sサービスコード名称) Then
                    m.Is生活援助のみ_あり = True
                Else
                    m.Is身体生活_あり = True
                End If

            End With
        Next


    End Sub


    Public Shared Function Sort利用者_対象年月データリスト() As List(Of c訪問介護初回加算)

        Dim dList As New List(Of c訪問介護初回加算)
        Dim kvp As KeyValuePair(Of String, c訪問介護初回加算)

        For Each kvp In Dic訪問介護初回加算_利用者別

            dList.Add(kvp.Value)

        Next

        dList.Sort(New cSort利用者順())

        Return dList

    End Function

    Private Class cSort利用者順

        Implements System.Collections.Generic.IComparer(Of c訪問介護初回加算)

        Public Function Compare(ByVal x As c訪問介護初回加算, _
                                ByVal y As c訪問介護初回加算) As Integer Implements System.Collections.Generic.IComparer(Of c訪問介護初回加算).Compare

            ' Nothing entries sort first. Other entries compare by kana name.
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            ElseIf x.氏名_カナ < y.氏名_カナ Then
                Return -1
            ElseIf x.氏名_カナ > y.氏名_カナ Then
                Return 1
            Else
                Return 0
            End If

        End Function

    End Class


    ''' <summary>
    ''' Same name rule as the invoice check but without the service-type test, because the query
    ''' already limits rows to types 11 and 61.
    ''' </summary>
    Private Shared Function is訪問介護サービス_生活援助(ByVal iサービス名称 As String) As Boolean

        If 0 = InStr(iサービス名称, "身") AndAlso _
           0 < InStr(iサービス名称, "生活") Then
            Return True
        Else
            Return False
        End If

    End Function

End Class

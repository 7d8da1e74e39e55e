' Holds one transmitted benefit-management form record (様式第十一) and validates it. Set項目とエラーチェック
' fills every public 項番 field from a list of strings by reflection, converting each value by the
' field's type, then calls エラーチェック. エラーチェック rebuilds mエラー情報 from scratch, and callers read the
' messages by index through エラー情報. Detail row number 99 is checked as the totals row (items 15 and
' 24–27), while every other row is checked as a service row (items 17–20).
Option Strict On
Option Explicit On
Imports System.Reflection

Imports System.Collections.Generic

''' <summary>
''' 伝送されてくるデータの単位一件分のデータを保持します
''' </summary>
''' <remarks></remarks>
Public Class c伝送データ_様式第十一_給付管理票
    '***************************************
    '↓↓ これ より下は自動生成された文です

    Public 項番01_交換情報識別番号 As String
    ''' <summary>
    ''' Integer year-month, converted to a date by 西暦YM_Int2Date月初 in the checks; 0 means unset.
    ''' </summary>
    Public 項番02_対象年月 As Integer
    Public 項番03_保険者番号 As String
    Public 項番04_事業所番号 As String
    Public 項番05_給付管理票情報作成区分コード As String
    Public 項番06_給付管理票作成年月日 As Date
    Public 項番07_給付管理票種別区分コード As String
    Public 項番08_給付管理票明細行番号 As Integer
    Public 項番09_被保険者番号 As String
    Public 項番10_被保険者生年月日 As Date
    Public 項番11_性別コード As String
    Public 項番12_要介護状態区分コード As String
    Public 項番13_限度額適用期間開始 As Integer
    Public 項番14_限度額適用期間終了 As Integer
    Public 項番15_支給限度額 As Integer
    Public 項番16_居宅サービス計画作成区分コード As String
    Public 項番17_サービス事業所番号 As String
    Public 項番18_サービス識別コード As String
    Public 項番19_サービス種類コード As String
    Public 項番20_給付計画単位数 As Integer
    Public 項番21_限度額管理期間における前月までの給付計画日数 As Integer
    Public 項番22_指定サービス分小計 As Integer
    Public 項番23_基準該当サービス分小計 As Integer
    Public 項番24_給付計画合計単位数 As Integer
    Public 項番25_担当介護支援専門員番号 As String
    Public 項番26_委託先の居宅介護支援事業所番号 As String
    Public 項番27_委託先の担当介護支援専門員番号 As String

    ''' <summary>
    ''' Created empty in the constructor, so エラー情報 works before any check has run; each エラーチェック call
    ''' replaces it.
    ''' </summary>
    Private mエラー情報 As List(Of String)

    ''' <summary>
    ''' An index outside the list returns "" instead of throwing, so with 3 messages, index 3 or -1
    ''' gives "".
    ''' </summary>
    Public Function エラー情報(ByVal Index As Integer) As String
        If 0 <= Index AndAlso Index < mエラー情報.Count Then
            Return mエラー情報.Item(Index)
        Else
            Return ""
        End If
    End Function
    Public Sub エラーチェック()
        mエラー情報 = New List(Of String)
        ' The prefix grows as checks proceed: first the tag, then the year-month, then the
        ' person's name. Messages added earlier therefore carry a shorter prefix.
        Dim miKey名 As String = "【給付管理票】"

        ' If the target month is unset, a blank year-month placeholder goes into the prefix so
        ' later messages keep the same layout.
        If 0 = 項番02_対象年月 Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス提供年月が未設定")
            miKey名 &= "平成  年  月分 "

        Else
            miKey名 &= fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(項番02_対象年月), False) & "分 "
        End If

        ' The insurer number must be exactly 8 characters; an empty value fails both tests but
        ' adds only one message.
        If "" = 項番03_保険者番号 OrElse 8 <> Len(項番03_保険者番号) Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("Q7") & " 番号：" & 項番03_保険者番号)
        End If

        If "" = 項番09_被保険者番号 Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " 被保険者番号(項番09)")
        End If
        ' The name is looked up by insurer and insured numbers, so only messages from here on
        ' identify the person.
        miKey名 &= cV4_データ_様式_共通.Get利用者氏名_被保険者番号Dicから(項番03_保険者番号, 項番09_被保険者番号)

        If "" = 項番01_交換情報識別番号 Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF"))
        End If

        If "" = 項番04_事業所番号 OrElse 10 <> Len(項番04_事業所番号) Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BR") & " 番号：" & 項番04_事業所番号)
        End If


        ' Creation category codes 1 to 3 are accepted; any other converted value adds a message.
        Select Case ToInt(項番05_給付管理票情報作成区分コード, False)
            Case 1 To 3

            Case Else
                mエラー情報.Add(miKey名 & miKey名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 給付管理票情報作成区分コード：" & 項番05_給付管理票情報作成区分コード)
        End Select

        If mAdo.isNullDate(項番06_給付管理票作成年月日) Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & _
               " 給付管理票作成年月日(項番06)未定義エラー")
        End If

        ' Only category code 3 is accepted.
        Select Case ToInt(項番07_給付管理票種別区分コード, False)
            Case 3 To 3
            Case Else
                mエラー情報.Add(miKey名 & miKey名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 給付管理票種別区分コード：" & 項番07_給付管理票種別区分コード)
        End Select

        ' This row number decides below which checks apply: 99 selects the totals-row checks,
        ' anything else the service-row checks.
        Dim i行番号 As Integer = 項番08_給付管理票明細行番号
        ' Row number 0 and any value above 99 are reported.
        If 0 = i行番号 OrElse 99 < i行番号 Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & _
               " 明細番号(項番08)が 01～99の範囲外：" & _
               CStr(項番08_給付管理票明細行番号))
        End If

        If mAdo.isNullDate(項番10_被保険者生年月日) Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & _
               " 生年月日(項番13)")
        End If

        If "" = 項番11_性別コード Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B2") & _
               " 性別が不正：" & 項番11_性別コード)
        End If

        If "" = 項番12_要介護状態区分コード Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & _
               " 要介護度(項番15)")
        End If

        ' Accepted care-level codes are 11–13 and 21–25. An empty code fails this test too, so it
        ' produces both the B0 and the QA message.
        If "12" <> 項番12_要介護状態区分コード AndAlso _
           "13" <> 項番12_要介護状態区分コード AndAlso _
           "11" <> 項番12_要介護状態区分コード AndAlso _
           "21" <> 項番12_要介護状態区分コード AndAlso _
           "22" <> 項番12_要介護状態区分コード AndAlso _
           "23" <> 項番12_要介護状態区分コード AndAlso _
           "24" <> 項番12_要介護状態区分コード AndAlso _
           "25" <> 項番12_要介護状態区分コード Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QA") & _
               " 要介護度が不正：" & 項番12_要介護状態区分コード)
        End If

        ' The start month must be positive and earlier than the month after the target month. For
        ' example, if the target converts to April 1, the next month is May 1, so a start
        ' converting to May 1 or later is reported.
        If 0 >= 項番13_限度額適用期間開始 Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & _
               " 限度額適用期間開始(項番13)")


        ElseIf fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(項番02_対象年月), 1) <= fc.d日付関係.西暦YM_Int2Date月初(項番13_限度額適用期間開始) Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("PD") & _
               " 限度額適用期間_開始が次月以降：" & _
               fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(項番13_限度額適用期間開始), False))
        End If


        ' Unlike the start check, the end month is compared with the target month as raw integers,
        ' not as converted dates.
        If 0 >= 項番14_限度額適用期間終了 Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & _
               " 限度額適用期間終了(項番14)")
        ElseIf 項番14_限度額適用期間終了 < 項番02_対象年月 Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("PD") & _
               " 限度額適用期間_終了：" & _
               fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(項番14_限度額適用期間終了), False))
        End If


        ' The limit amount is required only on the totals row.
        If 99 = i行番号 AndAlso 0 = 項番15_支給限度額 Then
            mエラー情報.Add(miKey名 & _
                            Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & "支給限度額(項番15)未定義エラー")
        End If


        Select Case ToInt(項番16_居宅サービス計画作成区分コード, False)
            Case 1 To 3
            Case Else
                mエラー情報.Add(miKey名 & miKey名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " 居宅サービス計画作成区分コード：" & 項番16_居宅サービス計画作成区分コード)
        End Select

        ' Non-99 rows are service detail rows, and only they need the service office,
        ' identification, type and planned units.
        If 99 <> i行番号 Then

            If "" = 項番17_サービス事業所番号 Then
                mエラー情報.Add(miKey名 & _
                   Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & _
                   " 事業所番号(項番04)")
            End If

            Select Case ToInt(項番18_サービス識別コード, False)
                Case 1 To 5
                Case Else
                    mエラー情報.Add(miKey名 & miKey名 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " サービス識別コード：" & 項番18_サービス識別コード)
            End Select

            Select Case ToInt(項番19_サービス種類コード, False)

                ' Service types are accepted only within these ranges. The message shows the
                ' converted number, not the raw text.
                Case 11 To 17, 21 To 26, 38 To 39, 61 To 67, 71 To 75
                Case Else
                    mエラー情報.Add(miKey名 & _
                                    Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & CStr(ToInt(項番19_サービス種類コード, False)))
            End Select

            If 0 >= 項番20_給付計画単位数 Then
                mエラー情報.Add(miKey名 & _
                   Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & _
                   " 給付計画単位数(項番20)")
            End If
        End If

        ' The total of planned units must be positive on the totals row.
        If 99 = i行番号 AndAlso 0 >= 項番24_給付計画合計単位数 Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & _
               " 給付計画合計単位数(項番24)")
        End If

        ' For plan category 1, the totals row must name the responsible care manager.
        If 99 = i行番号 AndAlso "1" = 項番16_居宅サービス計画作成区分コード AndAlso "" = 項番25_担当介護支援専門員番号 Then
            mエラー情報.Add(miKey名 & _
               Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & _
               " 担当介護支援専門員番号(項番25)")
        End If

        ' For plan category 3, the test is that the value converts to 0, not whether it is empty;
        ' Is小規模多機能版_認証済み suppresses the message.
        If 99 = i行番号 AndAlso "3" = 項番16_居宅サービス計画作成区分コード AndAlso 0 = ToInt(項番26_委託先の居宅介護支援事業所番号, False) Then
            If Is小規模多機能版_認証済み = False Then        '認証されていれば、エラーは出さない
                mエラー情報.Add(miKey名 & _
                   Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & _
                   " 委託先の居宅介護支援事業所番号(項番26)")
            End If
        End If

        If 99 = i行番号 AndAlso "3" = 項番16_居宅サービス計画作成区分コード AndAlso 0 = ToInt(項番27_委託先の担当介護支援専門員番号, False) Then
            If Is小規模多機能版_認証済み = False Then        '認証されていれば、エラーは出さない
                mエラー情報.Add(miKey名 & _
                   Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & _
                   " 委託先の担当介護支援専門員番号(項番27)")
            End If
        End If
    End Sub

    Public Sub New()
        mエラー情報 = New List(Of String)
    End Sub

    '↑↑ これ より上は自動生成された文です
    '***************************************
    Private m伝送様式_タイプ As en.伝送様式_タイプ
    Private mIs予防 As Boolean

    ''' <summary>
    ''' Starts as an empty array, so UBound returns -1 until the first read of MyPublicFieldList
    ''' fills it.
    ''' </summary>
    Private Shared mPublicFieldList() As FieldInfo = New FieldInfo() {}

    Public Shared ReadOnly Property MyPublicFieldList() As FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                ' GetFields on a new instance returns its public instance fields, which are the 項番
                ' fields; the array is then reused for the life of the process.
                mPublicFieldList = New c伝送データ_様式第十一_給付管理票().GetType().GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
    Public Sub Set項目とエラーチェック(ByVal i出力データList As List(Of String))
        Dim lst As List(Of String) = i出力データList
        Dim f As FieldInfo
        Dim str As String
        For Each f In MyPublicFieldList
            With f
                ' Skips any public field whose name lacks 項番.
                If 0 = InStr(.Name, "項番") Then
                    Continue For
                End If
                ' Characters 3–4 of a name such as 項番01_… are the item digits, so item 1 reads
                ' list index 2 and item 27 reads index 28. The list must therefore hold at least
                ' 29 entries.
                str = lst.Item(1 + ToInt(Mid(.Name, 3, 2), False))
                If "Int32" = .FieldType.Name Then
                    f.SetValue(Me, ToInt(str, True))

                ElseIf "DateTime" = .FieldType.Name Then
                    ' An 8-digit numeric string such as 20240415 is reshaped to 2024/04/15 before
                    ' date parsing.
                    If IsNumeric(str) AndAlso 8 = Len(str) Then        '西暦8ケタになっていれば、書式を変える
                        str = Mid(str, 1, 4) & "/" & Mid(str, 5, 2) & "/" & Mid(str, Len(str) - 1, 2)
                    End If
                    If IsDate(str) Then
                        f.SetValue(Me, CDate(str))
                    Else
                        ' Text that still is not a date is stored as Date.MinValue rather than
                        ' raising an error.
                        f.SetValue(Me, Date.MinValue)
                    End If
                Else
                    ' All other fields are String and receive the raw text.
                    f.SetValue(Me, str)
                End If
            End With
        Next
        ' The form type is set before validation runs, so it is already in place when the checks
        ' execute.
        m伝送様式_タイプ = en.伝送様式_タイプ.様式第十一
        エラーチェック()
    End Sub


End Class

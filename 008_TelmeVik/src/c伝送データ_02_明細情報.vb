' Holds one detail record of a transmission file as public fields numbered to match the record
' layout, fills them from a list of field strings, and validates them. Set項目とエラーチェック walks the
' public fields by reflection, maps each numbered field to a list position, converts the value by
' the field's type, sets the form type, and then runs エラーチェック. エラーチェック rebuilds the error list
' from scratch. It prefixes each message with a label, the service month and, after the number
' checks, the user's name. It relies on private helpers that classify a service code as zero-unit,
' day-based or a regional add-on. Callers read the messages back one at a time through エラー情報,
' which returns an empty string past the end.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class c伝送データ_02_明細情報
    'レイアウトと一致させる
    Public 項番01_交換情報識別番号 As String
    Public 項番02_レコード種別コード As String
    ''' <summary>
    ''' Year and month held as one Western-calendar integer; 0 means unset and is reported as such
    ''' in エラーチェック.
    ''' </summary>
    Public 項番03_サービス提供年月 As Integer '（西暦年月）
    Public 項番04_事業所番号 As String
    Public 項番05_保険者番号 As String
    Public 項番06_被保険者番号 As String
    Public 項番07_サービス種類コード As String
    Public 項番08_サービス項目コード As String
    Public 項番09_単位数 As Integer
    Public 項番10_日数または回数 As Integer
    Public 項番11_公費1_日数または回数 As Integer
    Public 項番12_公費2_日数または回数 As Integer
    Public 項番13_公費3_日数または回数 As Integer
    Public 項番14_サービス単位数 As Integer
    Public 項番15_公費1_サービス単位数 As Integer
    Public 項番16_公費2_サービス単位数 As Integer
    Public 項番17_公費3_サービス単位数 As Integer
    Public 項番18_摘要 As String

    ''' <summary>
    ''' Messages from the latest エラーチェック run; created in New so エラー情報 can be called before any
    ''' check, and replaced rather than appended to on each run.
    ''' </summary>
    Private mエラー情報 As List(Of String)
    ''' <summary>
    ''' Returns the message at Index, or an empty string for any index outside the list, so a caller
    ''' can read from 0 upward until it gets an empty string.
    ''' </summary>
    Public Function エラー情報(ByVal Index As Integer) As String
        If 0 <= Index AndAlso Index < mエラー情報.Count Then
            Return mエラー情報(Index)
        Else
            Return System.String.Empty
        End If
    End Function


    ''' <summary>
    ''' Records each problem in the fields already set as a message; i基本情報_サービス提供可能上限日数 is the day
    ''' cap for day-based services. m伝送様式_タイプ and mIs予防 must be set beforehand, as Set項目とエラーチェック
    ''' does, because the service type rules depend on them.
    ''' </summary>
    Public Sub エラーチェック(ByVal i基本情報_サービス提供可能上限日数 As Integer)
        mエラー情報 = New List(Of String)
        Dim iプレフィックス As String = "【明細情報】"
        ' An unset month still yields an error and a blank era placeholder, so the remaining
        ' messages keep the same shape.
        If 0 = Me.項番03_サービス提供年月 Then
            mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス提供年月が未設定")
            iプレフィックス &= "平成  年  月分 "
        Else
            iプレフィックス &= fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(Me.項番03_サービス提供年月), False) & "分 "
        End If
        ' The insurer number must be exactly 8 characters and the insured number exactly 10.
        If "" = Me.項番05_保険者番号 OrElse Len(Me.項番05_保険者番号) <> 8 Then
            mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("Q7") & " 番号：" & Me.項番05_保険者番号)
        End If
        If "" = Me.項番06_被保険者番号 OrElse Len(Me.項番06_被保険者番号) <> 10 Then
            mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BR") & " 番号：" & Me.項番06_被保険者番号)
        End If
        ' The user's name is looked up from both numbers and added to the prefix only after the
        ' two number checks, so those two messages carry the month but not the name, while every
        ' later message carries both.
        iプレフィックス &= cV4_データ_様式_共通.Get利用者氏名_被保険者番号Dicから(Me.項番05_保険者番号, Me.項番06_被保険者番号)
        If "" = Me.項番01_交換情報識別番号 Then mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF")) '交換情報識別番号
        If "" = Me.項番04_事業所番号 Then mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("D0") & "事業所番号(項番04)未定義エラー")
        ' Every form-type check below and the per-type rules further on use this integer service
        ' type.
        Dim iITypeCode As Integer = fc.ToInt(Me.項番07_サービス種類コード, False)
        ' Each form type accepts only its own set of service types. Within that set, a preventive
        ' form rejects care-benefit types and a care-benefit form rejects preventive ones. For
        ' example, on 様式第二 with mIs予防 set, type 13 is reported while type 63 passes. Form types
        ' not listed here skip this check.
        If Me.m伝送様式_タイプ = en.伝送様式_タイプ.様式第二 Then
            Select Case iITypeCode
                Case 11 To 17, 31, 34, 61 To 67, 71 To 75
                    If Me.mIs予防 Then
                        Select Case iITypeCode
                            Case 11 To 17, 31, 71, 72, 73
                                mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護予防様式に介護給付サービス種類）：" & iITypeCode)
                        End Select
                    Else
                        Select Case iITypeCode
                            Case 61 To 67, 34, 74, 75
                                mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護給付様式に介護予防サービス種類）：" & iITypeCode)
                        End Select
                    End If
                Case Else
                    mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iITypeCode)
            End Select
        ElseIf Me.m伝送様式_タイプ = en.伝送様式_タイプ.様式第三 Then
            If (21 = iITypeCode) OrElse (24 = iITypeCode) Then
                If Me.mIs予防 Then
                    If 21 = iITypeCode Then
                        mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護予防様式に介護給付サービス種類）：" & iITypeCode)
                    End If
                Else
                    If 24 = iITypeCode Then
                        mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護給付様式に介護予防サービス種類）：" & iITypeCode)
                    End If
                End If
            Else
                mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iITypeCode)
            End If
        ElseIf Me.m伝送様式_タイプ = en.伝送様式_タイプ.様式第四 Then
            If (22 = iITypeCode) OrElse (25 = iITypeCode) Then
                If Me.mIs予防 Then
                    If 22 = iITypeCode Then
                        mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護予防様式に介護給付サービス種類）：" & iITypeCode)
                    End If
                Else
                    If 25 = iITypeCode Then
                        mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護給付様式に介護予防サービス種類）：" & iITypeCode)
                    End If
                End If
            Else
                mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iITypeCode)
            End If
        ElseIf Me.m伝送様式_タイプ = en.伝送様式_タイプ.様式第六 Then
            ' 様式第六 allows 32, 33, 35 and 37 to 39; 32, 33 and 38 are rejected on a preventive
            ' form, and 35, 37 and 39 on a care-benefit form.
            Select Case iITypeCode
                Case 32, 33, 35, 37 To 39
                    If Me.mIs予防 Then
                        Select Case iITypeCode
                            Case 32, 33, 38, 27, 28
                                mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護予防様式に介護給付サービス種類）：" & iITypeCode)
                        End Select
                    Else
                        Select Case iITypeCode
                            Case 37, 35, 39
                                mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（介護給付様式に介護予防サービス種類）：" & iITypeCode)
                        End Select
                    End If
                Case Else
                    mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iITypeCode)
            End Select
        ElseIf Me.m伝送様式_タイプ = en.伝送様式_タイプ.様式第八 Then
            ' 様式第八 and 様式第九 have no preventive split: only 51 or 54, and only 52, are accepted.
            Select Case iITypeCode
                Case 51, 54
                    'OK
                Case Else
                    mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iITypeCode)
            End Select
        ElseIf Me.m伝送様式_タイプ = en.伝送様式_タイプ.様式第九 Then
            Select Case iITypeCode
                Case 52
                    'OK
                Case Else
                    mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iITypeCode)
            End Select
        End If
        If "" = Me.項番08_サービス項目コード Then mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス項目コードが未設定")

        ' Codes that is単位数が０のケース marks must carry zero units and all others a positive unit count;
        ' each direction has its own message.
        If is単位数が０のケース() Then
            If 0 <> Me.項番09_単位数 Then
                mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 単位数が「０」でない：" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & " " & Me.aサービス内容)
            End If
        Else
            If 0 >= Me.項番09_単位数 Then
                mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 単位数が「０」")
            End If
        End If
        ' A count of zero or less is always an error; only a positive count goes on to the day cap
        ' and the product check.
        If 0 >= Me.項番10_日数または回数 Then
            mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("TM"))
        Else
            ' The day cap applies only to services that is日数単位のサービス marks as counted in days.
            If is日数単位のサービス() AndAlso Me.項番10_日数または回数 > i基本情報_サービス提供可能上限日数 Then
                mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("FA") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 不正な日数：" & Me.項番10_日数または回数 & "日 受給可能な日数：" & i基本情報_サービス提供可能上限日数 & "日")
            End If
            ' Types 17 and 67 and zero-unit codes are exempt from the product check. Otherwise,
            ' for example, 250 units over a count of 4 must give 1000 service units.
            If is単位数が０のケース() OrElse 17 = iITypeCode OrElse 67 = iITypeCode Then
            Else
                If Me.項番14_サービス単位数 <> Me.項番09_単位数 * Me.項番10_日数または回数 Then
                    mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 単位数×回数＝サービス単位数でない 式：" & Me.項番09_単位数 & "×" & Me.項番10_日数または回数 & "≠" & Me.項番14_サービス単位数)
                End If
            End If
        End If
        ' None of the three public-expense counts may exceed the main count; equal values pass.
        If Me.項番10_日数または回数 < Me.項番11_公費1_日数または回数 Then mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("E6") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 公費1日数または回数が日数または回数よりも大きい： 日数または回数=" & Me.項番10_日数または回数 & " 公費1日数または回数=" & Me.項番11_公費1_日数または回数)
        If Me.項番10_日数または回数 < Me.項番12_公費2_日数または回数 Then mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("E6") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 公費2日数または回数が日数または回数よりも大きい： 日数または回数=" & Me.項番10_日数または回数 & " 公費2日数または回数=" & Me.項番12_公費2_日数または回数)
        If Me.項番10_日数または回数 < Me.項番13_公費3_日数または回数 Then mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("E6") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 公費3日数または回数が日数または回数よりも大きい： 日数または回数=" & Me.項番10_日数または回数 & " 公費3日数または回数=" & Me.項番13_公費3_日数または回数)

        ' A negative service-unit total is treated as 0 here, so any positive public-expense units
        ' against it are reported.
        If Math.Max(0, Me.項番14_サービス単位数) < Me.項番15_公費1_サービス単位数 Then mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 公費1対象単位数がサービス単位数よりも大きい： サービス単位数=" & Me.項番14_サービス単位数 & " 公費1単位数=" & Me.項番15_公費1_サービス単位数)
        If Math.Max(0, Me.項番14_サービス単位数) < Me.項番16_公費2_サービス単位数 Then mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 公費2対象単位数がサービス単位数よりも大きい： サービス単位数=" & Me.項番14_サービス単位数 & " 公費2単位数=" & Me.項番16_公費2_サービス単位数)
        If Math.Max(0, Me.項番14_サービス単位数) < Me.項番17_公費3_サービス単位数 Then mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 公費3対象単位数がサービス単位数よりも大きい： サービス単位数=" & Me.項番14_サービス単位数 & " 公費3単位数=" & Me.項番17_公費3_サービス単位数)
        If is単位数が０のケース() OrElse 17 = iITypeCode OrElse 67 = iITypeCode Then
            'なし
        Else
            ' Item codes 8000, 8100 and 8110 are also exempt from the public-expense product
            ' checks, though not from the main product check above. Otherwise, for example, a
            ' public-expense count of 2 at 250 units must give 500.
            If is特地加算や中山間加算(Me.項番08_サービス項目コード) Then
                'なし
            Else
                If Me.項番15_公費1_サービス単位数 <> Me.項番11_公費1_日数または回数 * Me.項番09_単位数 Then
                    mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 公費1において単位数×回数＝サービス単位数でない 式：" & Me.項番09_単位数 & "×" & Me.項番11_公費1_日数または回数 & "≠" & Me.項番15_公費1_サービス単位数)
                End If
                If Me.項番16_公費2_サービス単位数 <> Me.項番12_公費2_日数または回数 * Me.項番09_単位数 Then
                    mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 公費2において単位数×回数＝サービス単位数でない 式：" & Me.項番09_単位数 & "×" & Me.項番12_公費2_日数または回数 & "≠" & Me.項番16_公費2_サービス単位数)
                End If
                If Me.項番17_公費3_サービス単位数 <> Me.項番13_公費3_日数または回数 * Me.項番09_単位数 Then
                    mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 公費3において単位数×回数＝サービス単位数でない 式：" & Me.項番09_単位数 & "×" & Me.項番13_公費3_日数または回数 & "≠" & Me.項番17_公費3_サービス単位数)
                End If
            End If
        End If
        If "" = Me.項番18_摘要 Then
            ' With the summary field empty, this If/ElseIf chain picks the one missing-detail
            ' message that fits the service type and item code, so at most one message comes from
            ' this block.
            If 17 = iITypeCode OrElse 67 = iITypeCode Then
                ' The code is compared as a number, so 8000 itself takes the start-date branch,
                ' not the product-code one.
                If 8000 <= fc.ToInt(Me.項番08_サービス項目コード, False) Then
                    '0159	福祉用具貸与の特地加算の開始日付が未設定
                    mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 福祉用具貸与の特地加算の開始日付が未設定")
                Else
                    '0152	福祉用具貸与の商品コードが未設定
                    mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 福祉用具貸与の商品コードが未設定")
                End If

            ElseIf 13 = iITypeCode AndAlso "7000" = Me.項番08_サービス項目コード Then
                '0160	訪問看護のターミナルケア加算の死亡日が未設定 = "7000"
                mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 訪問看護のターミナルケア加算の死亡日が未設定")
            ElseIf 14 = iITypeCode AndAlso 5000 < fc.ToInt(Me.項番08_サービス項目コード, False) Then
                '0161	訪問リハビリの短期集中リハビリ加算の退院日が未設定
                mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 訪問リハビリの短期集中リハビリ加算の退院日が未設定")
            ElseIf 16 = iITypeCode AndAlso (5602 <= fc.ToInt(Me.項番08_サービス項目コード, False)) AndAlso (fc.ToInt(Me.項番08_サービス項目コード, False) <= 5604) Then
                '0161	通所リハビリの短期集中リハビリ加算の退院日が未設定
                mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 通所リハビリの短期集中リハビリ加算の退院日が未設定")
            ElseIf 31 = iITypeCode OrElse 34 = iITypeCode Then
                '0154	居宅療養管理指導の訪問日が未設定
                mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 居宅療養管理指導の訪問日が未設定")
            Else
                ' On a parent row of a short-stay or facility type, a missing room reason is
                ' reported unless the PropIni debug switch suppresses it. Types 73 and 75 need a
                ' summary only for unit-addition codes starting with 1, 8 or 9, or for 6139 and
                ' 6140.
                If Me.mIs親の行 AndAlso (21 = iITypeCode OrElse 24 = iITypeCode OrElse 22 = iITypeCode OrElse 25 = iITypeCode OrElse 51 = iITypeCode OrElse 52 = iITypeCode) Then
                    '0168	多床室適用理由が未設定
                    If PropIni.IsDebug請求_摘要理由エラーメッセージ抑止 Then
                    Else
                        mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 多床室適用理由が未設定")
                    End If
                ElseIf 73 = iITypeCode OrElse 75 = iITypeCode Then
                    'ユニット加算の場合
                    If ("1" = Mid(Me.項番08_サービス項目コード, 1, 1)) OrElse ("8" = Mid(Me.項番08_サービス項目コード, 1, 1)) OrElse ("9" = Mid(Me.項番08_サービス項目コード, 1, 1)) OrElse ("6139" = Me.項番08_サービス項目コード) OrElse ("6140" = Me.項番08_サービス項目コード) Then
                        mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 小規模多機能居宅介護の摘要が未設定")
                    End If
                End If
            End If

        Else
            '摘要
            If 20 < Len(Me.項番18_摘要) Then
                ' The summary is limited to 20 characters as counted by Len; 21 or more is
                ' reported.
                mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B7") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 摘要：" & Me.項番18_摘要)
            End If
            If 17 = iITypeCode OrElse 67 = iITypeCode Then
                ' For types 17 and 67 the summary holds a product code. It is reported when Len
                ' and fc.s文字関係.LenB give different lengths.
                If Len(Me.項番18_摘要) <> fc.s文字関係.LenB(Me.項番18_摘要) Then
                    '0146,0162
                    mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BG") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 商品コード：" & Me.項番18_摘要)
                End If
            ElseIf Me.mIs親の行 Then
                'ショートステイ
                Select Case iITypeCode
                    Case 21, 24, 22, 25 '単独型・併設型（地域密着）
                        ' On a parent row of types 21, 22, 24 or 25, the room reason value 2 is
                        ' rejected.
                        If "2" = Me.項番18_摘要 Then
                            mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 多床室適用理由の誤り＜ショートステイで、2.制度改正前の入所による経過措置 項目は、なし＞")
                        End If
                End Select
            End If
        End If

        ' Type 11 gets its own summary rule after all of the above: item codes in the listed
        ' ranges need the summary, and every other type 11 code must leave it empty.
        Select Case iITypeCode
            Case 11
                Dim code As Integer
                code = fc.ToInt(Me.項番08_サービス項目コード, False)
                Select Case code
                    ' The ranges are inclusive, so 1911 and 1943 both require the summary, while
                    ' 1944 falls to the Case Else rule.
                    Case 1911 To 1943, 6711 To 6746, 2397 To 2450, 2859 To 2906, 3309 To 3368
                        '身体介護4時間以上
                        If "" = Me.項番18_摘要 Then
                            mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 身体介護4時間以上の時間数が必要")
                        End If
                    Case Else
                        If "" <> Me.項番18_摘要 Then
                            mエラー情報.Add(iプレフィックス & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QR") & " (サービスコード:" & Me.項番07_サービス種類コード & Me.項番08_サービス項目コード & ") 不要な摘要が設定　摘要：" & Me.項番18_摘要)
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Decides from the service type and item code whether this row must carry zero units. Item
    ''' codes are matched as strings, either whole or one character at a time with Mid.
    ''' </summary>
    Private Function is単位数が０のケース() As Boolean
        Dim iServiceType As Integer
        Dim iItemCode As String

        iServiceType = fc.ToInt(Me.項番07_サービス種類コード, False)
        iItemCode = Me.項番08_サービス項目コード

        Select Case iServiceType
            ' For 17 and 67, only item codes starting with 8 carry units; all others are
            ' zero-unit.
            Case 17, 67
                If "8" = Mid(iItemCode, 1, 1) Then
                    Return False
                Else
                    Return True
                End If
            ' For 71, the four listed codes and any code with 7 first and 0 third, such as 7102,
            ' are zero-unit; any other code falls through to the final False.
            Case 71
                Select Case iItemCode
                    Case "1111", "2111", "6136", "6102"
                        Return True
                    Case Else
                        If "7" = Mid(iItemCode, 1, 1) AndAlso "0" = Mid(iItemCode, 3, 1) Then
                            Return True
                        End If
                End Select
            ' For 61, codes starting with 1 or 4 are zero-unit.
            Case 61
                Select Case Mid(iItemCode, 1, 1)
                    Case "1", "4"
                        Return True
                    Case Else
                        Return False
                End Select
            ' For 65 and 66 the seven listed codes carry units, and every other code is zero-unit.
            Case 65, 66
                Select Case iItemCode
                    Case "1112", "1122", "8002", "8012", "9002", "9012", "8111"
                        Return False
                    Case Else
                        Return True
                End Select
            ' For 73 and 75, unit-addition codes starting with 1, 8 or 9 are zero-unit when the
            ' fourth character is 1 or 3, e.g. 1231. 6300 carries units even though other codes
            ' starting with 6 are zero-unit, and codes with 7 first and 0 third are zero-unit.
            Case 73, 75
                'ユニット型
                Select Case Mid(iItemCode, 1, 1)
                    Case "1", "8", "9"
                        'ユニット加算  単位数がある
                        If "1" = Mid(iItemCode, 4, 1) OrElse "3" = Mid(iItemCode, 4, 1) Then
                            Return True
                        End If
                    Case Else
                        If "6300" = iItemCode Then
                            Return False
                        End If
                        '個別機能訓練加算
                        If "6" = Mid(iItemCode, 1, 1) Then
                            Return True
                        End If
                        '中山間
                        If "7" = Mid(iItemCode, 1, 1) AndAlso "0" = Mid(iItemCode, 3, 1) Then
                            '中山間
                            Return True
                        End If
                End Select
        End Select
        ' Service types not handled above, and cases that did not return earlier, count as
        ' carrying units.
        Return False
    End Function

    ''' <summary>
    ''' Decides whether 項番10 counts days, so that エラーチェック can cap it by the allowed days; it reads
    ''' the same two fields as is単位数が０のケース.
    ''' </summary>
    Private Function is日数単位のサービス() As Boolean
        Dim iServiceType As Integer
        Dim iItemCode As String

        iServiceType = fc.ToInt(Me.項番07_サービス種類コード, False)
        iItemCode = Me.項番08_サービス項目コード

        Select Case iServiceType
            ' Every 17 and 67 row is counted in days.
            Case 17, 67
                Return True
            Case 61
                If Mid(iItemCode, 1, 1) = "2" Then
                    Return True
                End If
            Case 65, 66
                Select Case iItemCode
                    Case "1112", "1122", "8002", "8012", "9002", "9012"
                        Return True
                    Case Else
                End Select
            Case 71
                Select Case iItemCode
                    Case "2112"
                        Return True
                    Case Else
                        ' For 71, code 2112 and codes with 7 first and 1 third are day-based; the
                        ' 7?0? pattern is the zero-unit case.
                        If "7" = Mid(iItemCode, 1, 1) AndAlso "1" = Mid(iItemCode, 3, 1) Then
                            Return True
                        End If
                End Select
            ' For 73 and 75, unit-addition codes whose fourth character is 2 or 4 are day-based,
            ' e.g. 1112; 6300 and codes with 7 first and 1 third are day-based too.
            Case 73, 75
                Select Case Mid(iItemCode, 1, 1)
                    Case "1", "8", "9"
                        'ユニット加算  単位数がある
                        If "2" = Mid(iItemCode, 4, 1) OrElse "4" = Mid(iItemCode, 4, 1) Then
                            Return True
                        End If
                    Case Else
                        If "6300" = iItemCode Then
                            Return True
                        End If
                        '中山間
                        If "7" = Mid(iItemCode, 1, 1) AndAlso "1" = Mid(iItemCode, 3, 1) Then
                            '中山間
                            Return True
                        End If
                End Select
        End Select
        Return False
    End Function

    ''' <summary>
    ''' True only for the three item codes exempt from the public-expense product checks in エラーチェック;
    ''' the match is on the exact string.
    ''' </summary>
    Private Function is特地加算や中山間加算(ByVal iCode As String) As Boolean
        Select Case iCode
            Case "8000", "8100", "8110"
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Form type that selects the allowed service types in エラーチェック; Set項目とエラーチェック sets it to 様式第二.
    ''' </summary>
    Private m伝送様式_タイプ As en.伝送様式_タイプ
    ''' <summary>
    ''' Marks a preventive form; Set項目とエラーチェック sets it to True when field 01 reads 7132.
    ''' </summary>
    Private mIs予防 As Boolean
    ''' <summary>
    ''' Marks a parent row and gates the room reason checks for short-stay and facility types.
    ''' </summary>
    Private mIs親の行 As Boolean

    ''' <summary>
    ''' Service description appended to the message for a zero-unit code that carries units.
    ''' </summary>
    Private aサービス内容 As String

    ''' <summary>
    ''' The record type code is fixed at 02 and the error list starts empty, so エラー情報 returns an
    ''' empty string before any check.
    ''' </summary>
    Sub New()
        Me.項番02_レコード種別コード = "02"
        mエラー情報 = New List(Of String)
    End Sub

#Region "共通　各項目の値をそやの下のフィールドに設定"
    ''' <summary>
    ''' Shared cache of this class's public fields, empty until first read.
    ''' </summary>
    Private Shared mPublicFieldList As System.Reflection.FieldInfo() = {}
    Shared ReadOnly Property MyPublicFieldList() As Reflection.FieldInfo()
        Get
            ' UBound is -1 on the empty array, so the fields are read once from a throwaway
            ' instance and reused by every instance afterwards.
            If UBound(mPublicFieldList) < 0 Then
                Dim iInstance As New c伝送データ_02_明細情報
                mPublicFieldList = iInstance.GetType.GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
    ''' <summary>
    ''' Fills the numbered fields from i出力データList, then validates. The list needs at least 20
    ''' entries, because the highest field number, 18, maps to index 19.
    ''' </summary>
    Public Sub Set項目とエラーチェック(ByVal i出力データList As List(Of String), ByVal i基本情報_サービス提供可能上限日数 As Integer)
        With i出力データList
            Dim pField As System.Reflection.FieldInfo
            Dim s As String
            For Each pField In Me.MyPublicFieldList
                With pField
                    ' Only fields with 項番 in their names are filled from the list.
                    If 0 = InStr(.Name, "項番") Then Continue For
                    ' Characters 3 and 4 of the name are the field number, and the value sits one
                    ' position later in the list; for example 項番07 reads index 8, so indexes 0 and
                    ' 1 are not read here.
                    s = i出力データList(1 + fc.ToInt(Mid(.Name, 3, 2), False))
                    ' Conversion follows the field's declared type: Int32 through fc.ToInt,
                    ' DateTime by parsing, and any other type gets the raw string.
                    If "Int32" = .FieldType.Name Then
                        pField.SetValue(Me, fc.ToInt(s, True))
                    ElseIf "DateTime" = .FieldType.Name Then
                        ' An eight-digit value is rewritten from yyyyMMdd to yyyy/MM/dd before
                        ' parsing, and a value that is still not a date is stored as
                        ' Date.MinValue.
                        If IsNumeric(s) AndAlso 8 = Len(s) Then s = Mid(s, 1, 4) & "/" & Mid(s, 5, 2) & "/" & Mid(s, Len(s) - 1, 2)
                        If IsDate(s) Then
                            pField.SetValue(Me, CDate(s))
                        Else
                            pField.SetValue(Me, Date.MinValue)
                        End If
                    Else
                        pField.SetValue(Me, s)
                    End If
                End With
            Next
            '以下1行の暫定対応
            Me.m伝送様式_タイプ = en.伝送様式_タイプ.様式第二
            ' Index 2 holds field 01, the exchange identification number; a value of 7132 marks
            ' the row as preventive before the check runs.
            If "7132" = i出力データList(2) Then Me.mIs予防 = True

            エラーチェック(i基本情報_サービス提供可能上限日数)
        End With
    End Sub
#End Region


End Class

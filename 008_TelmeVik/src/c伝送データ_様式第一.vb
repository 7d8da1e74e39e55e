''' <summary>
''' Holds one record of the 様式第一 transmission format: Set項目とエラーチェック fills the public 項番 fields from
''' a list of strings by reflection, then runs エラーチェック, which validates them and collects readable
''' error messages that callers read one at a time through エラー情報. The list slot for each field comes
''' from the two digits after 項番 in the field name. MyPublicFieldList caches the field metadata in a
''' shared array that all instances use. Each message starts with a form label and the service year
''' and month, so every problem can be traced to its record.
''' </summary>
Public Class c伝送データ_様式第一
    Public 項番01_交換情報識別番号 As String                                  '9101
    Public 項番02_サービス提供年月 As Int32                                   '9102
    Public 項番03_事業所番号 As String                                        '9103
    Public 項番04_保険_公費等区分コード As String                             '9109
    Public 項番05_法別番号 As String                                          '9110
    Public 項番06_請求情報区分コード As String                                '9111
    Public 項番07_サービス費用件数 As Int32                                   '9211
    Public 項番08_サービス費用単位数 As Int32                                 '9212
    Public 項番09_サービス費用費用合計 As Int32                               '9213
    Public 項番10_サービス費用保険請求額 As Int32                             '9214
    Public 項番11_サービス費用公費請求額 As Int32                             '9215
    Public 項番12_サービス費用利用者負担 As Int32                             '9216
    Public 項番13_特定入所者介護サービス費等件数 As Int32                     '9310
    Public 項番14_特定入所者介護サービス費等延べ日数 As Int32                 '9311
    Public 項番15_特定入所者介護サービス費等費用合計 As Int32                 '9312
    Public 項番16_特定入所者介護サービス費等利用者負担 As Int32               '9313
    Public 項番17_特定入所者介護サービス費等公費請求額 As Int32               '9314
    Public 項番18_特定入所者介護サービス費等保険請求額 As Int32               '9315

    '予定追加変数↓
    ' 保険請求　サービス費用
    Private 保険請求_サービス費用_サービス提供 As New 件数_金額情報
    Private 保険請求_サービス費用_居宅介護支援 As New 件数_金額情報
    Private 保険請求_サービス費用_合計 As New 件数_金額情報
    ' 保険請求　特定入所者等
    Private 保険請求_特定入所者等_サービス提供 As New 件数_金額情報
    Private 保険請求_特定入所者等_合計 As New 件数_金額情報
    ' 公費請求 サービス費用
    Private 公費請求_サービス費用_12_生保_サービス提供 As New 件数_金額情報
    Private 公費請求_サービス費用_12_生保_居宅介護支援 As New 件数_金額情報
    Private 公費請求_サービス費用_10_感染症37条の2 As New 件数_金額情報
    Private 公費請求_サービス費用_11_結核35条 As New 件数_金額情報
    Private 公費請求_サービス費用_21_障自_通院医療 As New 件数_金額情報
    Private 公費請求_サービス費用_15_障自_更生医療 As New 件数_金額情報
    Private 公費請求_サービス費用_19_原爆_一般 As New 件数_金額情報
    Private 公費請求_サービス費用_51_特定疾患 As New 件数_金額情報
    Private 公費請求_サービス費用_57_障害者経過措置 As New 件数_金額情報
    Private 公費請求_サービス費用_81_被爆者助成 As New 件数_金額情報
    Private 公費請求_サービス費用_86_被爆体験者 As New 件数_金額情報
    Private 公費請求_サービス費用_87_有機ヒ素 As New 件数_金額情報
    Private 公費請求_サービス費用_88_水俣病 As New 件数_金額情報
    Private 公費請求_サービス費用_66_石綿 As New 件数_金額情報
    Private 公費請求_サービス費用_58_障害者全額免除 As New 件数_金額情報
    Private 公費請求_サービス費用_25_中国残留邦人など As New 件数_金額情報
    Private 公費請求_サービス費用_合計 As New 件数_金額情報

    ' 公費請求 特定入所者等
    Private 公費請求_特定入所者等_12_生保_サービス提供 As New 件数_金額情報
    Private 公費請求_特定入所者等_66_石綿 As New 件数_金額情報
    Private 公費請求_特定入所者等_58_障害者全額免除 As New 件数_金額情報
    Private 公費請求_特定入所者等_25_中国残留邦人など As New 件数_金額情報
    Private 公費請求_特定入所者等_合計 As New 件数_金額情報
    Private m伝送様式_タイプ As en.伝送様式_タイプ
    Private mエラー情報 As List(Of String)
    ''' <summary>
    ''' Any out-of-range index, negative or past the end, returns an empty string instead of
    ''' throwing.
    ''' </summary>
    Public ReadOnly Property エラー情報(ByVal Index As Integer) As String
        Get
            If 0 <= Index AndAlso Index < mエラー情報.Count Then
                Return CType(mエラー情報.Item(Index), String)
            Else
                Return ""
            End If
        End Get
    End Property
    Public Sub エラーチェック()

        ' The list is replaced, not cleared, so each run reports only the current field values and
        ' repeated calls do not pile up messages.
        mエラー情報 = New List(Of String)
        ' Every later message is built on this prefix, so the month part must be appended before
        ' any other check runs.
        Dim s保険請求 As String = "【様式第一】"
        Dim i法別番号 As Integer
        If 0 = 項番02_サービス提供年月 Then
            mエラー情報.Add(s保険請求 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス提供年月が未設定")
            ' With no month, a blank year/month placeholder keeps the prefix layout, so later
            ' messages still read the same way.
            s保険請求 &= "平成  年  月分 "
        Else
            s保険請求 &= fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(項番02_サービス提供年月), False) & "分 "
        End If

        If "" = 項番01_交換情報識別番号 Then mエラー情報.Add(s保険請求 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF"))
        If "" = 項番03_事業所番号 Then mエラー情報.Add(s保険請求 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("D0") & "事業所番号(項番03)未定義エラー")

        ' An unparseable or unexpected code only adds a message; checking goes on with whatever
        ' integer fc.ToInt returned.
        Dim i保険_公費等区分コード As Integer = fc.ToInt(項番04_保険_公費等区分コード, False)
        Select Case i保険_公費等区分コード
            Case 1 ' 保険請求
            Case 2 ' 公費請求
            Case Else
                'その他
                mエラー情報.Add(s保険請求 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 保険_公費等区分コード(項番04)が不正 コード：" & 項番04_保険_公費等区分コード)
        End Select

        i法別番号 = fc.ToInt(項番05_法別番号, False)
        ' A code of 1 requires 法別番号 to be 0; every other code, including an invalid one, must use
        ' a number from the fixed list below.
        Select Case i保険_公費等区分コード
            Case 1
                If 0 <> i法別番号 Then
                    mエラー情報.Add(s保険請求 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 保険請求で法別番号(項番05)が０でない 法別番号：" & 項番05_法別番号)
                End If
            Case Else
                Select Case i法別番号
                    Case 10, 11, 21, 15, 19, 86, 51, 88, 87, 66, 57, 58, 81, 12, 25
                    Case Else
                        mエラー情報.Add(s保険請求 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 法別番号(項番05)が不正 法別番号：" & 項番05_法別番号)
                End Select
        End Select

        Dim i請求情報区分コード As Integer = fc.ToInt(項番06_請求情報区分コード, False)
        ' Code 1 and code 2 with 法別番号 12 both accept only 1 or 2 here; other 法別番号 under code 2 add
        ' no message for this field.
        If i保険_公費等区分コード = 1 Then
            If 1 = i請求情報区分コード OrElse 2 = i請求情報区分コード Then
            Else
                mエラー情報.Add(s保険請求 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 保険請求で請求情報区分コード(項番06)が０１でも０２でもない コード：" & 項番06_請求情報区分コード)
            End If
        ElseIf i保険_公費等区分コード = 2 Then
            If i法別番号 = 12 Then  '生保単独
                If 1 = i請求情報区分コード OrElse 2 = i請求情報区分コード Then
                Else
                    mエラー情報.Add(s保険請求 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 公費の生保請求で請求情報区分コード(項番06)が０１でも０２でもない コード：" & 項番06_請求情報区分コード)
                End If
            Else
                If 0 = i請求情報区分コード Then
                    ' 未チェック
                Else
                End If
            End If
        End If
    End Sub

    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            ' The shared array starts empty (UBound -1), so the first call fills it with the
            ' public instance fields and later calls reuse it.
            If UBound(mPublicFieldList) < 0 Then mPublicFieldList = (New c伝送データ_様式第一).GetType.GetFields()
            Return mPublicFieldList
        End Get
    End Property

    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}

    ''' <summary>
    ''' Six Int32 totals for one billing category: count, units, total cost, insurance amount,
    ''' public-expense amount and user share.
    ''' </summary>
    Public Class 件数_金額情報
        Public 件数, 単位数, 費用合計, 保険請求額, 公費請求額, 利用者負担 As Int32
    End Class

    ''' <summary>
    ''' The list is indexed by field number plus one, so it must have at least one more item than
    ''' the highest 項番 number, or Item throws.
    ''' </summary>
    Public Sub Set項目とエラーチェック(ByVal i出力データList As List(Of String))

        Dim si As List(Of String)
        si = i出力データList
        Dim fi As System.Reflection.FieldInfo
        Dim s As String
        For Each fi In MyPublicFieldList
            With fi
                ' Public fields whose names lack 項番 are skipped, so only numbered fields are
                ' filled.
                If 0 = InStr(.Name, "項番") Then Continue For

                ' Characters 3 and 4 of the name hold the number: 項番05_法別番号 gives "05", so the
                ' value comes from item 6.
                s = si.Item(1 + fc.ToInt(Mid(.Name, 3, 2), False))

                ' The target type is picked by the field type's name, and any type other than
                ' Int32 or DateTime gets the raw string.
                If "Int32" = .FieldType.Name Then

                    fi.SetValue(Me, fc.ToInt(s, True))
                ElseIf "DateTime" = .FieldType.Name Then
                    ' An eight-digit value such as "20240315" becomes "2024/03/15" so IsDate and
                    ' CDate can parse it.
                    If IsNumeric(s) AndAlso 8 = Len(s) Then
                        s = Mid(s, 1, 4) _
                            & "/" & Mid(s, 5, 2) _
                            & "/" & Mid(s, Len(s) - 1, 2)
                    End If

                    If IsDate(s) Then
                        fi.SetValue(Me, CDate(s))
                    Else
                        ' A value that is not a date stores the default DateTime instead of
                        ' failing.
                        fi.SetValue(Me, CDate(New DateTime))
                    End If
                Else
                    fi.SetValue(Me, s)

                End If
            End With
        Next

        ' Validation runs only after every field is filled, so it sees the whole record.
        m伝送様式_タイプ = en.伝送様式_タイプ.様式第一
        エラーチェック()
    End Sub

    Public Sub New()
        ' The list exists from construction, so エラー情報 returns an empty string instead of failing
        ' before any check has run.
        mエラー情報 = New List(Of String)
    End Sub
End Class

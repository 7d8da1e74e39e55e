''' <summary>
''' Holds one record of the 様式第七 care-plan-fee transmission format: Set項目とエラーチェック fills the public
''' 項番 fields by reflection from a list of strings, sets a preventive-care flag from item 2, then
''' runs エラーチェック. That check validates identity numbers, the certification period, line numbers and
''' amounts, and collects messages that callers read through エラー情報. Each message is prefixed with a
''' form label, the service month and, after the number checks, the user's name looked up from the
''' insurer and insured numbers. The field metadata is cached in a shared array used by all
''' instances.
''' </summary>
Public Class c伝送データ_様式第七_サービス計画費
    Public 項番01_交換情報識別番号 As String                                  '9601
    Public 項番02_事業所番号 As String                                        '9603
    Public 項番03_事業所区分コード As String                                  '9606
    Public 項番04_サービス提供年月 As Int32                                   '9607
    Public 項番05_保険者番号 As String                                        '9608
    Public 項番06_単位数単価 As Int32                                         '9609
    Public 項番07_被保険者番号 As String                                      '9610
    Public 項番08_公費負担者番号 As String                                    '9611
    Public 項番09_公費受給者番号 As String                                    '9617
    Public 項番10_被保険者生年月日 As DateTime                                '9612
    Public 項番11_性別コード As String                                        '9620
    Public 項番12_要介護状態区分コード As String                              '9613
    Public 項番13_認定有効期間開始 As DateTime                                '9614
    Public 項番14_認定有効期間終了 As DateTime                                '9616
    Public 項番15_居宅サービス計画作成依頼届出年月日 As DateTime              '9619
    Public 項番16_サービス計画費_明細番号 As Int32                            '9501
    Public 項番17_サービスコード As String                                    '9502
    Public 項番18_単位数 As Int32                                             '9505
    Public 項番19_回数 As Int32                                               '9506
    Public 項番20_サービス単位数 As Int32                                     '9507
    Public 項番21_サービス単位数合計 As Int32                                 '9508
    Public 項番22_請求金額 As Int32                                           '9509
    Public 項番23_担当介護支援専門員番号 As String                            '9510

    Private mエラー情報 As List(Of String)
    Private m伝送様式_タイプ As en.伝送様式_タイプ
    ''' <summary>
    ''' Any out-of-range index returns an empty string instead of throwing.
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

        ' A fresh list each run means only the current field values are reported.
        mエラー情報 = New List(Of String)
        Dim s計画単位数 As String = "【居宅サービス計画費】"
        If 0 = 項番04_サービス提供年月 Then
            mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス提供年月が未設定")
            s計画単位数 &= "平成  年  月分 "
        Else
            s計画単位数 &= fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(項番04_サービス提供年月), False) & "分 "
        End If

        ' The insurer number must be exactly 6 characters and the insured number exactly 10; an
        ' empty value fails the same test.
        If "" = 項番05_保険者番号 OrElse 6 <> Len(項番05_保険者番号) Then
            mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("Q7") & " 番号：" & 項番05_保険者番号) 'q7　保険者番号値誤り
        End If

        If "" = 項番07_被保険者番号 OrElse 10 <> Len(項番07_被保険者番号) Then
            mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BR") & " 番号：" & 項番07_被保険者番号)
        End If

        ' The name is appended only after the two number checks, so messages from those checks
        ' carry no name and all later ones do.
        s計画単位数 &= cV4_データ_様式_共通.Get利用者氏名_被保険者番号Dicから(項番05_保険者番号, 項番07_被保険者番号)

        If "" = 項番01_交換情報識別番号 Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF"))
        If "" = 項番02_事業所番号 Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("D0") & "事業所番号(項番04)未定義エラー")

        ' Only codes 1 to 7 pass; an unparseable code fails along with any out-of-range one.
        Dim i施設区分 As Integer = fc.ToInt(項番03_事業所区分コード, False)
        If 1 <= i施設区分 AndAlso i施設区分 <= 7 Then
        Else
            mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 事業所区分コード：" & 項番03_事業所区分コード)
        End If
        If 0 = 項番06_単位数単価 Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & "単位数単価(項番06)未定義エラー")


        ' A non-empty public-expense payer number triggers three checks: the insured number must
        ' start with "H", the payer number must start with "12", and a recipient number must be
        ' present.
        If "" <> 項番08_公費負担者番号 AndAlso "H" <> Mid(項番07_被保険者番号, 1, 1) Then
            mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 生保単独受給者の被保険者番号が、'H'から始まっていない")
        End If

        If "" <> 項番08_公費負担者番号 AndAlso "12" <> Mid(項番08_公費負担者番号, 1, 2) Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BY") & "公費負担者番号：" & 項番08_公費負担者番号)

        If "" <> 項番08_公費負担者番号 AndAlso "" = 項番09_公費受給者番号 Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BC")) 'BC	公費受給者番号未定義エラー
        ' Each date is tested with mAdo.isNullDate, which also catches the default DateTime that
        ' Set項目とエラーチェック stores for unparseable input.
        If mAdo.isNullDate(項番10_被保険者生年月日) Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " 生年月日(項番13)")
        If "" = 項番11_性別コード Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B2") & " 性別が不正：" & 項番11_性別コード)
        If "" = 項番12_要介護状態区分コード Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " 要介護度(項番15)")
        ' An empty code fails this list too, so it yields both a B0 and a QA message.
        If "12" <> 項番12_要介護状態区分コード AndAlso
            "13" <> 項番12_要介護状態区分コード AndAlso
            "11" <> 項番12_要介護状態区分コード AndAlso
            "21" <> 項番12_要介護状態区分コード AndAlso
            "22" <> 項番12_要介護状態区分コード AndAlso
            "23" <> 項番12_要介護状態区分コード AndAlso
            "24" <> 項番12_要介護状態区分コード AndAlso
            "25" <> 項番12_要介護状態区分コード Then
            mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("QA") & " 要介護度が不正：" & 項番12_要介護状態区分コード)
        End If

        ' The start date is flagged when it is not before the date returned by 翌月または前月 for the
        ' service month's first day with offset 1, which the message reports as the next month or
        ' later.
        If mAdo.isNullDate(項番13_認定有効期間開始) Then
            mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " 認定有効期間_開始(項番17)")
        ElseIf fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(項番04_サービス提供年月), 1) <= 項番13_認定有効期間開始 Then
            mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("PD") & " 認定有効期間_開始が次月以降：" & fc.d日付関係.和暦YM(項番13_認定有効期間開始, False))
        End If

        If mAdo.isNullDate(項番14_認定有効期間終了) Then
            mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("B0") & " 認定有効期間_終了(項番18)")
        ElseIf 項番14_認定有効期間終了 < fc.d日付関係.西暦YM_Int2Date月初(項番04_サービス提供年月) Then
            mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("PD") & " 認定有効期間_終了：" & fc.d日付関係.和暦YM(項番14_認定有効期間終了, False))
        End If

        ' Insured numbers starting with "H" need no notification date.
        If mAdo.isNullDate(項番15_居宅サービス計画作成依頼届出年月日) AndAlso
            "H" <> Mid(項番07_被保険者番号, 1, 1) Then
            mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 届出年月日(項番15)")
        End If

        '※９９に必ずなるとは、限らないらしい

        Dim i明細番号 As Integer = 項番16_サービス計画費_明細番号
        ' Only 0 and values above 99 are flagged, so a negative number passes this test.
        If 0 = i明細番号 OrElse 99 < i明細番号 Then
            mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 明細番号(項番16)が 01～99の範囲外：" & 項番16_サービス計画費_明細番号)
        End If
        If "" = 項番17_サービスコード Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービスコード(項番17)が未設定")
        If 0 = 項番18_単位数 Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 単位数(項番18)が未設定")
        If 0 = 項番19_回数 Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 回数(項番19)が未設定")
        If 0 = 項番20_サービス単位数 Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス単位数(項番20)が未設定")
        If 99 = i明細番号 AndAlso 0 = 項番21_サービス単位数合計 Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス単位数合計(項番21)が未設定")
        If 99 = i明細番号 AndAlso 0 = 項番22_請求金額 Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 請求金額(項番22)が未設定")
        ' The care manager number is required only when mIs予防 is False.
        If mIs予防 = False AndAlso "" = 項番23_担当介護支援専門員番号 Then mエラー情報.Add(s計画単位数 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 担当介護支援専門員番号(項番23)が未設定")
    End Sub
    ''' <summary>
    ''' Set to True only in Set項目とエラーチェック and never set back to False, so an instance that is filled
    ''' again keeps the flag.
    ''' </summary>
    Private mIs予防 As Boolean

    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            ' The empty shared array is filled once from the public instance fields and then
            ' reused.
            If UBound(mPublicFieldList) < 0 Then mPublicFieldList = (New c伝送データ_様式第七_サービス計画費).GetType.GetFields()
            Return mPublicFieldList
        End Get
    End Property

    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}

    Public Sub Set項目とエラーチェック(ByVal i出力データList As List(Of String))

        Dim si As List(Of String)
        si = i出力データList
        Dim fi As System.Reflection.FieldInfo
        Dim s As String
        For Each fi In MyPublicFieldList
            With fi
                If 0 = InStr(.Name, "項番") Then Continue For

                ' Characters 3 and 4 of the field name give its number, and the value comes from
                ' item number plus one: 項番10 reads item 11.
                s = si.Item(1 + fc.ToInt(Mid(.Name, 3, 2), False))

                If "Int32" = .FieldType.Name Then

                    fi.SetValue(Me, fc.ToInt(s, True))
                ElseIf "DateTime" = .FieldType.Name Then
                    ' An eight-digit value such as "19450301" is reformatted to "1945/03/01"
                    ' before IsDate and CDate.
                    If IsNumeric(s) AndAlso 8 = Len(s) Then
                        s = Mid(s, 1, 4) _
                            & "/" & Mid(s, 5, 2) _
                            & "/" & Mid(s, Len(s) - 1, 2)
                    End If

                    If IsDate(s) Then
                        fi.SetValue(Me, CDate(s))
                    Else
                        ' Unparseable dates store the default DateTime, which the date checks then
                        ' report as missing.
                        fi.SetValue(Me, CDate(New DateTime))
                    End If
                Else
                    fi.SetValue(Me, s)

                End If
            End With
        Next

        m伝送様式_タイプ = en.伝送様式_タイプ.様式第七

        ' Item 2 is also the slot of 項番01, so the flag follows the exchange identifier value
        ' "8125"; it must be set before エラーチェック, which reads it.
        If "8125" = si.Item(2) Then
            mIs予防 = True
        End If

        エラーチェック()
    End Sub

    Public Sub New()
        ' The list exists from construction, so エラー情報 works before any check.
        mエラー情報 = New List(Of String)
    End Sub
End Class

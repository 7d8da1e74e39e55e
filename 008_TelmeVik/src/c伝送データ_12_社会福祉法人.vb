''' <summary>
''' Holds one record of type 12 (社会福祉法人) and validates it the same way as the type 10 record.
''' Set項目とエラーチェック fills the 項番 fields by reflection from a string list, fixes the form to 様式第二, sets
''' the preventive flag from item 2 and stores the per-code detail array, then runs エラーチェック. エラーチェック
''' checks the identifiers and the service code against the preventive or benefit set, requires each
''' amount to be positive, and requires the amounts to add up.
''' </summary>
Public Class c伝送データ_12_社会福祉法人
    Public 項番01_交換情報識別番号 As String
    Public 項番02_レコード種別コード As String = "12"
    Public 項番03_サービス提供年月 As Integer
    Public 項番04_事業所番号 As String
    Public 項番05_保険者番号 As String
    Public 項番06_被保険者番号 As String
    Public 項番07_軽減率 As Integer
    Public 項番08_サービス種類コード As String
    Public 項番09_受領すべき利用者負担の総額 As Integer
    Public 項番10_軽減額 As Integer
    Public 項番11_軽減後利用者負担額 As Integer
    Public 項番12_備考 As String
    '==========================
    Private mエラー情報 As New List(Of String)

    Public Function エラー情報(Index As Integer) As String
        If (0 <= Index AndAlso Index < mエラー情報.Count) Then
            Return mエラー情報(Index)
        Else
            Return ""
        End If
    End Function

    Private m伝送様式_タイプ As en.伝送様式_タイプ
    Private mIs予防 As Boolean
    Private mサービス種類List() As Integer

    ''' <summary>
    ''' Empty until the first MyPublicFieldList call, then shared by all instances.
    ''' </summary>
    Private Shared mPublicFieldList() As Reflection.FieldInfo = {}

    Public Sub エラーチェック()
        mエラー情報 = New List(Of String)

        Dim s利用者 As String = "【社会福祉法人】"
        '項番03	サービス提供年月
        If 0 = 項番03_サービス提供年月 Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " サービス提供年月が未設定")
            s利用者 &= "平成  年  月分 "
        Else
            s利用者 &= fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(項番03_サービス提供年月)) & "分 "
        End If
        '項番05	保険者番号
        If "" = 項番05_保険者番号 OrElse 8 <> Len(項番05_保険者番号) Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("Q7") & " 番号：" & 項番05_保険者番号)
        End If
        '項番06	被保険者番号
        If "" = 項番06_被保険者番号 OrElse 10 <> Len(項番06_被保険者番号) Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BR") & " 番号：" & 項番06_被保険者番号)
        End If
        s利用者 &= cV4_データ_様式_共通.Get利用者氏名_被保険者番号Dicから(項番05_保険者番号, 項番06_被保険者番号)
        '項番01	交換情報識別番号
        If "" = 項番01_交換情報識別番号 Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF")) '不正な情報が入力された場合
        End If
        '項番04	事業所番号
        If "" = 項番04_事業所番号 Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("D0") & "事業所番号(項番04)未定義エラー")
        End If
        'サービス
        Dim iサービス As Integer = fc.ToInt(項番08_サービス種類コード)
        ' A zero code fails here and still goes through the form-set and detail-array checks
        ' below, so it can produce several messages.
        If 0 = iサービス Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類：" & iサービス)
        End If
        ' Under 様式第二 the preventive form allows only 61, 65, 67, 74 and 75, and the benefit form
        ' only 11, 15 and 71–73; other forms skip this test.
        If m伝送様式_タイプ = en.伝送様式_タイプ.様式第二 Then
            If mIs予防 Then
                If 61 <> iサービス AndAlso 65 <> iサービス AndAlso 67 <> iサービス AndAlso 74 <> iサービス AndAlso 75 <> iサービス Then
                    mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " サービス種類コードエラー 介護予防でない：" & iサービス)
                End If
            Else
                If 11 <> iサービス AndAlso 15 <> iサービス AndAlso 71 <> iサービス AndAlso 72 <> iサービス AndAlso 73 <> iサービス Then
                    mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " サービス種類コードエラー 介護給付でない：" & iサービス)
                End If
            End If
        End If

        ' Needs an array entry at iサービス; a zero entry means no detail line exists for the code.
        If 0 = mサービス種類List(iサービス) Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF") & " 不正なサービス種類（該当サービス種類の明細行が存在しない）：" & iサービス)
        End If


        ' Rate, total, reduction and reduced amount are each tested for a positive value, and each
        ' failure adds its own ZZ message.
        If 0 >= 項番07_軽減率 Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 軽減率が未設定")
        End If

        If 0 >= 項番09_受領すべき利用者負担の総額 Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 受領すべき利用者負担の総額が０円")
        End If

        If 0 >= 項番10_軽減額 Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 軽減額が０円")
        End If

        If 0 >= 項番11_軽減後利用者負担額 Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 軽減後の利用者負担額が０円")
        End If

        ' Total must equal reduction plus reduced amount. Example: a total of 10000 with a 1000
        ' reduction passes with 9000 reduced and fails with 8900.
        If 項番09_受領すべき利用者負担の総額 <> 項番10_軽減額 + 項番11_軽減後利用者負担額 Then
            mエラー情報.Add(s利用者 & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("ZZ") & " 利用者負担額が矛盾： 受領すべき額:" & 項番09_受領すべき利用者負担の総額 & "円 － 軽減額:" & 項番10_軽減額 & "円 ≠ 軽減後:" & 項番11_軽減後利用者負担額 & "円")
        End If
    End Sub

    Public Shared ReadOnly Property MyPublicFieldList() As Reflection.FieldInfo()
        Get
            'この手法は公開変数しか使えないので公開変数にした。
            If UBound(mPublicFieldList) < 0 Then
                '         ┏━━━━━━━━ 変更箇所
                mPublicFieldList = (New c伝送データ_12_社会福祉法人).GetType.GetFields

            End If

            Return mPublicFieldList
        End Get
    End Property

    Public Sub Set項目とエラーチェック(ByVal i出力データList As List(Of String), ByVal iサービス種類List() As Integer)
        '各項目を設定
        With i出力データList
            Dim s値 As String
            For Each fi As Reflection.FieldInfo In MyPublicFieldList ' 項番設定

                If 0 = InStr(fi.Name, "項番") Then Continue For

                ' Item index is 1 plus the two digits after 項番, so 項番12 reads item 13 and the list
                ' must reach index 13.
                s値 = .Item(1 + fc.ToInt(Mid(fi.Name, 3, 2)))

                If "Int32" = fi.FieldType.Name Then
                    fi.SetValue(Me, fc.ToInt(s値, True))
                ElseIf "DateTime" = fi.FieldType.Name Then
                    If IsNumeric(s値) AndAlso Len(s値) = 8 Then
                        s値 = Mid(s値, 1, 4) & "/" & Mid(s値, 5, 2) & "/" & Mid(s値, Len(s値) - 1, 2)
                    End If

                    If IsDate(s値) Then
                        fi.SetValue(Me, CDate(s値))
                    Else
                        fi.SetValue(Me, Date.MinValue)
                    End If
                Else
                    fi.SetValue(Me, s値)
                End If
            Next
        End With

        m伝送様式_タイプ = en.伝送様式_タイプ.様式第二
        ' Item 2 is the slot 項番01 also reads; 7132 there marks the preventive form.
        If "7132" = i出力データList(2) Then
            mIs予防 = True
        End If
        mサービス種類List = iサービス種類List

        エラーチェック()
    End Sub
End Class

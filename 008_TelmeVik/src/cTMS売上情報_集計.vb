''' <summary>
''' Sorts non-detail TMS sales records into the statistic rows of a caller-supplied list by record
''' category and service kind. An office or service-kind selection filters the records, and per-row
''' check flags held in cTMS集計パラメータ decide which rows are filled. The constructor copies those flags
''' into checkValues in 集計idx order, so the enum, the flag array and the list rows must line up
''' position by position. 集計種類名称 names the same rows plus a final total label. After sorting,
''' s_sum統計情報 adds every data row's properties into the last list element, which acts as the total
''' row.
''' </summary>
Public Class cTMS売上情報_集計

    ''' <summary>
    ''' The public constructor replaces this default instance with the caller's parameters and also
    ''' fills checkValues, which the private parameterless constructor leaves as Nothing.
    ''' </summary>
    Private TMS集計パラメータ As New cTMS集計パラメータ

    Public Shared 集計種類名称() As String = { _
    "サービス提供費", _
    "居宅介護支援費", _
    "予防居宅介護支援費", _
    "医療保険分", _
    "特定入所者サービス費", _
    "特別療養費", _
    "特定治療", _
    "付帯サービス", _
    "単独サービス", _
    xConst.Get居住サービス_名称(), _
    "30日超ショートステイ", _
    "　合　　　計"}
    ''' <summary>
    ''' Starting at -1 makes idxサービス提供費 equal 0, so each member matches its position in 集計種類名称,
    ''' checkValues and the statistics list. The total row has no member here.
    ''' </summary>
    Enum 集計idx
        idx非選択 = -1
        idxサービス提供費
        idx居宅介護支援費
        idx予防居宅介護支援費
        idx医療保険分
        idx特定入所者サービス費
        idx特別療養費
        idx特定治療
        idx付帯サービス
        idx単独サービス
        idx居住サービス
        idx30日超ショートステイ
    End Enum

    Private checkValues() As Boolean

    Private Sub New()
    End Sub

    Public Sub New(ByVal argTMS集計パラメータ As cTMS集計パラメータ)
        TMS集計パラメータ = argTMS集計パラメータ
        With TMS集計パラメータ
            ' The order must match 集計idx, because is行チェックあり indexes this array directly with the
            ' enum value.
            checkValues = {.isサービス提供費, .is居宅介護支援費, .is予防居宅介護支援費, .is医療保険分, .is特定入所者サービス費, .is特別療養費, .is特定治療, .is付帯サービス, .is単独サービス, .is居住サービス, .is30日超ショートステイ}
        End With
    End Sub

    Public Sub s_sum統計情報(ByVal io統計情報_リスト As List(Of dlgTMSデータ_集計情報.cTMS_統計情報), ByVal iTMSデータ_CSVリスト As List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ))

        Dim i As Integer
        For Each i明細 As cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ In iTMSデータ_CSVリスト
            With i明細
                If i明細.is明細系レコード Then Continue For
                ' A record that matches no branch below keeps -1 and is added to no row.
                Dim iidx As 集計idx = 集計idx.idx非選択
                ' Category 1 splits by service kind: 43 goes to 居宅介護支援費, 46 goes to 予防居宅介護支援費, and
                ' any other kind goes to サービス提供費. Only the last of these is filtered by office.
                If ToInt(.レコード区分, False) = 1 AndAlso 43 = .サービス種類 Then
                    iidx = 集計idx.idx居宅介護支援費
                ElseIf ToInt(.レコード区分, False) = 1 AndAlso 46 = .サービス種類 Then
                    iidx = 集計idx.idx予防居宅介護支援費

                ElseIf ToInt(.レコード区分, False) = 1 Then
                    iidx = 集計idx.idxサービス提供費
                    Dim iId事業所 As String = TMS集計パラメータ.selectedサービス提供費_FK事業所
                    ' An empty office ID accepts every office. Otherwise only records of that
                    ' office are counted, and the rest are skipped entirely; the same pattern
                    ' repeats in the branches below.
                    If "" = iId事業所 Then
                        '全て
                    ElseIf iId事業所 = .FK_事業所 Then
                        '指定
                    Else
                        '対象外
                        Continue For
                    End If
                ElseIf ToInt(.レコード区分, False) = 5 Then
                    iidx = 集計idx.idx医療保険分
                ElseIf ToInt(.レコード区分, False) = 6 Then
                    iidx = 集計idx.idx付帯サービス
                    Dim iId事業所 As String = TMS集計パラメータ.selected付帯サービス_FK事業所
                    If "" = iId事業所 Then
                        '全て
                    ElseIf iId事業所 = .FK_事業所 Then
                        '指定
                    Else
                        '対象外
                        Continue For
                    End If
                ElseIf ToInt(.レコード区分, False) = 7 Then
                    iidx = 集計idx.idx単独サービス
                    Dim iSerivceKindCode As Integer = ToInt(TMS集計パラメータ.selected単独サービス_サービス種類, False)
                    ' For service-kind filters, a selection that converts to 0 accepts every kind.
                    If 0 = iSerivceKindCode Then
                        '全て
                    ElseIf i明細.サービス種類 = iSerivceKindCode Then
                        '指定
                    Else
                        '対象外
                        Continue For
                    End If
                ElseIf ToInt(.レコード区分, False) = 8 AndAlso is行チェックあり(集計idx.idx居住サービス) Then
                    iidx = 集計idx.idx居住サービス
                    Dim iSerivceKindCode As Integer = ToInt(TMS集計パラメータ.selected居住サービス_サービス種類, False)
                    If 0 = iSerivceKindCode Then
                        '全て
                    ElseIf i明細.サービス種類 = iSerivceKindCode Then
                        '指定
                    Else
                        '対象外
                        Continue For
                    End If
                ElseIf ToInt(.レコード区分, False) = 2 Then
                    iidx = 集計idx.idx特定入所者サービス費
                    Dim iId事業所 As String = TMS集計パラメータ.selected特定入所者サービス費_FK事業所
                    If "" = iId事業所 Then
                        '全て
                    ElseIf iId事業所 = .FK_事業所 Then
                        '指定
                    Else
                        '対象外
                        Continue For
                    End If
                ElseIf ToInt(.レコード区分, False) = 4 AndAlso is行チェックあり(集計idx.idx特別療養費) Then
                    iidx = 集計idx.idx特別療養費
                    Dim iId事業所 As String = TMS集計パラメータ.selected特別療養費_FK事業所
                    If "" = iId事業所 Then
                        '全て
                    ElseIf iId事業所 = .FK_事業所 Then
                        '指定
                    Else
                        '対象外
                        Continue For
                    End If
                ElseIf ToInt(.レコード区分, False) = 3 Then
                    iidx = 集計idx.idx特定治療
                    Dim iId事業所 As String = TMS集計パラメータ.selected特定治療_FK事業所
                    If "" = iId事業所 Then
                        '全て
                    ElseIf iId事業所 = .FK_事業所 Then
                        '指定
                    Else
                        '対象外
                        Continue For
                    End If
                ElseIf ToInt(.レコード区分, False) = 9 Then
                    iidx = 集計idx.idx30日超ショートステイ
                End If
                ' The row flag is checked again here for every category. The user-charge column
                ' combines two fields: 1000 user charge plus 200 public self-pay adds 1200 to the
                ' row.
                If 0 <= iidx AndAlso is行チェックあり(iidx) Then
                    io統計情報_リスト(iidx).費用合計 += .費用総額
                    io統計情報_リスト(iidx).保険請求額 += .保険請求額
                    io統計情報_リスト(iidx).公費請求額 += .公費負担額
                    io統計情報_リスト(iidx).利用者負担額 += .利用者負担額 + .公費本人負担額
                    io統計情報_リスト(iidx).社福軽減額 += .社福軽減分
                    io統計情報_リスト(iidx).制度３軽減額 += .制度３軽減分
                    io統計情報_リスト(iidx).限度額超過分 += .限度額超過分金額
                    io統計情報_リスト(iidx).利用者分総額 += .利用者分総額
                End If
            End With
        Next


        ' The last element is the total row, so the loop stops one short of it to avoid adding the
        ' total into itself. The list therefore needs the eleven data rows followed by the total.
        Dim i合計Idx As Integer = io統計情報_リスト.Count - 1
        For i = 0 To io統計情報_リスト.Count - 1 - 1
            Dim mInfo As System.Reflection.MemberInfo
            ' Reflection adds every public property of each data row into the same property of the
            ' total row. Each property must hold an Integer, or DirectCast throws, and must be
            ' writable. Example: 費用合計 of 100 in row 0 and 50 in row 10 raises the total by 150 on
            ' top of whatever it already held.
            For Each mInfo In io統計情報_リスト(i).GetType().GetMembers()
                If mInfo.MemberType = Reflection.MemberTypes.Property Then
                    Dim val1, val2 As Integer
                    val1 = DirectCast(CType(mInfo, System.Reflection.PropertyInfo).GetValue(io統計情報_リスト(i), Nothing), Integer)
                    val2 = DirectCast(CType(mInfo, System.Reflection.PropertyInfo).GetValue(io統計情報_リスト(i合計Idx), Nothing), Integer)
                    CType(mInfo, System.Reflection.PropertyInfo).SetValue(io統計情報_リスト(i合計Idx), val2 + val1, Nothing)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Passing idx非選択 (-1) would index outside the array; s_sum統計情報 checks 0 &lt;= iidx before
    ''' calling for the general case.
    ''' </summary>
    Private Function is行チェックあり(ByVal idx As 集計idx) As Boolean
        Return checkValues(idx)
    End Function

    ''' <summary>
    ''' Selection fields are left empty (offices) or set to a value converting to 0 (service kinds)
    ''' to mean no filter. The is flags turn individual statistic rows on.
    ''' </summary>
    Public Class cTMS集計パラメータ
        Public selectedサービス提供費_FK事業所 As String
        Public selected付帯サービス_FK事業所 As String
        Public selected単独サービス_サービス種類 As String
        Public selected居住サービス_サービス種類 As String
        Public selected特定入所者サービス費_FK事業所 As String
        Public selected特別療養費_FK事業所 As String
        Public selected特定治療_FK事業所 As String
        Public isサービス提供費 As Boolean
        Public is居宅介護支援費 As Boolean
        Public is予防居宅介護支援費 As Boolean
        Public is医療保険分 As Boolean
        Public is特定入所者サービス費 As Boolean
        Public is特別療養費 As Boolean
        Public is特定治療 As Boolean
        Public is付帯サービス As Boolean
        Public is単独サービス As Boolean
        Public is居住サービス As Boolean
        Public is30日超ショートステイ As Boolean
    End Class

End Class

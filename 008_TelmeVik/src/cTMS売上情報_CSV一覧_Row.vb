''' <summary>
''' Accumulates sales totals from a list of TMS sales records into six integer fields, which are
''' exposed only through read-only properties. The only writer is sum金額AtTMSアップロード_CSVデータ一覧. It adds
''' to the current totals and never resets them, so feeding the same list twice counts every record
''' twice.
''' </summary>
Public Class cTMS売上情報_CSV一覧_Row
    Private m総売上 As Integer
    Private m国保連分 As Integer
    Private m利用者総額 As Integer
    Private m介護保険分 As Integer
    Private m保険外分 As Integer
    Private mその他分 As Integer

    Public ReadOnly Property 総売上 As Integer
        Get
            Return m総売上
        End Get
    End Property

    Public ReadOnly Property 国保連分 As Integer
        Get
            Return m国保連分
        End Get
    End Property

    Public ReadOnly Property 利用者総額 As Integer
        Get
            Return m利用者総額
        End Get
    End Property

    Public ReadOnly Property 介護保険分 As Integer
        Get
            Return m介護保険分
        End Get
    End Property

    Public ReadOnly Property 保険外分 As Integer
        Get
            Return m保険外分
        End Get
    End Property

    Public ReadOnly Property その他分 As Integer
        Get
            Return mその他分
        End Get
    End Property

#Region "Setter"
    Public Sub sum金額AtTMSアップロード_CSVデータ一覧(ByVal iTMSデータ_CSVリスト As List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ))

        For Each i明細 As cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ In iTMSデータ_CSVリスト
            With i明細
                ' Detail records are skipped, so only summary-level records feed the totals.
                If i明細.is明細系レコード Then Continue For
                m総売上 += .費用総額
                m国保連分 += .保険請求額 + .公費負担額
                m利用者総額 += .利用者分総額
                ' Record category 6, 7 or 8 puts the user charge into 保険外分, and 9 puts it into
                ' その他分. Every other category puts the user charge plus the public-funded self-pay
                ' into 介護保険分.
                If ToInt(.レコード区分, False) = 6 OrElse ToInt(.レコード区分, False) = 7 OrElse ToInt(.レコード区分, False) = 8 Then
                    m保険外分 += .利用者負担額
                ElseIf ToInt(.レコード区分, False) = 9 Then
                    mその他分 += .利用者負担額
                Else
                    m介護保険分 += .利用者負担額 + .公費本人負担額
                End If
                ' This runs for every non-detail record whatever its category, so その他分 can go
                ' negative. For example, with no over-limit amount and reductions of 300 + 200,
                ' その他分 drops by 500.
                mその他分 += .限度額超過分金額
                mその他分 -= (.社福軽減分 + .制度３軽減分)

            End With
        Next

    End Sub
#End Region 'Setter

End Class

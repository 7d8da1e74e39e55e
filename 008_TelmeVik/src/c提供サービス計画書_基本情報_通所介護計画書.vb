''' <summary>
''' Binds the 基本情報 screen to 通所介護: it creates the 通所介護 data, page-switch buttons and print
''' controller, keyed by the data's PK_計画基準, and names the user-cache fields for the latest date and
''' number. Deletion first checks for 機能訓練 records under this plan and asks the user before going
''' on.
''' </summary>
Public Class c提供サービス計画書_基本情報_通所介護計画書
    Inherits Abstract画面_提供サービス計画書_基本情報

    ''' <summary>
    ''' Shared, so the value outlives each screen instance and is also used by the 利用者状況記録 screen.
    ''' </summary>
    Public Shared Property 通所介護作成状況ComboLastSelectedIndex() As Integer

    Public Overrides Function CreateMyページ切り替えボタン() As Abstract提供サービス計画書ページ切り替えボタン
        Return New My提供サービス計画書ページ切り替え_通所介護
    End Function
    Public Overrides Function Create印刷クラスインスタンス() As Abstract印刷_サービス計画_提供サービス計画書
        Return New c提供サービス計画書_印刷_通所介護(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, mSelIndex, mData, mData.PK_計画基準)
    End Function

    ''' <summary>
    ''' Created only by Create基本情報データインスタンスWithItemData on the 基本情報 table; mData returns Nothing
    ''' until then.
    ''' </summary>
    Private myData As cデータ_提供サービス計画書_基本情報_通所介護
    Public Overrides Function Create基本情報データインスタンス() As Abstractデータ_提供サービス計画書_基本情報v5
        Return New cデータ_提供サービス計画書_基本情報_通所介護
    End Function
    Public Overrides Sub Create基本情報データインスタンスWithItemData(ByVal itemList As List(Of cItemData))
        myData = New cデータ_提供サービス計画書_基本情報_通所介護(itemList, "T_サービス計画_提供_基本情報")
    End Sub
    Public Overrides ReadOnly Property mData() As Abstractデータ_提供サービス計画書_基本情報v5
        Get
            Return myData
        End Get
    End Property
    Public Overrides Function サービス種類() As en.サービス種類
        Return en.サービス種類.通所介護
    End Function

    Public Overrides Property 作成状況ComboLastSelectedIndex() As Integer
        Get
            Return c提供サービス計画書_基本情報_通所介護計画書.通所介護作成状況ComboLastSelectedIndex
        End Get
        Set(ByVal value As Integer)
            c提供サービス計画書_基本情報_通所介護計画書.通所介護作成状況ComboLastSelectedIndex = value
        End Set
    End Property
    Public Overrides ReadOnly Property 利用者キャッシュ最新作成日フィールド名() As String
        Get
            Return "通所介護計画書_最終更新日"
        End Get
    End Property
    Public Overrides ReadOnly Property 利用者キャッシュ最新作成番号フィールド名() As String
        Get
            Return "通所介護計画書_最新作成番号"
        End Get
    End Property

    Public Overrides Sub Click_削除ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Answering No cancels. Answering Yes, or having no matching records, falls through to the
        ' base delete.
        If is機能訓練計画書が存在し記録も存在する() Then
            If MsgBox("機能訓練記録が存在します。続行しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                Return
            End If
        End If

        MyBase.Click_削除ボタン(sender, e)

    End Sub
    ''' <summary>
    ''' Returns True on the first 機能訓練記録 found for any 機能訓練 plan under this 計画基準 whose 対象年月日 lies
    ''' between the plan's 開始日 and 終了日, with both ends included by BETWEEN. Returns False when there
    ''' is no plan or no such record.
    ''' </summary>
    Private Function is機能訓練計画書が存在し記録も存在する() As Boolean

        With Me.mData
            For Each adoObj As cAdo In New SelectAll(cデータ_提供サービス計画_機能訓練計画01_基本.TBL_NAME, String.Format("[FK_計画基準] = '{0}'", .PK_計画基準), "", AdoObj_Seq)
                With New cデータ_提供サービス計画_機能訓練計画01_基本(adoObj)
                    For Each adoObj2 As cAdo In New SelectAll(cデータ_機能訓練記録01_基本._TBL名, String.Format("[FK_機能訓練計画書_基本] = '{0}' And [対象年月日] Between '{1}' And '{2}'", _
                                                                                       .PK_機能訓練計画書_基本, .開始日, .終了日), "", adoObj)
                        Return True
                    Next
                End With

            Next
        End With

        Return False
    End Function
End Class

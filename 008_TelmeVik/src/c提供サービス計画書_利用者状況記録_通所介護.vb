''' <summary>
''' Binds the 利用者状況記録 screen to 通所介護: it creates the 通所介護 basic-info data, page-switch buttons and
''' print controller, and keys the printer by the data's FK_計画基準.
''' </summary>
Public Class c提供サービス計画書_利用者状況記録_通所介護
    Inherits Abstract画面_提供サービス計画書_利用者状況記録
    Public Overrides Function Create基本情報データインスタンス() As Abstractデータ_提供サービス計画書_基本情報v5
        Return New cデータ_提供サービス計画書_基本情報_通所介護
    End Function
    Protected Overrides Function Create印刷クラスインスタンス() As Abstract印刷_サービス計画_提供サービス計画書
        Return New c提供サービス計画書_印刷_通所介護(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, mSelIndex, mData, mData.FK_計画基準)

    End Function

    Public Overrides Function CreateMyページ切り替えボタン() As Abstract提供サービス計画書ページ切り替えボタン
        Return New My提供サービス計画書ページ切り替え_通所介護
    End Function

    Public Overrides Function サービス種類() As en.サービス種類
        Return en.サービス種類.通所介護
    End Function

    ''' <summary>
    ''' Stored in the shared property of the 基本情報 screen class, so both 通所介護 screens remember one
    ''' last selected index.
    ''' </summary>
    Public Overrides Property 作成状況ComboLastSelectedIndex() As Integer
        Get
            Return c提供サービス計画書_基本情報_通所介護計画書.通所介護作成状況ComboLastSelectedIndex
        End Get
        Set(ByVal value As Integer)
            c提供サービス計画書_基本情報_通所介護計画書.通所介護作成状況ComboLastSelectedIndex = value
        End Set
    End Property
End Class

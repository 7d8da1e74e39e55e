''' <summary>
''' Supplies the 訪問介護 parts of the status-record screen: its page-switch button, printer, basic-info
''' data object and service kind. The last creation-status combo index is read and written through
''' the shared property of the basic-info screen class, so both screens keep one value. The printer
''' gets mData.FK_計画基準.
''' </summary>
Public Class c提供サービス計画書_利用者状況記録_訪問介護
  Inherits Abstract画面_提供サービス計画書_利用者状況記録
  Public Overrides Function CreateMyページ切り替えボタン() As Abstract提供サービス計画書ページ切り替えボタン
    Return New My提供サービス計画書ページ切り替え_訪問介護()
  End Function
  Protected Overrides Function Create印刷クラスインスタンス() As Abstract印刷_サービス計画_提供サービス計画書
    Return New c提供サービス計画書_印刷_訪問介護(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, mSelIndex, mData, mData.FK_計画基準)
  End Function
  Public Overrides Function Create基本情報データインスタンス() As Abstractデータ_提供サービス計画書_基本情報v5
    Return New cデータ_提供サービス計画書_基本情報_訪問介護
  End Function
  Public Overrides Function サービス種類() As en.サービス種類
    Return en.サービス種類.訪問介護
  End Function
  Public Overrides Property 作成状況ComboLastSelectedIndex() As Integer
    Get
      Return c提供サービス計画書_基本情報_訪問介護計画書.訪問介護作成状況ComboLastSelectedIndex
    End Get
    Set(ByVal value As Integer)
      c提供サービス計画書_基本情報_訪問介護計画書.訪問介護作成状況ComboLastSelectedIndex = value
    End Set
  End Property
End Class

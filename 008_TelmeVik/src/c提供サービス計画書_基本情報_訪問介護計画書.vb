''' <summary>
''' Supplies the 訪問介護 parts of the basic-info plan screen: its page-switch button, printer, data
''' object and service kind, plus the user-cache field names. Data built from item rows is held in
''' myData, and mData exposes it to the base class. The printer gets mData.PK_計画基準.
''' </summary>
Public Class c提供サービス計画書_基本情報_訪問介護計画書
  Inherits Abstract画面_提供サービス計画書_基本情報

  Public Overrides Function CreateMyページ切り替えボタン() As Abstract提供サービス計画書ページ切り替えボタン
    Return New My提供サービス計画書ページ切り替え_訪問介護()
  End Function
  Public Overrides Function Create印刷クラスインスタンス() As Abstract印刷_サービス計画_提供サービス計画書
    Return New c提供サービス計画書_印刷_訪問介護(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, mSelIndex, mData, mData.PK_計画基準)
  End Function

  Public Overrides Function Create基本情報データインスタンス() As Abstractデータ_提供サービス計画書_基本情報v5
    Return New cデータ_提供サービス計画書_基本情報_訪問介護
  End Function
  Public Overrides Sub Create基本情報データインスタンスWithItemData(itemList As System.Collections.Generic.List(Of cItemData))
    ' Replaces any earlier myData and binds the item rows to table T_サービス計画_提供_基本情報; mData returns
    ' Nothing until this runs.
    myData = New cデータ_提供サービス計画書_基本情報_訪問介護(itemList, "T_サービス計画_提供_基本情報")
  End Sub

  Dim myData As cデータ_提供サービス計画書_基本情報_訪問介護
  Public Overrides ReadOnly Property mData() As Abstractデータ_提供サービス計画書_基本情報v5
    Get
      Return myData
    End Get
  End Property

  Public Overrides Function サービス種類() As en.サービス種類
    Return en.サービス種類.訪問介護
  End Function

  ''' <summary>
  ''' Shared, so every instance of this class and the status-record screen see one value.
  ''' </summary>
  Public Shared Property 訪問介護作成状況ComboLastSelectedIndex As Integer
  Public Overrides Property 作成状況ComboLastSelectedIndex() As Integer
    Get
      Return 訪問介護作成状況ComboLastSelectedIndex
    End Get
    Set(ByVal value As Integer)
      訪問介護作成状況ComboLastSelectedIndex = value
    End Set
  End Property

  ''' <summary>
  ''' Names the user-cache fields that store the latest update date and, below, the latest creation
  ''' number.
  ''' </summary>
  Public Overrides ReadOnly Property 利用者キャッシュ最新作成日フィールド名 As String
    Get
      Return "訪問介護計画書_最終更新日"
    End Get
  End Property

  Public Overrides ReadOnly Property 利用者キャッシュ最新作成番号フィールド名 As String
    Get
      Return "訪問介護計画書_最新作成番号"
    End Get
  End Property
End Class

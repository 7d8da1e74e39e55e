' Binds the day-rehabilitation basic-information screen to its data, print class and page buttons,
' and to the user-cache field names for the latest plan number and update date. The status combo's
' last selected index is kept in a shared property, so every instance of this screen and the
' status-record screen read and write one value.
Option Strict Off
Option Explicit On
Public Class c提供サービス計画書_基本情報_通所リハビリ
    Inherits Abstract画面_提供サービス計画書_基本情報
    Public Shared Property 通所リハビリ作成状況ComboLastSelectedIndex() As Integer


    ''' <summary>
    ''' Set only by Create基本情報データインスタンスWithItemData, so mData returns Nothing until then.
    ''' Create基本情報データインスタンス returns a new object without storing it here.
    ''' </summary>
    Dim myData As cデータ_提供サービス計画書_基本情報_通所リハビリ
    Public Overrides ReadOnly Property mData() As Abstractデータ_提供サービス計画書_基本情報v5
        Get
            Return myData
        End Get
    End Property
    Public Overrides Function Create基本情報データインスタンス() As Abstractデータ_提供サービス計画書_基本情報v5
        Return New cデータ_提供サービス計画書_基本情報_通所リハビリ
    End Function

    Public Overrides Sub Create基本情報データインスタンスWithItemData(ByVal itemList As System.Collections.Generic.List(Of TelmeVik.cItemData))
        myData = New cデータ_提供サービス計画書_基本情報_通所リハビリ(itemList, "T_サービス計画_提供_基本情報")
    End Sub
    Overrides Function サービス種類() As en.サービス種類
        Return en.サービス種類.通所リハ
    End Function


    Overrides ReadOnly Property 利用者キャッシュ最新作成番号フィールド名() As String
        Get
            Return "通所リハビリ計画書_最新作成番号"
        End Get
    End Property
    Overrides ReadOnly Property 利用者キャッシュ最新作成日フィールド名() As String
        Get
            Return "通所リハビリ計画書_最終更新日"
        End Get
    End Property

    Public Overrides Function Create印刷クラスインスタンス() As Abstract印刷_サービス計画_提供サービス計画書
        ' Passes mData.PK_計画基準 as the related-data key, which the print class uses to find the
        ' plan by FK_計画基準.
        Return New c提供サービス計画書_印刷_通所リハビリ(クライアントForm, mFirstCare_共通情報.Selected利用者Key, _
                                                              mViewList, mSelIndex, _
                                                              mData, mData.PK_計画基準)
    End Function

 
    Public Overrides Function CreateMyページ切り替えボタン() As Abstract提供サービス計画書ページ切り替えボタン
        Return New My提供サービス計画書ページ切り替えボタン_通所リハビリ

    End Function

    Public Overrides Property 作成状況ComboLastSelectedIndex() As Integer
        Get
            Return 通所リハビリ作成状況ComboLastSelectedIndex
        End Get
        Set(value As Integer)
           通所リハビリ作成状況ComboLastSelectedIndex = value
        End Set
    End Property
End Class

' Supplies the day-rehabilitation pieces of the user status record screen: the basic-information
' data, print class, page buttons and service type. The status combo's last selected index is read
' and written through the shared property on the basic-information screen class, so both screens
' keep the same selection.
Option Strict Off
Option Explicit On

Public Class c提供サービス計画書_利用者状況記録_通所リハビリ
    Inherits Abstract画面_提供サービス計画書_利用者状況記録

    Overrides Function Create基本情報データインスタンス() As Abstractデータ_提供サービス計画書_基本情報v5
        Return New cデータ_提供サービス計画書_基本情報_通所リハビリ
    End Function
    Protected Overrides Function Create印刷クラスインスタンス() As Abstract印刷_サービス計画_提供サービス計画書
        Return New c提供サービス計画書_印刷_通所リハビリ(クライアントForm, mFirstCare_共通情報.Selected利用者Key, _
                                                     mViewList, mSelIndex, mData, mData.FK_計画基準)
    End Function
    Overrides Function CreateMyページ切り替えボタン() As Abstract提供サービス計画書ページ切り替えボタン
        Return New My提供サービス計画書ページ切り替えボタン_通所リハビリ
    End Function
    Overrides Function サービス種類() As en.サービス種類
        Return en.サービス種類.通所リハ
    End Function

    Public Overrides Property 作成状況ComboLastSelectedIndex() As Integer
        Get
            Return c提供サービス計画書_基本情報_通所リハビリ.通所リハビリ作成状況ComboLastSelectedIndex
        End Get
        Set(ByVal Value As Integer)

            c提供サービス計画書_基本情報_通所リハビリ.通所リハビリ作成状況ComboLastSelectedIndex = Value
        End Set
    End Property


End Class

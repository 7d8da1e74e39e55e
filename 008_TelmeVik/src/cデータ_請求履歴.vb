' Holds one row of the billing-history table and turns it into a display record for the history
' list. SetTo一覧表示データ copies the row's dates, office number, count and content. It reduces the
' billing destination to one of three labels and folds the output flags into one summary string.
' The SetToコメント overloads differ only in the list type they take, and each stores the users' keys
' in コメント.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Public Class cデータ_請求履歴
    Inherits cデータ_基本
    Public 請求対象年月 As Date
    Public 請求先 As String
    Public 事業所番号 As String
    Public 該当者数 As Integer
    Public 内容 As String
    Public 帳票出力済み As Boolean
    Public FD出力済み As Boolean
    Public CD_R出力済み As Boolean
    Public 伝送データ出力済み As Boolean
    Public でんそう君出力済み As Boolean
    Public メモ As String

    Public コメント As String

    ''' <summary>A row of the billing-history table, which its callers open the recordset on before they load or save it.</summary>
    Public Sub New()
        MyBase.New(Nothing, "T_請求管理_請求履歴一覧")
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub SetTo一覧表示データ(ByRef ld As c一覧表示_データクラス)
        With ld
            .Is請求履歴 = True
            .内部キー_請求履歴TBL_更新キー = Me.更新キー

            .表示用_請求計算完了日時 = Me.最終更新日
            .表示用_請求対象年月 = Me.請求対象年月

            Debug.Print(Me.請求先)

            ' The match is by substring, so any destination containing "包括" shows as 包括. Only an
            ' exact "利用者" shows as 利用者. Everything else, including an empty destination, falls
            ' through to 国保連.
            If 0 < InStr(Me.請求先, "包括") Then
                .表示用_請求先 = "包括"
            ElseIf Me.請求先 = "利用者" Then
                .表示用_請求先 = "利用者"
            Else
                .表示用_請求先 = "国保連"
            End If
            .表示用_請求事業所番号 = Me.事業所番号
            .表示用_請求該当者数 = Me.該当者数
            .表示用_請求内容 = Me.内容

            ' Builds three dot-separated slots: printed forms, media and transmission. FD wins
            ' over CD when both flags are set. Either transmission flag gives 伝送. For example,
            ' forms and CD set with no transmission gives "帳票.CD.    ". Blanks keep each slot in
            ' place when its flag is off.
            .表示用_請求出力先 = _
                CStr(IIf(Me.帳票出力済み, "帳票", "    ")) + "." + _
                CStr(IIf(Me.FD出力済み, "FD", CStr(IIf(Me.CD_R出力済み, "CD", "  ")))) + "." + _
                        CStr(IIf((Me.伝送データ出力済み Or でんそう君出力済み), "伝送", "    "))
            ' Keeps at most the first 20 characters; a shorter memo is kept whole.
            .表示用_請求メモ = Mid(Me.メモ, 1, 20)

        End With
    End Sub

    ''' <summary>
    ''' Each user's FK is added to the cSqlString with a tab as separator, and TextExceptSQL gives
    ''' the joined text that becomes コメント.
    ''' </summary>
    Public Sub SetToコメント(ByVal i利用者様式第二_リスト As System.Collections.Generic.List(Of cデータ_様式第二))
        Dim sql As New cSqlString
        For Each item As cデータ_様式第二 In i利用者様式第二_リスト
            sql.Add(item.FK_利用者, , vbTab)

        Next
        コメント = sql.TextExceptSQL
    End Sub
    Public Sub SetToコメント(ByVal i利用者様式第七_リスト As System.Collections.Generic.List(Of cデータ_様式第七))
        Dim sql As New cSqlString
        For Each item As cデータ_様式第七 In i利用者様式第七_リスト
            sql.Add(item.FK_利用者, , vbTab)

        Next
        コメント = sql.TextExceptSQL
    End Sub

    Public Sub SetToコメント(ByVal i利用者様式第十一_リスト As System.Collections.Generic.List(Of cデータ_様式第十一))
        Dim sql As New cSqlString
        For Each item As cデータ_様式第十一 In i利用者様式第十一_リスト
            sql.Add(item.FK_利用者, , vbTab)

        Next
        コメント = sql.TextExceptSQL
    End Sub

    Public Sub SetToコメント(ByVal i利用者請求書List() As cデータ_請求手順_利用者別)
        Dim sql As New cSqlString
        For Each item As cデータ_請求手順_利用者別 In i利用者請求書List
            sql.Add(item.FK_利用者, , vbTab)

        Next
        コメント = sql.TextExceptSQL
    End Sub

End Class

''' <summary>
''' The claim data one office sends to the 国保連 for one month: the claim summary (様式第一), the
''' statements of the services provided (様式第二), of the care-management fee (様式第七) and the
''' benefit-management forms (様式第十一), with the claim-history keys under which each part is
''' logged. Add finds or makes the office's record for a client's claim; the 伝送編集_ functions give
''' the codes the transmission files use.
''' </summary>
Public Class cデータ_請求_国保連

    Public 事業所番号 As String = ""
    Public 請求対象年月 As Date
    ''' <summary>The date the files are dated with (today unless a run forces another).</summary>
    Public 請求_システム当日 As Date = Now.Date

    Public 様式第一 As New cデータ_様式第一
    Public 様式第二_リスト As New List(Of cデータ_様式第二)
    Public 様式第七_リスト As New List(Of cデータ_様式第七)
    Public 様式第十一_リスト As New List(Of cデータ_様式第十一)

    ''' <summary>The care-management fee's unit price as the 様式第七 statements carry it.</summary>
    Public 居宅介護支援_単位数単価 As Integer
    Public 居宅介護支援_事業所加算区分 As String = ""
    Public 居宅介護支援_中山間事業所加算区分 As String = ""
    Public 居宅介護支援_集中減算区分 As String = ""

    Public 請求履歴_様式第二_更新キー As String = ""
    Public 請求履歴_様式第七_更新キー As String = ""
    Public 請求履歴_様式第十一_更新キー As String = ""

    ''' <summary>
    ''' The record of the office that makes the client's plan (the support centre for preventive
    ''' clients, the care-management office otherwise) for the client's claim month; made and added
    ''' to the list when the list has none.
    ''' </summary>
    Public Shared Function Add(ByVal i請求利用者データ As c請求_利用者情報, ByVal oデータ_請求_国保連_リスト As List(Of cデータ_請求_国保連)) As cデータ_請求_国保連
        Dim 事業所番号 As String
        With i請求利用者データ.保険証情報
            If .Is予防 AndAlso "" <> .月末の包括支援センター_事業所番号 Then
                事業所番号 = .月末の包括支援センター_事業所番号
            Else
                事業所番号 = .月末の居宅サービス計画_事業所番号
            End If
        End With
        Dim 年月 As Integer = fc.d日付関係.西暦YM_Int(i請求利用者データ.請求年月_月初)
        For Each rec As cデータ_請求_国保連 In oデータ_請求_国保連_リスト
            If rec.事業所番号 = 事業所番号 AndAlso fc.d日付関係.西暦YM_Int(rec.請求対象年月) = 年月 Then Return rec
        Next
        Dim 新規 As New cデータ_請求_国保連
        新規.事業所番号 = 事業所番号
        新規.請求対象年月 = i請求利用者データ.請求年月_月初
        新規.様式第一.請求対象年月 = 新規.請求対象年月
        新規.様式第一.事業所番号 = 事業所番号
        oデータ_請求_国保連_リスト.Add(新規)
        Return 新規
    End Function

    ''' <summary>新規 1, 修正 2, 取消 3; a value already starting with its code keeps that code.</summary>
    Public Shared Function 伝送編集_給付管理区分(ByVal i給付管理区分 As String) As String
        Dim s As String = fc.s文字関係.Null2String(i給付管理区分)
        If 0 < InStr(s, "新規") Then Return "1"
        If 0 < InStr(s, "修正") Then Return "2"
        If 0 < InStr(s, "取消") Then Return "3"
        Return Left(s, 1)
    End Function

    ''' <summary>男 1, 女 2.</summary>
    Public Shared Function 伝送編集_性別コード(ByVal i性別 As String) As String
        Dim s As String = fc.s文字関係.Null2String(i性別)
        If s.StartsWith("男") Then Return "1"
        If s.StartsWith("女") Then Return "2"
        Return Left(s, 1)
    End Function

    ''' <summary>
    ''' The care-level code the viewer reads back (cListRecord.Get要介護度From区分コード): 非該当 01,
    ''' 経過的要介護 02, 要支援１/２ 12/13, 要介護１～５ 21～25.
    ''' </summary>
    Public Shared Function 伝送編集_要介護状態区分(ByVal i要介護状態区分 As String) As String
        Dim s As String = StrConv(fc.s文字関係.Null2String(i要介護状態区分), VbStrConv.Narrow)
        If 0 < InStr(s, "非該当") Then Return "01"
        If 0 < InStr(s, "経過") Then Return "02"
        Dim 度 As String = Right(s, 1)
        If s.StartsWith("要支援") AndAlso 0 < InStr("12", 度) Then Return "1" & (CInt(度) + 1)
        If s.StartsWith("要介護") AndAlso 0 < InStr("12345", 度) Then Return "2" & 度
        Return ""
    End Function
End Class

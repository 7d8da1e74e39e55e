' Fills one user's home-nursing report visit calendar with per-day marks taken from billing data.
' Both execute methods first load care billing information for the calendar's month and then
' medical billing information keyed by that load's plan and actual records. execute_介護 writes the
' medical lists' special-visit values and a "○" for each care actual record. execute_医療 walks the
' national, social and late-elderly insurance lists and chooses the general or psychiatric marking
' by the constructor's flag.
Option Explicit On

''' <summary>
''' 訪問看護報告書の実施日取得用Manager
''' </summary>
''' <remarks></remarks>
Public Class 訪問看護報告書_実施日取得Manager
    Private FK_利用者 As String
    Private is報告書精神 As Boolean
    Private myCalender As My訪問看護報告書_訪問日
    Private isH26年度版様式 As Boolean
    Public Sub New(ByVal isH26年度版様式 As Boolean, ByVal FK_利用者 As String, ByVal is精神 As Boolean, ByVal myCalender As My訪問看護報告書_訪問日)
        Me.isH26年度版様式 = isH26年度版様式
        Me.FK_利用者 = FK_利用者
        Me.is報告書精神 = is精神
        Me.myCalender = myCalender
    End Sub

    Private Function getカレンダー開始日() As Date
        ' Only the year and month of this date matter later, because checkValueToカレンダー rebuilds
        ' each day from them.
        Return fc.d日付関係.月末(Me.myCalender._Myデフォルト年月)
    End Function


#Region "介護"

#Region "_実施日取得"

    Private Function create請求計算情報() As c請求_利用者情報
        Dim m請求計算情報 As New c請求_利用者情報(en.請求計算方式.利用提供票別表_方式)
        ' Loads only provisional or confirmed actual records, so plan-only entries give no marks.
        m請求計算情報.InitLoad(FK_利用者, getカレンダー開始日, en.請求_初期DB読込み_オプション.暫定または確定の実績のみ, True)
        Return m請求計算情報
    End Function
    Private Function create医療請求計算情報(ByVal m請求計算情報 As c請求_利用者情報) As c医療_請求_利用者情報
        Dim m医療請求計算情報 As New c医療_請求_利用者情報()
        ' Needs the plan and actual keys of the care load, so this must run after create請求計算情報.
        m医療請求計算情報.InitLoad(FK_利用者, getカレンダー開始日, en.請求_初期DB読込み_オプション.暫定または確定の実績のみ, m請求計算情報.DB月単位情報_プラン.PK_XXメイン, m請求計算情報.DB月単位情報_実績.PK_XXメイン, False)
        ' Computing on actuals is what fills the three insurance lists read by both execute
        ' methods.
        m医療請求計算情報.Calc医療_請求計算_利用者請求書など(en.プランまたは実績.実績)
        Return m医療請求計算情報
    End Function
    Public Sub execute_介護()
        Dim m請求計算情報 As c請求_利用者情報 = Me.create請求計算情報()
        Dim m医療請求計算情報 As c医療_請求_利用者情報 = Me.create医療請求計算情報(m請求計算情報)

        For Each itemList As List(Of cデータ_医療_保険請求) In New List(Of cデータ_医療_保険請求)() {m医療請求計算情報.m医療保険請求データリスト_国保, _
                                                                                                     m医療請求計算情報.m医療保険請求データリスト_社保, _
                                                                                                     m医療請求計算情報.m医療保険請求データリスト_後期}
            For Each item As cデータ_医療_保険請求 In itemList
                ' Values are written as they stand, without conversion to a mark.
                checkValueToカレンダー(Me.getカレンダー開始日, item.訪問日_特別)
            Next

        Next

        For Each item As c月間DB_データ In m請求計算情報.DB月間実績_リスト
            ' Marks the day of each actual record's service start.
            Me.myCalender.SetbyDate上書きしない(item.サービス開始日時, get介護_実施日(m請求計算情報, item))
        Next

    End Sub

    Private Function get介護_実施日(ByVal m請求計算情報 As c請求_利用者情報, ByVal monthData As c月間DB_データ) As String

        ' And binds tighter than OrElse, so this is (type 13 at own 13 office) OrElse (type 63 at
        ' own 63 office); a type 13 record from another office returns "".
        If monthData.Intサービス種類 = 13 And monthData.FK_サービス事業所 = mCashManager.Get自社情報().自己_PK_事業所_13 OrElse
            monthData.Intサービス種類 = 63 And monthData.FK_サービス事業所 = mCashManager.Get自社情報().自己_PK_事業所_63 Then
            Return "○"
        Else
            Return ""
        End If
    End Function
#End Region

#End Region

#Region "医療"

    ''' <summary>
    ''' データリスト内の実施日をカレンダーに反映する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub execute_医療()
        Dim m請求計算情報 As c請求_利用者情報 = Me.create請求計算情報()
        Dim m医療請求計算情報 As c医療_請求_利用者情報 = Me.create医療請求計算情報(m請求計算情報)

        For Each itemList As List(Of cデータ_医療_保険請求) In New List(Of cデータ_医療_保険請求)() {m医療請求計算情報.m医療保険請求データリスト_国保, _
                                                                                                     m医療請求計算情報.m医療保険請求データリスト_社保, _
                                                                                                     m医療請求計算情報.m医療保険請求データリスト_後期}
            If Me.is報告書精神 Then
                loopデータ_医療_保険請求_精神(Me.getカレンダー開始日, itemList)
            Else
                loopデータ_医療_保険請求(Me.getカレンダー開始日, itemList)
            End If
        Next
    End Sub
    Private Sub loopデータ_医療_保険請求(ByVal dateカレンダー開始日 As Date, ByVal argDataList As List(Of cデータ_医療_保険請求))
        Dim str特別管理 As String = "○"
        ' Special-management days get "○", or "△" in the H26 form.
        If Me.isH26年度版様式 Then str特別管理 = "△"

        For Each item As cデータ_医療_保険請求 In argDataList
            ' Any non-empty three-visit entry becomes "◎".
            checkValueToカレンダー(dateカレンダー開始日, Me.convert実施日_文字列(item.訪問日_３回, "◎"))
            checkValueToカレンダー(dateカレンダー開始日, item.訪問日_２回)
            checkValueToカレンダー(dateカレンダー開始日, item.訪問日_長時間)
            checkValueToカレンダー(dateカレンダー開始日, Me.convert実施日_文字列(item.訪問日_特別, str特別管理))
            checkValueToカレンダー(dateカレンダー開始日, item.訪問日_実施日)
        Next
    End Sub

    Private Sub loopデータ_医療_保険請求_精神(ByVal dateカレンダー開始日 As Date, ByVal argDataList As List(Of cデータ_医療_保険請求))
        Dim str特別管理 As String = "◎"
        ' The under-30-minute psychiatric mark is "◎", or "✔" in the H26 form.
        If Me.isH26年度版様式 Then str特別管理 = "✔"

        For Each item As cデータ_医療_保険請求 In argDataList
            ' Three-visit, two-visit and long-visit days are marked only in the H26 form.
            If Me.isH26年度版様式 Then
                checkValueToカレンダー(dateカレンダー開始日, Me.convert実施日_文字列(item.訪問日_３回, "◎"))
                checkValueToカレンダー(dateカレンダー開始日, item.訪問日_２回)
                checkValueToカレンダー(dateカレンダー開始日, item.訪問日_長時間)
            End If
            checkValueToカレンダー(dateカレンダー開始日, item.訪問日_特別)
            checkValueToカレンダー(dateカレンダー開始日, Me.convert実施日_文字列(item.訪問日_精神30分未満, str特別管理))
            checkValueToカレンダー(dateカレンダー開始日, item.訪問日_実施日)
        Next

    End Sub


    ''' <summary>
    ''' Returns an array as long as the input, with each non-empty entry replaced by the mark and
    ''' the others left Nothing, e.g. {"", "x", Nothing, "y"} with "◎" gives {Nothing, "◎", Nothing,
    ''' "◎"}; an empty input returns Nothing.
    ''' </summary>
    Private Function convert実施日_文字列(ByVal valueList As String(), ByVal arg変換後の文字 As String) As String()
        Dim retList As String() = Nothing

        For i As Integer = 0 To valueList.Length - 1
            ReDim Preserve retList(i)
            If String.IsNullOrEmpty(valueList(i)) = False Then
                retList(i) = arg変換後の文字
            End If
        Next

        Return retList
    End Function

    Private Sub checkValueToカレンダー(ByVal dateカレンダー開始日 As Date, ByVal valueList As String())
        ' Index i stands for day i of the month, so index 0 is skipped; index 5 goes to day 5.
        For i As Integer = 1 To valueList.Length - 1
            Dim targetDate As Date = fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(dateカレンダー開始日), i)
            Dim value As String = valueList(i)
            ' Debug.Print runs only in debug builds.
            Debug.Print("{0} {1}", targetDate, value)
            Me.myCalender.SetbyDate上書きしない(targetDate, value)
        Next
    End Sub


#End Region

End Class

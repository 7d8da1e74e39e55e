''' <summary>
''' Builds the nursing-visit popup object for a user's schedule, picking the class by billing month,
''' and supplies weekly variants of two monthly popups. Both factory methods turn the first day of
''' the billing month into a year-month integer and choose the H26 class from 201404 onward and the
''' H24 class before it, so 201403 gives H24 and 201404 gives H26. The weekly method builds the same
''' monthly class without a date list, writes the weekday onto the caller's schedule object, and
''' marks the result as weekly. The two subclasses make the same weekly switch in their constructors
''' after calling the monthly base.
''' </summary>
Public Class c吹き出し_画面クラス_医療訪問看護_Factory

    Public Shared Function createInstance月間(ByRef iスケジュールデータ As c月間スケジュール13_訪問看護, ByRef riyosyaInf As c請求_利用者情報, ByRef i提供票_日付リスト() As Boolean, _
                                          ByVal i中山間地域事業所リスト As List(Of String), ByVal i中山間地域利用者リスト As List(Of String), ByVal i初回加算事業所リスト As List(Of String), _
                                          ByVal iスケジュール内全事業所リスト As List(Of String), _
                                          Optional ByVal i医療_請求_利用者情報 As c医療_請求_利用者情報 = Nothing, Optional ByVal i月間スケジュール_リスト As List(Of c月間DB_データ) = Nothing, Optional ByVal i週間スケジュール_リスト As List(Of c週間DB_データ) = Nothing) As c吹き出し_画面_共通

        If fc.d日付関係.西暦YM_Int(riyosyaInf.請求年月_月初) >= 201404 Then
            Return New c吹き出し_月間_03_医療訪問看護_H26(iスケジュールデータ, riyosyaInf, i提供票_日付リスト, i中山間地域事業所リスト, i中山間地域利用者リスト, i初回加算事業所リスト, iスケジュール内全事業所リスト, i医療_請求_利用者情報, i月間スケジュール_リスト, i週間スケジュール_リスト)
        Else
            Return New c吹き出し_月間_03_医療訪問看護_H24(iスケジュールデータ, riyosyaInf, i提供票_日付リスト, i中山間地域事業所リスト, i中山間地域利用者リスト, i初回加算事業所リスト, iスケジュール内全事業所リスト, i医療_請求_利用者情報, i月間スケジュール_リスト, i週間スケジュール_リスト)
        End If

    End Function
    Public Shared Function createInstance週間(ByVal i曜日 As String, ByRef iスケジュールデータ As c月間スケジュール13_訪問看護, ByRef riyosyaInf As c請求_利用者情報, _
                                          ByVal i中山間地域事業所リスト As List(Of String), ByVal i中山間地域利用者リスト As List(Of String), ByVal i初回加算事業所リスト As List(Of String), _
                                          ByVal iスケジュール内全事業所リスト As List(Of String), _
                                          Optional ByVal i医療_請求_利用者情報 As c医療_請求_利用者情報 = Nothing, Optional ByVal i月間スケジュール_リスト As List(Of c月間DB_データ) = Nothing, Optional ByVal i週間スケジュール_リスト As List(Of c週間DB_データ) = Nothing) As c吹き出し_画面_共通
        Dim retvalue As c吹き出し_画面_共通

        If fc.d日付関係.西暦YM_Int(riyosyaInf.請求年月_月初) >= 201404 Then
            ' A weekly popup has no per-day list, so Nothing is passed where the monthly path
            ' passes the date flags.
            retvalue = New c吹き出し_月間_03_医療訪問看護_H26(iスケジュールデータ, riyosyaInf, Nothing, i中山間地域事業所リスト, i中山間地域利用者リスト, i初回加算事業所リスト, iスケジュール内全事業所リスト, i医療_請求_利用者情報, i月間スケジュール_リスト, i週間スケジュール_リスト)
        Else
            retvalue = New c吹き出し_月間_03_医療訪問看護_H24(iスケジュールデータ, riyosyaInf, Nothing, i中山間地域事業所リスト, i中山間地域利用者リスト, i初回加算事業所リスト, iスケジュール内全事業所リスト, i医療_請求_利用者情報, i月間スケジュール_リスト, i週間スケジュール_リスト)
        End If
        ' The caller's schedule object is changed here, so it keeps this weekday after the call
        ' returns.
        iスケジュールデータ.週間データ用_曜日 = i曜日
        retvalue.データ_週間or月間 = en.吹き出し_週間or月間.週間

        Return retvalue
    End Function

End Class

Public Class c吹き出し_週間_13_訪問看護_定期巡回
    Inherits c吹き出し_月間_13_訪問看護_定期巡回

    Public Sub New(ByVal i介護保険_13訪問看護_定期巡回 As c介護保険_13訪問看護_定期巡回, ByRef riyosyaInf As c請求_利用者情報)
        MyBase.New(i介護保険_13訪問看護_定期巡回, riyosyaInf, Nothing)
        データ_週間or月間 = en.吹き出し_週間or月間.週間
    End Sub
End Class
Public Class c吹き出し_週間_77_複合型サービス
    Inherits c吹き出し_月間_77_複合型サービス

    Public Sub New(ByVal i介護保険_77複合型サービス As c介護保険_77複合型サービス, ByRef riyosyaInf As c請求_利用者情報)
        MyBase.New(i介護保険_77複合型サービス, riyosyaInf, Nothing)
        データ_週間or月間 = en.吹き出し_週間or月間.週間
    End Sub
End Class

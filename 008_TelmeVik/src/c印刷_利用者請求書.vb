' Holds shared billing options and per-service-kind totals, and turns billing results into
' printable invoice and receipt pages. Exec利用者請求書印刷_請求計算 resets the totals and the per-kind office
' list, then runs Calc請求計算 with the target month, the users, that office list and the two shared
' result lists. Exec利用者請求書印刷_印刷処理 reads those shared lists afterwards, so the calculation step
' must run first. It sorts users by kana and adds one page list per printed page to
' m印刷処理.PrintDataListOfList. Is処理完了 is set to True only when a step completes without an
' exception.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports TelmeVik.FcReports
Imports TelmeVik.FcReports.PdfManager
Imports TelmeVik.FcReports.ReportManager
Imports TelmeVik.FcReports.SharedTools

Partial Public Class c印刷_利用者請求書
    ''' <summary>小規模多機能請求書で使う</summary>
    Public Shared サービス種類別_利用者負担額合計(99), サービス種類別_公費請求額合計(99), サービス種類別_公費本人負担額合計(99), サービス種類別_負担額減額合計(99) As Int32
    ''' <summary>付帯サービス分を含む</summary>
    Public Shared サービス種類別_付帯サービス金額合計(99) As Int32
    Public Shared サービス種類別_人数(99) As Int32
    Public Shared 選択済み利用者Key As String
    Public Shared 選択済み対象年月_1日 As DateTime
    ''' <summary>
    ''' Both flags are reset to False when a calculation starts, and Is処理完了 becomes True only after
    ''' Calc請求計算 or the page building returns normally.
    ''' </summary>
    Public Shared Is処理完了, Is処理中断 As Boolean
    Public Shared Is医療費控除の計算中 As Boolean

    Public Shared 請求日 As DateTime
    Public Shared Is封筒の窓付き印刷 As Boolean
    Public Shared Is印刷_請求書, Is印刷_請求書控 As Boolean
    Public Shared Is印刷_領収書, Is印刷_領収書控 As Boolean '2011/06/24ADD
    Public Shared Is印刷_引き落とし日 As Boolean
    Public Shared 引き落とし日文言_前, 引き落とし日文言_後 As String
    Public Shared 引き落とし日 As DateTime

    Public Shared Is印刷_医療費控除_金額 As Boolean
    Public Shared Is印刷_医療費控除_文言印刷 As Boolean

    Public Shared Is印刷_小規模多機能_医療系サービスと併用の時に医療費控除対象額を印刷 As Boolean
    Public Shared 有料サービス_金額合計, 有料サービス_人数 As Integer

    Public Shared 請求計算結果_利用者リスト As List(Of c請求_利用者情報)
    Public Shared 請求書データ_リスト As List(Of cデータ_請求_利用者請求書)
    ''' <summary>画面にともなう起動満から変更</summary>
    Public Shared 領収日 As DateTime

    ''' <summary>
    ''' Reports only the sizes of the two shared result lists, and a list that is Nothing adds no
    ''' text, so with neither list set the result is an empty string.
    ''' </summary>
    Public Function ToString() As String
        Dim sR As String = ""
        If 請求計算結果_利用者リスト IsNot Nothing Then sR = sR & " 計算結果人数=" & 請求計算結果_利用者リスト.Count
        If 請求書データ_リスト IsNot Nothing Then sR = sR & " 請求書データ_人数=" & 請求書データ_リスト.Count
        Return sR
    End Function
    Public Shared 入力_医療費控除額 As Int32 = -1

    Public Shared 利用者請求書_サービス事業所リスト(99) As String
    ''' <summary>
    ''' Reset to -1 after each calculation that returns normally.
    ''' </summary>
    Public Shared 利用者請求書_計算中_訪問介護の自費制限単位数 As Int32 = -1


#Region " 利用者請求書　計算　"


    Public Sub Exec利用者請求書印刷_請求計算(ByVal i対象年月_Int As Integer, ByVal i請求_利用者List() As cデータ_請求手順_利用者別, ByVal iサービス種類List() As Boolean, Optional ByVal is居住サービスを請求計算する As Boolean = True, Optional ByVal hide進捗状況Progress As Boolean = False)
        Is処理完了 = False : Is処理中断 = False
        Dim 自社情報 As cデータ_登録_自社情報 = mCashManager.Get自社情報()

        'サービス種類ごとに管理者から事業所を復元
        ReDim 利用者請求書_サービス事業所リスト(99)

        For i = 11 To 99
            ' Only flagged kinds from 11 to 99 get an office; the other slots stay Nothing after
            ' the ReDim, and VB string comparison treats Nothing as "", so find事業所 never matches
            ' them.
            If iサービス種類List(i) Then 利用者請求書_サービス事業所リスト(i) = mCashManager.認証適用後のサービス種類別自社FK_事業所List(i)
        Next

        '医療系の分は、上でサービス事業所が作られているので、別系統では追加処理する
        If iサービス種類List(3) Then 利用者請求書_サービス事業所リスト(3) = mCashManager.認証適用後のサービス種類別自社FK_事業所List(13)

        '請求
        有料サービス_金額合計 = 0
        有料サービス_人数 = 0


        ' ReDim drops the previous run's totals, so repeated calculations do not accumulate into
        ' the same arrays.
        ReDim サービス種類別_利用者負担額合計(99)
        ReDim サービス種類別_公費請求額合計(99)
        ReDim サービス種類別_公費本人負担額合計(99)
        ReDim サービス種類別_負担額減額合計(99)
        ReDim サービス種類別_付帯サービス金額合計(99)
        ReDim サービス種類別_人数(99)

        ' With the progress dialog, an exception is shown in a message box and Is処理完了 stays False,
        ' and Finally always closes the dialog. Without it, the exception reaches the caller and
        ' the reset at the end of the method is skipped.
        If hide進捗状況Progress = False Then
            Dim i As New d請求計算_進行状況
            Try
                i.Show(Run.メインフレームForm)
                Calc請求計算(i対象年月_Int, i請求_利用者List, 利用者請求書_サービス事業所リスト, 請求書データ_リスト, 請求計算結果_利用者リスト, i, is居住サービスを請求計算する)
                Is処理完了 = True
            Catch ex As Exception
                MsgBox("請求計算でエラーが発生しました。 - " & ex.Message & vbCr & ex.StackTrace)
            Finally
                i.Close()
            End Try
        Else
            Calc請求計算(i対象年月_Int, i請求_利用者List, 利用者請求書_サービス事業所リスト, 請求書データ_リスト, 請求計算結果_利用者リスト, Nothing, is居住サービスを請求計算する)
            Is処理完了 = True
        End If

        '計算後に値を消す
        利用者請求書_計算中_訪問介護の自費制限単位数 = -1

    End Sub
    ''' <summary>
    ''' Set計算結果リストをソート(ファイル順がKey順）
    ''' </summary>
    ''' <param name="i請求利用者情報データ_リスト"></param>
    ''' <remarks>複数人同時の場合 取得した順だと、ファイルNoの小さい方から 取得されるので
    ''' ここでKana順に並べる</remarks>
    Public Shared Function s_Sort請求利用者情報データ(ByVal i請求利用者情報データ_リスト As List(Of c請求_利用者情報)) As List(Of c請求_利用者情報)
        ' Wraps each result with the user's KanaSei and KanaMei from the cache, sorts the wrappers
        ' ascending with cCashComparer, then unwraps them, so the returned list has the same items
        ' in kana order.
        Dim 請求利用者情報データ_Sorted As New List(Of c請求_利用者情報)
        Dim mソート用_リスト As New List(Of cソート用_利用者請求データ_利用者キャッシュを継承)
        For Each s利用者情報データ As c請求_利用者情報 In i請求利用者情報データ_リスト
            Dim m As New cソート用_利用者請求データ_利用者キャッシュを継承
            With m
                Dim s利用者キャッシュ As cCashRiyosya = mCashManager.Get利用者情報(s利用者情報データ.FK_利用者)
                .KanaSei = s利用者キャッシュ.KanaSei : .KanaMei = s利用者キャッシュ.KanaMei
                .利用者請求データ = s利用者情報データ
            End With
            mソート用_リスト.Add(m)
        Next
        mソート用_リスト.Sort(New cCashComparer(Of cソート用_利用者請求データ_利用者キャッシュを継承)(en.ソート順.昇順))
        For Each mS As cソート用_利用者請求データ_利用者キャッシュを継承 In mソート用_リスト
            請求利用者情報データ_Sorted.Add(mS.利用者請求データ)
        Next

        Return 請求利用者情報データ_Sorted
    End Function

#End Region
    ''' <summary>
    ''' Detail rows per page, used both for the page count and for each page's starting row.
    ''' </summary>
    Private mページ内行数 As Integer = 20
#Region " 利用者請求書　印刷　"
    Public Sub Exec利用者請求書印刷_印刷処理()
        Is処理完了 = False
        ' Replaces any earlier page list, so each run starts with no pages.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))()
        Dim m請求書PrintList As New List(Of cデータ_請求_利用者請求書)
        '複数人同時の場合 取得した順だと、ファイルNoの小さい方から 取得されるので
        'ここでKana順に並べる
        Me.請求計算結果_利用者リスト = s_Sort請求利用者情報データ(Me.請求計算結果_利用者リスト)


        For Each m請求額都合で印刷_利用者情報 As c請求_利用者情報 In Me.請求計算結果_利用者リスト
            With m請求額都合で印刷_利用者情報
                ' A zero-amount user is skipped unless the ini option allows printing zero-yen
                ' bills.
                If m請求額都合で印刷_利用者情報.Is利用者請求書_金額が０円 AndAlso PropIni.PrintOption利用者請求書_Is請求金額0円でも印刷 = False Then
                    Debug.Print("利用者請求書の印刷で、金額０円のため印刷をスキップ >" & m請求額都合で印刷_利用者情報.氏名)
                    Continue For
                End If
            End With
            ' Looks up the invoice data by FK_利用者, and a user with no matching data produces no
            ' pages.
            Dim m請求書データ As cデータ_請求_利用者請求書 = cデータ_請求_利用者請求書.Find(Me.請求書データ_リスト, m請求額都合で印刷_利用者情報.FK_利用者)

            If m請求書データ IsNot Nothing Then
                m請求書PrintList.Add(m請求書データ)

                If True Then '印刷依頼があった場合 分支点。
                    ' The flag array and the title array are parallel, so index i2 selects both
                    ' the on/off switch and the title for bill, bill copy, receipt and receipt
                    ' copy.
                    Dim is請求書それぞれ複数部 = New Boolean() {Is印刷_請求書, Is印刷_請求書控, Is印刷_領収書, Is印刷_領収書控}
                    Dim is請求書それぞれ複数部名前 = New String() {"請求書", "請求書（控）", "領収書", "領収書（控）"}

                    For i2 = 0 To is請求書それぞれ複数部.Length - 1
                        If is請求書それぞれ複数部(i2) Then
                            'ブロック系　この中で改ページいらない
                            Dim ページ数 As Integer = Math.Truncate((m請求書データ.行ごとの請求データ_リスト.Count + mページ内行数 - 1) / mページ内行数)
                            For iページNo = 0 To ページ数 - 1
                                Dim Y座標 As Integer = 1700
                                Dim iColumn As Integer = 0
                                Dim mCellList As New List(Of c印刷_Cell)
                                'Header　項目(ヘッダー内情報)
                                print_請求書または領収書_Header(mCellList, m請求書データ, Y座標, iColumn, is請求書それぞれ複数部名前(i2))
                                ' The start row is the page index times the page size, so the
                                ' second page (index 1) begins at row 20.
                                print_請求書または領収書_Detail(mCellList, m請求書データ, Y座標, iページNo * mページ内行数, iColumn)
                                '最終頁の場合、フッターを印刷
                                If iページNo = ページ数 - 1 Then
                                    ' The footer is added only to the last page of each document.
                                    print_請求書または領収書_Footer(mCellList, m請求書データ, Y座標, iColumn, is請求書それぞれ複数部名前(i2))
                                End If
                                'ページを追加
                                m印刷処理.PrintDataListOfList.Add(mCellList)
                            Next
                        End If
                    Next
                End If

            End If
        Next

        Is処理完了 = True
    End Sub

    ''' <summary>
    ''' A positive iSyurui checks only that kind's slot, and zero or a negative value scans every
    ''' slot. Empty slots never match, so an empty iPK_Jigyosyo always returns False.
    ''' </summary>
    Private Shared Function find事業所(ByRef i事業所List() As String, ByVal iSyurui As Integer, ByVal iPK_Jigyosyo As String) As Boolean

        If 0 < iSyurui Then
            If "" <> i事業所List(iSyurui) AndAlso i事業所List(iSyurui) = iPK_Jigyosyo Then
                Return True
            Else
                Return False
            End If
        Else
            For Each _事業所 As String In i事業所List
                If "" <> _事業所 AndAlso iPK_Jigyosyo = _事業所 Then
                    Return True
                End If
            Next
            Return False
        End If

    End Function
    ''' <summary>
    ''' 生保の場合、他の医療が条件を満たしていない場合は公費なしリストに移動する（TMS用）
    ''' </summary>
    ''' <param name="i請求_利用者情報"></param>
    ''' <remarks></remarks>
    Private Shared Sub s_TMS_アップロード_生保単独で公費なしを通常に調整(ByVal i請求_利用者情報 As c請求_利用者情報)
        ' Does nothing unless the TMS upload calculation is running.
        If cTMS_請求計算.IsTMS_アップロード用の請求計算中 = False Then Exit Sub

        With i請求_利用者情報
            ' Only insured numbers starting with "H" are checked.
            If "H" <> Strings.Mid(.保険証情報.被保険者番号, 1, 1) Then Exit Sub
            '被保険者番号 先頭が Hならば 生保単独判定を挟む
            Dim is生保も含む As Boolean = False
            For Each s公費 As c請求_公費情報 In .公費リスト
                ' A public expense counts when its 制度 converts to 12 or 25.
                If 12 = fc.ToInt(s公費.制度, False) OrElse 25 = fc.ToInt(s公費.制度, False) Then
                    is生保も含む = True
                    Exit For
                End If
            Next
            If is生保も含む Then
                ' 何もしない
            Else
                '条件を満たさないのなら、'通常アップロードに戻す
                .保険証情報.被保険者番号 = "X" & Strings.Mid(.保険証情報.被保険者番号, 2)
                .保険証情報.制限給付率 = 90
            End If
        End With
    End Sub
#End Region
End Class

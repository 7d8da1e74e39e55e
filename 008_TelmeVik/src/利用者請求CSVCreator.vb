''' <summary>
''' Writes the user-billing CSV files for one target month. It first sets shared state on c印刷_利用者請求書
''' and loads the initial user list. It then picks which service-type slots take part and runs the
''' billing calculation into c印刷_利用者請求書's shared lists. Last, it writes a detail CSV and a summary
''' CSV. The CSV writers get only paths and a date, so the calculation must finish before they run.
''' </summary>
Public Class 利用者請求CSVCreator
    Public Sub execute(ByVal outputDirectoryPath As String, ByVal i対象年月_Int As Integer, ByVal 請求日 As Date, ByVal 出力日 As Date)
        Run.MinorNo = en.タブシート_番号.請求_利用者請求
        c印刷_利用者請求書.請求日 = 請求日

        Dim oData利用者ListByTab As cデータ_請求手順_利用者別()

        With New c画面_利用者請求()
            oData利用者ListByTab = .Get初期_利用者リスト(i対象年月_Int)
        End With

        'サービス種類別サービス提供事業所List作成 -------------------------------------------
        Dim bSetServiceList(99) As Boolean
        ' Each position pairs two service-type codes, and the loop below flags exactly those two,
        ' e.g. position 0 flags slots 11 and 61; code 3 has its own mapping below.
        Dim 居支入居者_start_num(), 居支入居者_end_num() As Integer
        居支入居者_start_num = New Integer() {11, 12, 13, 14, 15, 16, 17, 31, 71, 72, 76, 99, 3}
        居支入居者_end_num = New Integer() {61, 62, 63, 64, 65, 66, 67, 34, 71, 74, 76, 99, 3}
        ' With this edition and an office for type 73 or 75, the whole code set is replaced by 73,
        ' 75 and 99.
        If fc.Is小規模多機能版_認証済み Then
            If mCashManager.認証適用後のサービス種類別自社FK_事業所List(73) <> "" OrElse mCashManager.認証適用後のサービス種類別自社FK_事業所List(75) <> "" Then
                居支入居者_start_num = New Integer() {73, 99}
                居支入居者_end_num = New Integer() {75, 99}
            End If
        End If
        ' This check runs last, so when both editions apply and type 77 has an office, 77 and 99
        ' win.
        If fc.Is複合型サービス版_認証済み Then
            If mCashManager.認証適用後のサービス種類別自社FK_事業所List(77) <> "" Then
                居支入居者_start_num = New Integer() {77, 99}
                居支入居者_end_num = New Integer() {77, 99}
            End If
        End If

        Dim n As Integer
        For n = 0 To 居支入居者_start_num.Length - 1
            bSetServiceList(居支入居者_start_num(n)) = True
            bSetServiceList(居支入居者_end_num(n)) = True
        Next

        ' There are 100 slots indexed by service-type code, and unflagged slots stay Nothing.
        c印刷_利用者請求書.利用者請求書_サービス事業所リスト = New String(99) {}
        Dim i As Integer
        For i = 11 To 99
            If bSetServiceList(i) Then c印刷_利用者請求書.利用者請求書_サービス事業所リスト(i) = mCashManager.認証適用後のサービス種類別自社FK_事業所List(i)
        Next
        ' The loop starts at 11, so slot 3 is filled here, and it takes type 13's office list.
        If bSetServiceList(3) Then c印刷_利用者請求書.利用者請求書_サービス事業所リスト(3) = mCashManager.認証適用後のサービス種類別自社FK_事業所List(13)
        '-----------------------------------------------------------------------------

        c印刷_利用者請求書.Calc請求計算(i対象年月_Int, oData利用者ListByTab, c印刷_利用者請求書.利用者請求書_サービス事業所リスト, c印刷_利用者請求書.請求書データ_リスト, c印刷_利用者請求書.請求計算結果_利用者リスト, Nothing, True)

        ' The base name is 利用者請求 followed by the two-digit year and month; 一覧 is appended for the
        ' summary file.
        Dim s請求csv As String = String.Format("利用者請求{0:yyMM}", cデータ_請求_利用者請求書.請求対象年月)
        With New cCSV_利用者請求データ_詳細
            .Exec個別(System.IO.Path.Combine(outputDirectoryPath, String.Format("{0}.csv", s請求csv)), 出力日)
            .Exec一覧(System.IO.Path.Combine(outputDirectoryPath, String.Format("{0}一覧.csv", s請求csv)))
        End With
    End Sub
End Class

' Exports a simplified user-billing CSV. The form class only holds control handlers with empty
' bodies. cCSV_利用者請求データ_簡易.Exec asks for a save path and walks each billed user in
' c印刷_利用者請求書.請求計算結果_利用者リスト. For each user it turns the per-service total rows and the attached
' non-insurance charges into i利用者請求CSVデータ_簡易 records. It then hands the whole list to csv書き出し,
' which asks for confirmation and writes a "01" header, one "02" row per record and a "03"
' trailer. The last three classes are plain field holders for basic, detail and summary billing
' data.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports FcReports
Imports FcFaxProvider
Imports FcTmgProvider
Imports fcZipCode.Cls郵便番号検索
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Drawing
Imports fc.CriptUtil

Partial Public Class f利用者請求
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel

#Region "コントロールイベント"

    ''' <summary>
    ''' These handlers have empty bodies, so the events they are wired to do nothing; Label19_Click
    ''' and Label18_Click have no Handles clause at all.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
    Private Sub Label19_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label18_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub GroupBox8_Enter(sender As Object, e As EventArgs) Handles GroupBox8.Enter

    End Sub


    Private Sub chk引き落とし日印字_CheckedChanged(sender As Object, e As EventArgs) Handles chk引き落とし日印字.CheckedChanged

    End Sub

#End Region

#Region "画面加工"

#End Region

End Class


#Region "CSVデータ"


    ''' <summary>
    ''' One output row of the simplified CSV. The same shape carries both a per-service total (付帯区分
    ''' "00") and a grouped non-insurance charge (付帯区分 "01"). csv書き出し writes the fields in a fixed
    ''' order, so adding a field means changing that writer too.
    ''' </summary>
    Public Class i利用者請求CSVデータ_簡易
        Public FK_利用者 As String
        Public 保険者番号 As String
        Public 被保険者番号 As String
        Public 氏名 As String
        Public 氏名_カナ As String

        Public 事業所番号 As String
        Public 事業所名称 As String

        Public サービス種類 As String
        Public サービス種類_付帯区分 As String
        Public サービス種類名称 As String
        ''' <summary>
        ''' For a service total this is the user's share taken from the bill row; for an attached
        ''' charge it is 単価 times 数量, built up one occurrence at a time in Exec.
        ''' </summary>
        Public 合計金額 As Integer

        Public 保険外サービスコード As String
        Public 保険外サービス分類 As String
        Public 保険外サービス内容 As String
        Public 単価 As Integer
        Public 数量 As Integer

    End Class


#End Region


#Region "クラス"

    ''' <summary>
    ''' Builds the simplified CSV in one call to Exec, which gathers every row first and only then
    ''' passes the full list to csv書き出し.
    ''' </summary>
    Public Class cCSV_利用者請求データ_簡易
        ''' <summary>
        ''' One occurrence of a non-insurance charge read from a monthly record; Exec sorts a list
        ''' of these so that equal code and service type pairs sit next to each other.
        ''' </summary>
        Private Structure c付帯サービスリストクラス
            Implements IComparable
            Public コード As String
            Public サービス種別コード As String
            Public サービス事業所名 As String
            Public サービス事業所番号 As String

            Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
                If TypeOf obj Is c付帯サービスリストクラス Then
                    Dim WorkObj As Object = obj
                    Dim workClass = CType(WorkObj, c付帯サービスリストクラス)

                    ' The sort key is the charge code followed by the two-digit service type,
                    ' compared as strings; for example code "A1" with type "11" gives "A111",
                    ' which sorts before "A112".
                    Dim xstr = コード & サービス種別コード
                    Dim ystr = workClass.コード & workClass.サービス種別コード

                    Select Case xstr
                        Case ystr
                            Return 0
                        Case Is < ystr
                            Return -1
                        Case Is > ystr
                            Return 1
                    End Select

                Else
                    ' Only reached when compared with another type; the list sorted in Exec holds
                    ' nothing but this structure.
                    Throw New ArgumentException("o must be of type 'MyType'")
                End If

                Return 0

            End Function

        End Structure

        ''' <summary>
        ''' Cancelling the save dialog leaves the method before any billing data is read or any file
        ''' is written.
        ''' </summary>
        Public Sub Exec()

            Dim csvDataList As List(Of i利用者請求CSVデータ_簡易)
            Dim FullFilePath As String = ""

            With New SaveFileDialog
                .Title = "実績CSVデータを保存するフォルダとファイル名を指定してください。"
                .CheckPathExists = True
                ' A new dialog starts with an empty FileName, so the default name is always set:
                ' Mid from position 3 drops the first two digits of the yyyyMM billing month,
                ' leaving yyMM.
                If .FileName = "" Then
                    .FileName = "利用者請求_" & VB.Mid(Format(cデータ_請求_利用者請求書.請求対象年月, "yyyyMM"), 3)
                End If
                .InitialDirectory = ""
                .Filter = "CSVファイル(*.CSV)|*.CSV|全てのファイル(*.*)|*.*"
                If .ShowDialog() = DialogResult.Cancel Then
                    Exit Sub
                End If
                FullFilePath = .FileName

                csvDataList = New List(Of i利用者請求CSVデータ_簡易)

                For Each printData As c請求_利用者情報 In c印刷_利用者請求書.請求計算結果_利用者リスト
                    Dim CSV一括データ_利用者 As New List(Of i利用者請求CSVデータ_簡易)
                    Dim w_C請求_利用者情報 As c請求_利用者情報 = printData
                    ' Looks up this user's bill data by FK_利用者; a user with no bill data adds no
                    ' rows at all, not even attached charges.
                    Dim shiseisha As cデータ_請求_利用者請求書 = cデータ_請求_利用者請求書.Find(c印刷_利用者請求書.請求書データ_リスト, w_C請求_利用者情報.FK_利用者)
                    If shiseisha IsNot Nothing Then
                        For Each CSV明細 In shiseisha.行ごとの請求データ_リスト
                            ' Only bill rows whose service name contains "合計" become CSV rows,
                            ' with that word removed to get the plain service name.
                            If InStr(CSV明細.サービス名称, "合計") > 0 Then
                                Dim data As New i利用者請求CSVデータ_簡易
                                data.サービス種類名称 = CSV明細.サービス名称.Replace("合計", "")

                                ' The service name selects the two-digit service type, and the
                                ' same number indexes the company's own office number and office
                                ' name. For example "介護予防通所介護合計" becomes "介護予防通所介護", giving type
                                ' "65" and the office data for 65. Any unlisted name falls to 99.
                                Select Case data.サービス種類名称
                                    Case "訪問介護"
                                        data.サービス種類 = "11"
                                        data.事業所番号 = mCashManager.Get自社情報()(11)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(11)
                                    Case "訪問入浴介護"
                                        data.サービス種類 = "12"
                                        data.事業所番号 = mCashManager.Get自社情報()(12)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(12)
                                    Case "訪問看護"
                                        data.サービス種類 = "13"
                                        data.事業所番号 = mCashManager.Get自社情報()(13)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(13)
                                    Case "訪問リハビリテーション"
                                        data.サービス種類 = "14"
                                        data.事業所番号 = mCashManager.Get自社情報()(14)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(14)
                                    Case "通所介護"
                                        data.サービス種類 = "15"
                                        data.事業所番号 = mCashManager.Get自社情報()(15)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(15)
                                    Case "通所リハビリテーション"
                                        data.サービス種類 = "16"
                                        data.事業所番号 = mCashManager.Get自社情報()(16)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(16)
                                    Case "福祉用具貸与"
                                        data.サービス種類 = "17"
                                        data.事業所番号 = mCashManager.Get自社情報()(17)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(17)
                                    Case "居宅療養管理指導"
                                        data.サービス種類 = "31"
                                        data.事業所番号 = mCashManager.Get自社情報()(31)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(31)
                                    Case "夜間対応型訪問介護"
                                        data.サービス種類 = "71"
                                        data.事業所番号 = mCashManager.Get自社情報()(71)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(71)
                                    Case "認知症対応型通所介護"
                                        data.サービス種類 = "72"
                                        data.事業所番号 = mCashManager.Get自社情報()(72)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(72)

                                    Case "介護予防訪問介護"
                                        data.サービス種類 = "61"
                                        data.事業所番号 = mCashManager.Get自社情報()(61)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(61)
                                    Case "介護予防訪問入浴介護"
                                        data.サービス種類 = "62"
                                        data.事業所番号 = mCashManager.Get自社情報()(62)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(62)
                                    Case "介護予防訪問看護"
                                        data.サービス種類 = "63"
                                        data.事業所番号 = mCashManager.Get自社情報()(63)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(63)
                                    Case "介護予防訪問リハビリテーション"
                                        data.サービス種類 = "64"
                                        data.事業所番号 = mCashManager.Get自社情報()(64)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(64)
                                    Case "介護予防通所介護"
                                        data.サービス種類 = "65"
                                        data.事業所番号 = mCashManager.Get自社情報()(65)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(65)
                                    Case "介護予防通所リハビリテーション"
                                        data.サービス種類 = "66"
                                        data.事業所番号 = mCashManager.Get自社情報()(66)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(66)

                                    Case "介護予防福祉用具貸与"
                                        data.サービス種類 = "67"
                                        data.事業所番号 = mCashManager.Get自社情報()(67)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(67)
                                    Case "介護予防居宅療養管理指導"
                                        data.サービス種類 = "32"
                                        data.事業所番号 = mCashManager.Get自社情報()(32)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(32)
                                    Case "介護予防認知症対応型通所介護"
                                        data.サービス種類 = "74"
                                        data.事業所番号 = mCashManager.Get自社情報()(74)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(74)
                                    Case Else
                                        data.サービス種類 = "99"
                                        data.事業所番号 = mCashManager.Get自社情報()(99)
                                        data.事業所名称 = mCashManager.Get自社情報().自己_事業所名称リスト(99)
                                End Select


                                data.サービス種類名称 = data.サービス種類名称


                                ' Only the user's share of the bill row is exported; the row's
                                ' other amounts are not carried over.
                                data.合計金額 = CSV明細.利用者負担額
                                data.サービス種類_付帯区分 = "00"

                                CSV一括データ_利用者.Add(data)
                            End If
                        Next

                        '付帯
                        Dim 付帯サービスリスト As New List(Of c付帯サービスリストクラス)
                        ' Each monthly record of this user may carry non-insurance charges,
                        ' encoded as one string.
                        For Each s In w_C請求_利用者情報.DB月間実績_リスト
                            Dim data = s.課金情報_リスト

                            ' Prepending vbCr before the split leaves line(0) empty, so the
                            ' entries separated by "&r_" land at index 1 onward. The loop below
                            ' reads line(1) through line(9), so at most nine entries per monthly
                            ' record are considered.
                            Dim line() As String = Split(vbCr & Replace(data, "&r_", vbCr), vbCr)
                            line = fc.s文字関係.RedimPreserve(line, 9)
                            Dim v As Integer = 1
                            Do While v <= 9
                                ' Each entry is tab-separated and only its second cell, the charge
                                ' code, is used; an entry whose code cell is empty is skipped.
                                Dim cells() As String = Split(line(v), vbTab)
                                cells = fc.s文字関係.RedimPreserve(cells, 1)

                                If cells(1) <> "" Then

                                    Dim x As New c付帯サービスリストクラス
                                    x.コード = cells(1)
                                    ' The first two characters of 対象_サービス種類 give the service type.
                                    ' CInt of the same prefix selects the office's per-type name,
                                    ' so that prefix must be numeric.
                                    x.サービス種別コード = Left(s.対象_サービス種類, 2)
                                    x.サービス事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(s.FK_サービス事業所).GetKobetuMeisyo(CInt(VB.Left(s.対象_サービス種類, 2)))
                                    x.サービス事業所番号 = mCashManager.Get_サービス事業所情報_PK_Key(s.FK_サービス事業所).事業所番号
                                    付帯サービスリスト.Add(x)
                                End If

                                v = v + 1
                            Loop
                        Next

                        付帯サービスリスト.Sort()
                        ' After sorting, equal code and type pairs are adjacent, so one pass can
                        ' group them. w_付帯サービス年月 holds the current group's key and starts with
                        ' empty fields; because every stored code is non-empty, the first item
                        ' always opens a new group.
                        Dim w_付帯サービス年月 As New c付帯サービスリストクラス
                        Dim w_Data As New i利用者請求CSVデータ_簡易
                        For Each s In 付帯サービスリスト
                            ' A repeat of the current key adds one to 数量 and the price to 合計金額 on
                            ' w_Data. w_Data is the same object already added to CSV一括データ_利用者, so
                            ' the listed row changes in place: three occurrences of a charge
                            ' priced 500 end as 数量 3 and 合計金額 1500. The key ignores the office, so
                            ' same-key occurrences from different offices keep the first one's
                            ' office fields.
                            If w_付帯サービス年月.コード = s.コード And w_付帯サービス年月.サービス種別コード = s.サービス種別コード Then
                                w_Data.数量 = w_Data.数量 + 1
                                w_Data.合計金額 = w_Data.合計金額 + mCashManager.Get保険外サービス情報(s.コード).金額
                            Else
                                ' A new key starts a new row, priced from the non-insurance
                                ' service data for that code, and adds it to the list at once with
                                ' 数量 1.
                                w_付帯サービス年月 = s
                                w_Data = New i利用者請求CSVデータ_簡易
                                w_Data.サービス種類名称 = "保険外付帯サービス"
                                w_Data.サービス種類 = s.サービス種別コード
                                w_Data.事業所番号 = s.サービス事業所番号
                                w_Data.事業所名称 = s.サービス事業所名
                                w_Data.保険外サービス内容 = mCashManager.Get保険外サービス情報(s.コード).課金名称
                                w_Data.保険外サービス分類 = mCashManager.Get保険外サービス情報(s.コード).分類
                                w_Data.保険外サービスコード = s.コード
                                w_Data.単価 = mCashManager.Get保険外サービス情報(s.コード).金額
                                w_Data.サービス種類_付帯区分 = "01"
                                w_Data.数量 = 1
                                w_Data.合計金額 = w_Data.単価
                                CSV一括データ_利用者.Add(w_Data)
                            End If
                        Next
                        ' Insurer number, insured number and both name forms are copied from the
                        ' bill data onto every row of this user, totals and charges alike, before
                        ' the rows join the full list.
                        For Each CSVData In CSV一括データ_利用者
                            With CSVData
                                CSVData.保険者番号 = shiseisha.保険者番号
                                CSVData.被保険者番号 = shiseisha.被保険者番号
                                CSVData.氏名 = shiseisha.氏名
                                CSVData.氏名_カナ = shiseisha.氏名_カナ
                                csvDataList.Add(CSVData)
                            End With
                        Next
                    End If
                Next


            End With


            ' Runs even when no user produced any rows; csv書き出し then asks whether to write 0
            ' records.
            csv書き出し(csvDataList, FullFilePath)

        End Sub

        ''' <summary>
        ''' Writes the rows as a single array through cCsvFile.WriteAll. Any exception raised inside
        ''' is reported in a message box rather than passed to the caller.
        ''' </summary>
        Private Sub csv書き出し(CsvDataList As List(Of i利用者請求CSVデータ_簡易), fullFilePath As String)
            Try
                ' Answering No writes nothing; setting the parameter to Nothing only clears this
                ' method's own reference.
                If MsgBox(CsvDataList.Count & " 件を書き出しますが、よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    CsvDataList = Nothing
                    Exit Sub
                End If
                ' The array needs one slot per record plus header and trailer. For example 3
                ' records give wCSV(4): slot 0 is the header, slots 1 to 3 the records, slot 4 the
                ' trailer.
                Dim wCSV(CsvDataList.Count + 1) As String

                ' The header row holds today's date as yyyyMMdd, the billing month as yyyyMM, the
                ' number of detail rows, and the number of billed users; the two counts differ
                ' whenever a user has several rows.
                wCSV(CInt(0)) = String.Format("""01"",""{0}"",""{1}"",""{2}"",""{3}""", Format(fc.d日付関係.当日(), "yyyyMMdd"), Format(cデータ_請求_利用者請求書.請求対象年月, "yyyyMM"), CsvDataList.Count, c印刷_利用者請求書.請求計算結果_利用者リスト.Count)
                Dim index As Integer = 0
                For Each CsvData In CsvDataList
                    With CsvData
                        index = index + 1
                        ' Every field, numbers included, is wrapped in double quotes and written
                        ' in a fixed order, with the values inserted as they are.
                        wCSV(index) = """02"",""" & .保険者番号 & """,""" & .被保険者番号 & """,""" & .氏名 & """,""" & .氏名_カナ & """," & _
                                        """" & .事業所番号 & """,""" & .事業所名称 & """," & _
                                        """" & .サービス種類 & """,""" & .サービス種類_付帯区分 & """,""" & .サービス種類名称 & """,""" & .合計金額 & """," & _
                                        """" & .保険外サービスコード & """,""" & .保険外サービス分類 & """,""" & .保険外サービス内容 & """,""" & .単価 & """,""" & .数量 & """"


                    End With
                Next
                ' The trailer goes in the last slot, just after the final detail row.
                wCSV(CsvDataList.Count + 1) = """03"""

                cCsvFile.WriteAll(wCSV, fullFilePath)
                MsgBox("利用者請求CSVデータのCSV出力が完了しました。")
                CsvDataList = Nothing

            Catch ex As Exception
                ' The exception message is appended to the failure text so the cause is visible to
                ' the user.
                MsgBox("CSVファイルの書き出しに失敗しました。" & ex.Message)
            End Try
        End Sub

    End Class


#End Region

''' <summary>
''' Per-user header data for a billing CSV; its totals are held as String, while c利用者請求CSV_集計情報
''' keeps the same totals as Integer.
''' </summary>
Public Class c利用者請求CSV_基本情報

    Public 保険者番号 As String
    Public 被保険者番号 As String

    Public サービス区分 As String
    Public サービス区分明細 As String

    Public 利用者名 As String
    Public 利用者名フリガナ As String
    Public 請求書送付先宛名 As String
    Public 請求書送付先郵便番号 As String
    Public 請求書送付先住所 As String

    Public 事業所番号 As String
    Public 事業所名 As String
    Public 事業所電話番号 As String
    Public 事業所住所 As String

    Public 居宅介護支援事業所番号 As String
    Public 居宅介護支援事業所名称 As String

    Public 合計_利用者負担額_保険請求分 As String
    Public 合計_利用者負担額_全額自費分 As String
    Public 合計_利用者_付帯サービス As String

    Public 合計_利用者_保険外課金分 As String
    Public 合計_請求額 As String
    Public Is医療訪問看護 As Boolean
    Public 医療_保険者番号 As String
    Public 医療_記号_番号 As String


End Class


''' <summary>
''' One billing detail line, whose single shape holds insured service, welfare equipment rental,
''' non-insurance and medical fields side by side.
''' </summary>
Public Class c利用者請求CSV_明細


    Public 保険者番号 As String
    Public 被保険者番号 As String

    Public サービス区分 As String
    Public サービス区分明細 As String

    Public サービス種類 As String
    Public サービスコード As String
    Public サービス名称 As String
    Public 単位 As Integer
    Public 回数 As Integer
    Public 請求単位数 As Integer
    ''' <summary>
    ''' Declared Double, unlike the Integer amounts, so a unit price with a fractional part can be
    ''' held.
    ''' </summary>
    Public 単位数単価 As Double
    Public 保険請求額 As Integer
    Public 利用者負担額 As Integer

    Public 福祉用具貸与_商品コード As String

    Public 保険外_サービスコード As String
    Public 保険外_サービス名称 As String
    Public 保険外_単価 As Integer
    Public 保険外_回数 As Integer
    Public 保険外_利用者負担額 As Integer

    Public 医療_サービス単価 As Integer
    Public 医療_日数または時間数 As Integer
    Public 医療_サービス金額 As Integer
    Public 医療_保険種類 As String
    Public 医療_利用者負担率 As Integer
    Public 医療_公費負担額 As Integer
    Public 医療_請求金額 As Integer
    Public 医療_保険者番号 As String
    Public 医療_記号_番号 As String

End Class

''' <summary>
''' Per-user summary data: reductions, public-expense shares, the split of the user's total by kind
''' of charge, and the billing and receipt amounts.
''' </summary>
Public Class c利用者請求CSV_集計情報
    Public 保険者番号 As String
    Public 被保険者番号 As String

    Public サービス区分 As String
    Public サービス区分明細 As String

    Public 負担額減額 As Integer
    Public 公費負担額 As Integer
    Public 公費本人負担額 As Integer
    Public 合計_利用者負担額 As Integer

    Public 合計_利用者負担額_保険請求分 As Integer
    Public 合計_利用者負担額_全額自費分 As Integer
    Public 合計_利用者_付帯サービス As Integer
    Public 合計_利用者_保険外課金分 As Integer

    Public 請求日 As String
    Public 請求領収額 As Integer
    Public 領収額内_医療費控除金額 As Integer
    Public Is医療訪問看護 As Boolean
    Public 医療_公費負担額 As Integer
    Public 医療_公費本人負担額 As Integer

    Public 医療_保険者番号 As String
    Public 医療_記号_番号 As String

End Class

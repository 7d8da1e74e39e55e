''' <summary>
''' Claim-data part of the claim screen: after the calculation the claim files are written under
''' 請求temp next to the program (one J<office>0 folder per office; H… files hold 様式第一/二/七, K…
''' files the benefit-management forms 様式第十一), listed as the created claim data, and printed by
''' the claim viewer (■請求viewer.exe), which reads 請求temp.
''' A file is a control record (12 fields: "1", record number, volume, data-record count, data kind
''' 711 claims / 821 benefit management, welfare office, insurer, office number, prefecture, medium,
''' processing month yyyymm, file number), the data records ("2", record number, the form's fields)
''' and an end record ("3", record number) — the layout the viewer and c伝送データ_フォーマット read.
''' </summary>
Partial Public Class c画面_国保連or包括
    Inherits c画面_基本

    Private Shared ReadOnly Property 請求tempフォルダ() As String
        Get
            Return fc.aシステム関係.実行時のEXEパス() & "\請求temp"
        End Get
    End Property

    ''' <summary>Writes the claim files of every office of the calculation; False when a file could not be written.</summary>
    Private Function write請求CSV() As Boolean
        Dim type As en.請求_CSV出力_タイプ = If(mIs包括支援_データ出力, en.請求_CSV出力_タイプ.包括支援センター請求, en.請求_CSV出力_タイプ.国保連請求)
        If Not fc.fファイル関係.Isフォルダが存在(請求tempフォルダ) AndAlso Not fc.fファイル関係.フォルダを作成(請求tempフォルダ) Then
            MsgBox("「" & 請求tempフォルダ & "」フォルダを作成できませんでした。")
            Return False
        End If
        For Each データ As cデータ_請求_国保連 In m国保連データ_リスト
            If 0 = データ.様式第二_リスト.Count AndAlso 0 = データ.様式第七_リスト.Count Then Continue For
            If Not WriteCsv_様式第一から様式第七まで(type, mIs包括支援_データ出力, データ, 請求tempフォルダ & "\J" & データ.事業所番号 & "0") Then Return False
        Next
        writeCsv_様式第十一(m国保連データ_リスト, 請求tempフォルダ, mIs包括支援_データ出力)
        Return True
    End Function

    ''' <summary>
    ''' Writes one office's claim file (H + era yymm + "_00.csv") into the folder: the claim summary
    ''' (not for the certificate prints), the provided-service statements and the care-management
    ''' statements.
    ''' </summary>
    Public Shared Function WriteCsv_様式第一から様式第七まで(ByVal type As en.請求_CSV出力_タイプ, ByVal is包括支援 As Boolean, ByVal データ As cデータ_請求_国保連, ByVal ディレクトリパス As String) As Boolean
        Dim lines As New List(Of String)
        If type = en.請求_CSV出力_タイプ.国保連請求 OrElse type = en.請求_CSV出力_タイプ.包括支援センター請求 Then
            cデータ_様式第一.MakeCSV_様式第一データ(データ, lines)
        End If
        cデータ_様式第二.MakeCSV_様式第二データ(is包括支援, データ, lines)
        makeCSV_様式第七データ(データ, lines)
        If 0 = lines.Count Then Return True
        Return write伝送ファイル(ディレクトリパス, "H", "711", データ, lines)
    End Function

    ''' <summary>
    ''' The care-management statements (様式第七, exchange ID 8124; 8125 for preventive support): per
    ''' client one record per statement line numbered 01.., then the "99" record with the unit total
    ''' and the claimed amount — the layout the viewer's form-7 print reads.
    ''' </summary>
    Private Shared Sub makeCSV_様式第七データ(ByVal データ As cデータ_請求_国保連, ByVal o出力リスト As List(Of String))
        For Each r As cデータ_様式第七 In データ.様式第七_リスト
            Dim 共通() As String = {If(46 = r.intサービス種類, "8125", "8124"), データ.事業所番号, "1", _
                CStr(fc.d日付関係.西暦YM_Int(データ.請求対象年月)), r.保険者番号, Format(r.単位数単価, "0000"), r.被保険者番号, _
                r.公費負担者番号, r.公費受給者番号, fc.d日付関係.__西暦YYYYMMDD_内部用(r.生年月日), _
                cデータ_請求_国保連.伝送編集_性別コード(r.性別), cデータ_請求_国保連.伝送編集_要介護状態区分(r.要介護状態区分), _
                fc.d日付関係.__西暦YYYYMMDD_内部用(r.認定有効期間_開始), fc.d日付関係.__西暦YYYYMMDD_内部用(r.認定有効期間_終了), _
                fc.d日付関係.__西暦YYYYMMDD_内部用(r.居宅サービス計画作成依頼届出年月日)}
            Dim 行 As Integer = 0
            For Each m As cデータ_様式第七.c明細 In r.明細リスト
                行 += 1
                o出力リスト.Add(CSV行(共通, Format(行, "00"), m.サービスコード, CStr(m.単位数), CStr(m.回数), CStr(m.サービス単位数), "", "", r.担当介護支援専門員番号, ""))
            Next
            o出力リスト.Add(CSV行(共通, "99", "", "", "", "", CStr(r.サービス単位数合計), CStr(r.請求金額), r.担当介護支援専門員番号, ""))
        Next
    End Sub

    Private Shared Function CSV行(ByVal 共通() As String, ByVal ParamArray 項目() As String) As String
        Dim all As New List(Of String)(共通)
        all.AddRange(項目)
        Return String.Join(",", all.ConvertAll(Function(v) """" & fc.s文字関係.Null2String(v) & """").ToArray())
    End Function

    ''' <summary>Writes each office's benefit-management file (K + era yymm + "_00.csv") into its J folder under the given folder.</summary>
    Public Shared Sub writeCsv_様式第十一(ByVal i国保連データ_リスト As List(Of cデータ_請求_国保連), ByVal outputDirectoryPath As String, ByVal is包括支援 As Boolean)
        For Each データ As cデータ_請求_国保連 In i国保連データ_リスト
            If 0 = データ.様式第十一_リスト.Count Then Continue For
            Dim lines As New List(Of String)
            cデータ_様式第十一.MakeCSV_様式第十一データ(is包括支援, データ, lines)
            If 0 < lines.Count Then write伝送ファイル(outputDirectoryPath & "\J" & データ.事業所番号 & "0", "K", "821", データ, lines)
        Next
    End Sub

    Private Shared Function write伝送ファイル(ByVal ディレクトリパス As String, ByVal 頭文字 As String, ByVal データ種別 As String, ByVal データ As cデータ_請求_国保連, ByVal lines As List(Of String)) As Boolean
        If Not fc.fファイル関係.Isフォルダが存在(ディレクトリパス) AndAlso Not fc.fファイル関係.フォルダを作成(ディレクトリパス) Then Return False
        Dim buf(lines.Count + 1) As String
        buf(0) = String.Join(",", New String() {"1", "1", "0", CStr(lines.Count), データ種別, "00", "000000", データ.事業所番号, "00", "1", CStr(fc.d日付関係.西暦YM_Int(データ.請求_システム当日)), "0"})
        For i As Integer = 0 To lines.Count - 1
            buf(i + 1) = "2," & (i + 2) & "," & lines(i)
        Next
        buf(lines.Count + 1) = "3," & (lines.Count + 2)
        Dim path As String = ディレクトリパス & "\" & 頭文字 & fc.d日付関係.__和暦YYYYMM_内部用(データ.請求対象年月) & "_00.csv"
        Return cCsvFile.WriteAll(buf, path)
    End Function

    ''' <summary>Lists the claim files under 請求temp (office, kind, month) and keeps them for the output to the chosen medium.</summary>
    Private Sub disp作成済み国保連データ()
        m伝送データ_リスト.Clear()
        With Me.クライアントForm.lst国保連ファイル
            .ListClear()
            .BeginUpdate()
            If fc.fファイル関係.Isフォルダが存在(請求tempフォルダ) Then
                For Each file As String In System.IO.Directory.GetFiles(請求tempフォルダ, "*.csv", System.IO.SearchOption.AllDirectories)
                    Dim d As c伝送データ_フォーマット = c伝送データ_フォーマット.CreateInstance(file)
                    If d.Key Is Nothing Then Continue For
                    m伝送データ_リスト.Add(d)
                    Dim 種類 As String = If(d.Is様式第十一, "給付管理票", "請求明細")
                    .ListAdd(New cComboData(d.事業所番号 & "　" & 種類 & "　" & fc.d日付関係.和暦YM(d.対象年月_開始, False), d.Key))
                Next
            End If
            .EndUpadte()
        End With
    End Sub

    ''' <summary>Prints the claim forms from the created claim data with the claim viewer.</summary>
    Private Sub クライアントForm_btn請求データ印刷_様式Click(ByVal sender As Object, ByVal e As System.EventArgs)
        起動_請求viewer("-様式印刷")
    End Sub

    ''' <summary>Prints the list of the created claim data with the claim viewer.</summary>
    Private Sub クライアントForm_btn請求データ印刷_一覧Click(ByVal sender As Object, ByVal e As System.EventArgs)
        起動_請求viewer("-一覧印刷")
    End Sub

    Private Sub 起動_請求viewer(ByVal 印刷 As String)
        Dim args As String = If(mIs包括支援_データ出力, "-包括請求", "-国保") & " " & 印刷
        If fc.Is小規模多機能版_認証済み Then args &= " -小規模"
        If fc.Is体験版モード Then args &= " -体験版"
        Using wait As New cWaitカーソル(Run.メインフレームForm, True)
            fc.aシステム関係.プログラムの起動(fc.aシステム関係.実行時のEXEパス() & "\■請求viewer.exe " & args, True, AppWinStyle.NormalFocus)
        End Using
    End Sub
End Class

' Builds fixed-width text lines and the special-notes block for a home-visit nursing statement
' report, and shows or hides the circle shapes that mark benefit ratio, sex and birth era. The row
' builders pad the item name and format price times days or hours with format円. They then append
' the amount and two public-expense amounts through create療養費_行_金額のみ, which prints the public
' amounts as zero when canPrint公費1/2 is False. create特記事項 gathers note lines into a list and hands
' them to ConvertSentenceeStringBuilder, which caps the block at ten lines.
Imports DataDynamics.ActiveReports

Partial Public Class rpt訪問看護療養費明細書H26
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The name is fitted to 療養費_項目名Length half-width columns (default 33) and the day count to 3
    ''' columns, so the amounts that follow line up from row to row.
    ''' </summary>
    Private Function create療養費_行(ByVal 名称 As String, ByVal 単価 As Integer, ByVal 日数 As Integer, ByVal 合計 As Integer, ByVal 公費金額1 As Integer, ByVal 公費金額2 As Integer, Optional ByVal 療養費_項目名Length As Integer = 33) As String
        Dim sb As New System.Text.StringBuilder
        sb.Append(s文字関係.To文字列_半角文字数桁固定(名称, 療養費_項目名Length, True))
        sb.Append(" ")
        sb.Append(format円(単価))
        sb.Append("×")
        ' The "###,###" format turns 0 into an empty string, so zero days print as blanks rather
        ' than "0".
        sb.Append(s文字関係.To文字列_半角文字数桁固定(Format(日数, "###,###"), 3, False))
        sb.Append("日 ")
        sb.Append(create療養費_行_金額のみ(合計, 公費金額1, 公費金額2))

        Return sb.ToString
    End Function
    ''' <summary>
    ''' Same layout as create療養費_行, except that 日数 carries hours, is printed with "###" and is
    ''' followed by 時間 with no trailing space.
    ''' </summary>
    Private Function create療養費_行_延長時間(ByVal 名称 As String, ByVal 単価 As Integer, ByVal 日数 As Integer, ByVal 合計 As Integer, ByVal 公費金額1 As Integer, ByVal 公費金額2 As Integer, Optional ByVal 療養費_項目名Length As Integer = 33) As String
        Dim sb As New System.Text.StringBuilder
        sb.Append(s文字関係.To文字列_半角文字数桁固定(名称, 療養費_項目名Length, True))
        sb.Append(" ")
        sb.Append(format円(単価))
        sb.Append("×")
        sb.Append(s文字関係.To文字列_半角文字数桁固定(Format(日数, "###"), 3, False))
        sb.Append("時間")
        sb.Append(create療養費_行_金額のみ(合計, 公費金額1, 公費金額2))

        Return sb.ToString
    End Function
    ''' <summary>
    ''' Rows without price and days give the name the wider 51-column field in place of those
    ''' columns.
    ''' </summary>
    Private Function create療養費_行_日数無(ByVal 名称 As String, ByVal 金額 As Integer, ByVal 公費金額1 As Integer, ByVal 公費金額2 As Integer) As String
        Dim sb As New System.Text.StringBuilder
        sb.Append(s文字関係.To文字列_半角文字数桁固定(名称, 51, True))
        sb.Append(create療養費_行_金額のみ(金額, 公費金額1, 公費金額2))

        Return sb.ToString
    End Function
    Private Function create療養費_行_金額のみ(ByVal 金額 As Integer, ByVal 公費金額1 As Integer, ByVal 公費金額2 As Integer) As String
        Dim sb As New System.Text.StringBuilder
        sb.Append(format円(金額))
        sb.Append("  ")
        ' A public amount forced to 0 prints as blanks, because format円 renders 0 as an empty
        ' number.
        If canPrint公費1 = False Then 公費金額1 = 0
        sb.Append(format円(公費金額1))
        sb.Append(" ")
        If canPrint公費2 = False Then 公費金額2 = 0
        sb.Append(format円(公費金額2))
        Return sb.ToString
    End Function
    Private Function format円(ByVal value As Integer) As String
        ' The number is fitted to 7 columns before 円 is appended; 12345 becomes "12,345" inside
        ' that field, and 0 gives an empty field.
        Return s文字関係.To文字列_半角文字数桁固定(Format(value, "###,###"), 7, False) & "円"
    End Function

    '--------------------------------------------------------------------------------
    ' 支払相当事由の日付けを作成する
    '--------------------------------------------------------------------------------
    Private Function create指示期間(ByVal targetDate As Date) As String
        Dim result As String

        ' A null date becomes 16 spaces so the field keeps its width.
        If isNullDate(targetDate) Then
            result = Space(16)
        Else
            result = d日付関係.和暦YMD(targetDate, False)
        End If

        Return result
    End Function


#If DEBUG Then
    ''' <summary>
    ''' Debug-only check that fills a sample claim with every note flag and prints the resulting
    ''' block.
    ''' </summary>
    Private Sub testCreate特記事項()
        Dim str As String

        Dim CLS As New cデータ_医療_保険請求
        With CLS
            .特記事項１_他１ = True
            .特記事項１_他１_所在地及び名称 = "あいうえお"
            .特記事項２_他２ = True
            .特記事項２_他２_所在地及び名称 = "かきくけこ"
            .特記事項３_従 = True
            .特記事項４_特地 = True
            .特記事項４_特地_利用者の住所及び片道等 = "ハヒフヘホ" & vbCrLf & "マミムメモ"
            .特記事項４_特地_片道時間 = "120"
            .特記事項５_介 = True
            .特記事項６_支援 = True
            .特記事項７_同一日 = True
            .特記事項 = "たちつてと" & vbCrLf & "なにぬねの" & vbCrLf & "はまやらわ"
        End With

        str = create特記事項(CLS)

        Debug.Print(str)
    End Sub
#End If
    Private Function create特記事項(ByVal arg請求データ As cデータ_医療_保険請求) As String
        Dim i As Integer
        Dim sb As New System.Text.StringBuilder

        Dim listTokki As New List(Of String)
        With arg請求データ
            Dim 行数 As Integer
            Dim 特記事項配列() As String

            ' The period line is skipped only when both dates are null. If just one is set, the
            ' other is still formatted as it stands.
            If (isNullDate(.特別指示３_開始) And isNullDate(.特別指示３_終了)) = False Then
                listTokki.Add(String.Format("特別指示書期間：{0}　～　{1}", d日付関係.和暦YMD(.特別指示３_開始, False), d日付関係.和暦YMD(.特別指示３_終了, False)))
            End If
            If (isNullDate(.精神特別指示３_開始) And isNullDate(.精神特別指示３_終了)) = False Then
                listTokki.Add(String.Format("精神特別指示書期間：{0}　～　{1}", d日付関係.和暦YMD(.精神特別指示３_開始, False), d日付関係.和暦YMD(.精神特別指示３_終了, False)))
            End If

            If .特記事項１_他１ = True Then
                ' Mid keeps at most the first 40 characters of the location and name.
                listTokki.Add("(1)他① " & Mid(.特記事項１_他１_所在地及び名称, 1, 40))
            End If
            If .特記事項２_他２ = True Then
                listTokki.Add("(2)他② " & Mid(.特記事項２_他２_所在地及び名称, 1, 40))
            End If
            If .特記事項３_従 = True Then listTokki.Add("(3)従 ")
            If .特記事項４_特地 Then


                Dim buf() As String = MakeSentence(("(4)特地 " & .特記事項４_特地_利用者の住所及び片道等 & "(片道" & .特記事項４_特地_片道時間 & "分)"), 40, vbCrLf, False)

                ' Only elements from index 1 of the MakeSentence result are copied.
                For j As Integer = 1 To UBound(buf)
                    listTokki.Add(buf(j))
                Next
            End If
            If .特記事項５_介 = True Then listTokki.Add("(5)介 ")
            If .特記事項６_支援 = True Then listTokki.Add("(6)支援 ")
            If .特記事項７_同一日 = True Then listTokki.Add("(7)同一日 ")

            特記事項配列 = MakeSentence(s文字関係.DecodeChar(.特記事項, True), 40, vbCrLf, False)
            行数 = listTokki.Count + UBound(特記事項配列)

            If 行数 > 10 Then
                MsgBox(d日付関係.和暦YM(d日付関係.西暦YM_Int2Date月初(.出力対象年月), False) & "の" & .氏名 & "さんの 訪問看護療養費明細書(様式第四)の「特記事項」欄について、記載しきれない部分を割愛します。")
            End If
            ' Free text is appended only when non-empty, even though its lines were already
            ' counted above.
            If "" <> .特記事項 Then
                For i = 1 To UBound(特記事項配列)
                    listTokki.Add(特記事項配列(i))
                Next
            End If
        End With

        ' A maxLines of 9 keeps indices 0 through 9, which is ten lines and matches the limit of
        ' 10 tested above.
        Return ConvertSentenceeStringBuilder(listTokki.ToArray, 9)

    End Function

    '--------------------------------------------------------------------------------
    ' 給付割合に印をつける
    '--------------------------------------------------------------------------------
    Private Sub draw給付割合(ByVal arg給付割合 As Integer)
        For Each s As Shape In {circle給付_10割, circle給付_9割, circle給付_8割, circle給付_7割}
            ' A circle is shown only when its Tag, read as an integer, equals the ratio. Every Tag
            ' must therefore be numeric, or CInt throws.
            s.Visible = CInt(s.Tag) = arg給付割合
        Next
    End Sub
    '--------------------------------------------------------------------------------
    '　性別のインディケータ描画
    '--------------------------------------------------------------------------------
    Private Sub draw性別(ByVal arg性別 As String)
        '性別
        circle性別_男.Visible = InStr(arg性別, "男") > 0
        ' Both checks are independent, so text containing both characters shows both circles and
        ' text containing neither shows none.
        circle性別_女.Visible = InStr(arg性別, "女") > 0

    End Sub

    '--------------------------------------------------------------------------------
    '　生年月日描画
    '--------------------------------------------------------------------------------
    Private Sub draw生年月日_年号(ByVal arg年号 As String)
        '年号
        For Each s As Shape In {circle生年月日_明治, circle生年月日_大正, circle生年月日_昭和, circle生年月日_平成}
            ' The era string is compared exactly with each circle's Tag, so an unmatched era hides
            ' all four.
            s.Visible = (CStr(s.Tag) = arg年号)
        Next
    End Sub

    Private Sub drawCircleByIntValue(ByVal value As Integer, ByVal ParamArray targetCirles() As Shape)
        For Each s As Shape In targetCirles
            ' Generic form of the circle toggles, for any set of shapes with integer Tags.
            s.Visible = CInt(s.Tag) = value
        Next
    End Sub

    ''' <summary>
    ''' 文章の文字列の配列からStringBuilderでconcatした文字列を返す
    ''' </summary>
    ''' <param name="sentences">文章を表す文字列の配列。マックス行を超えていた場合、切り捨てる</param>
    ''' <param name="maxLines">最大行数</param>
    Private Function ConvertSentenceeStringBuilder(ByVal sentences() As String, ByVal maxLines As Integer) As String
        Dim sb As New System.Text.StringBuilder
        ' This resizes the array to maxLines + 1 elements, which drops extra lines and pads a
        ' short array with Nothing. The padding entries are skipped, but the real lines before
        ' them still get a trailing line break.
        ReDim Preserve sentences(maxLines)
        For i As Integer = 0 To UBound(sentences)
            If sentences(i) Is Nothing Then Continue For
            sb.Append(sentences(i))
            If i < UBound(sentences) Then
                sb.Append(vbCrLf)
            End If
        Next
        Return sb.ToString
    End Function

    Private Sub rpt訪問看護療養費明細書H26_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' At report start the top margin grows by 0.4 cm, converted to inches.
        PageSettings.Margins.Top += CmToInch(0.4)
    End Sub

End Class

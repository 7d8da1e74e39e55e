''' <summary>
''' Holds the search conditions for care records and turns them into readable summary text. 検索条件
''' carries the period, service type, reporter, keyword and a 分類 array of コントロール情報 entries; each
''' entry's 選択 value decides whether that category is shown, shown with a memo mark, or left out.
''' Set条件txt and 印刷用_分類文字列作成 both build their category text from Get分類表示, so they always agree on
''' order and filtering. Get報告者 looks up the reporter number in the cached staff list.
''' </summary>
Public Class cケア記録_データ_検索条件
    Public Class 職員一覧
        Public 職員() As 検索条件
    End Class
    Public Class 検索条件
        Public 職員番号 As String = ""
        ''' <summary>
        ''' When this is False, m_Set条件txt prints "指定なし" for the period and ignores 開始日 and 終了日.
        ''' </summary>
        Public 期間指定有 As Boolean = True
        Public 開始日 As DateTime = Nothing
        Public 終了日 As DateTime = Nothing
        Public キーワード As String = ""
        ''' <summary>
        ''' An empty value means every reporter; Get報告者 then returns "(全員)".
        ''' </summary>
        Public 報告者番号 As String = ""
        Public 経過記録表示 As Boolean = True
        Public 経過記録分類 As String = ""
        Public サービス種類番号 As String = ""
        Public サービス種類名 As String = ""

        ''' <summary>
        ''' May be Nothing; Get分類表示 and get個別分類 both treat that as having no categories.
        ''' </summary>
        Public 分類() As コントロール情報

        Private Property Get職種表示 As System.Collections.ArrayList

        Public ReadOnly Property Set条件txt() As String
            Get
                Return m_Set条件txt()
            End Get
        End Property

        ''' <summary>
        ''' Builds a five-part block (period, service type, categories, reporter, keyword), with one
        ''' Environment.NewLine between each part.
        ''' </summary>
        Private Function m_Set条件txt() As String
            Dim list As System.Collections.ArrayList
            Dim csvIntro As String = ""
            csvIntro = "期間："
            If Me.期間指定有 = True Then
                csvIntro &= fc.d日付関係.和暦YMD(Me.開始日, False)
                csvIntro &= "～"
                csvIntro &= fc.d日付関係.和暦YMD(Me.終了日, False)
            Else
                csvIntro &= "指定なし"
            End If
            csvIntro &= Environment.NewLine
            csvIntro &= "サービス種類："
            If Me.サービス種類番号 <> "" Then
                ' Removes every occurrence of the number and every colon from the name, so number
                ' "11" with name "11:X" gives "X".
                csvIntro &= Me.サービス種類名.Replace(Me.サービス種類番号, "").Replace(":", "")
            Else
                csvIntro &= "(未設定)"
            End If
            csvIntro &= Environment.NewLine
            csvIntro &= "分類："
            list = New System.Collections.ArrayList
            list = Get分類表示()
            For ii As Integer = 0 To list.Count - 1
                csvIntro &= list(ii).ToString
                ' After every third item, except the last, the separator also breaks the line and
                ' indents. For items A to E this gives "A、B、C、", then a new line with the indent,
                ' then "D、E".
                If ((ii + 1) Mod 3 = 0) AndAlso (ii <> list.Count - 1) Then
                    csvIntro &= "、"
                    csvIntro &= Environment.NewLine
                    csvIntro &= "　　　 "
                Else
                    If ii <> list.Count - 1 Then csvIntro &= "、"
                End If
            Next
            csvIntro &= Environment.NewLine
            csvIntro &= "報告者：" & Get報告者()
            csvIntro &= Environment.NewLine
            csvIntro &= "キーワード：" & キーワード
            Return csvIntro
        End Function

        ''' <summary>
        ''' Returns "(全員)" when no reporter is set and the 氏名 of the first matching SyokuinCode
        ''' otherwise; an unknown code yields an empty string.
        ''' </summary>
        Public Function Get報告者() As String
            If Me.報告者番号 = "" Then Return "(全員)"
            For Each c職員 As cデータ_ログイン In mCashManager.mSyokuinJoho
                If c職員.SyokuinCode = Me.報告者番号 Then Return c職員.氏名
            Next
            Return ""
        End Function

        Public ReadOnly Property 印刷用_分類文字列作成() As String
            Get
                Return m_印刷用_分類文字列作成()
            End Get
        End Property

        Private Function m_印刷用_分類文字列作成() As String
            Dim items As System.Collections.ArrayList
            Dim sen As String = ""
            items = New System.Collections.ArrayList
            items = Get分類表示()
            For ii As Integer = 0 To items.Count - 1
                sen &= items(ii).ToString
                If ii <> items.Count - 1 Then sen &= "、"
            Next
            Return sen
        End Function

        ''' <summary>
        ''' The 経過記録 entry, when 経過記録表示 is on, always comes first, and the categories follow in
        ''' array order.
        ''' </summary>
        Private Function Get分類表示() As System.Collections.ArrayList
            Dim list As New System.Collections.ArrayList

            If Me.経過記録表示 = True Then
                Dim _経過記録項目 As String = ""
                _経過記録項目 &= "経過記録"
                If Me.経過記録分類 <> "" Then
                    _経過記録項目 &= "(分類="
                    _経過記録項目 &= Me.経過記録分類
                    _経過記録項目 &= ")"
                Else
                    _経過記録項目 &= "(全て)"
                End If
                list.Add(_経過記録項目)
            End If
            If Me.分類 Is Nothing Then Return list
            For Each c分類 As コントロール情報 In Me.分類
                ' 選択 = 2 means the category is not shown, so it is skipped.
                If c分類.選択 = 2 Then
                    'ただし表示しない場合は、除外
                Else
                    Dim 分類項目 As String = ""
                    分類項目 &= c分類.名称
                    If c分類.選択 = 1 Then
                        分類項目 &= "(メモあり)"
                    End If
                    list.Add(分類項目)
                End If
            Next
            Return list
        End Function
        Public Function get個別分類(ByVal bunrui As String) As String()
            ' Returns {"", "2"} when nothing matches, which reads the same as a category marked 2
            ' (not shown).
            If Me.分類 Is Nothing Then Return New String() {"", "2"}
            For Each c分類 As コントロール情報 In Me.分類
                If c分類.名称 = bunrui Then
                    Return New String() {c分類.名称, c分類.選択.ToString}
                End If
            Next
            Return New String() {"", "2"}
        End Function
    End Class
    Public Class コントロール情報
        Public 名称 As String = ""
        ''' <summary>
        ''' The default of -1 is neither 1 nor 2, so an untouched entry is listed without the memo
        ''' mark.
        ''' </summary>
        Public 選択 As Integer = -1
    End Class
End Class

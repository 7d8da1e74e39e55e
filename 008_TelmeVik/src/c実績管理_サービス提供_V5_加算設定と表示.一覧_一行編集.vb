' Builds the rows, column headings and count totals of a list of add-on and reduction items (加減算)
' across four page modes chosen by Run.PageNo. The heading, count-label and bulk-button arrays are
' index-aligned with the item array returned by f_get加減算_項目List, so column i of every row sits at
' m見出しLabel(i).Left. Display1行分 sends each row to one per-page builder, and s_show件数_合計_列ごと adds
' up the same data for the footer labels. Every count reads a schedule property by reflection,
' using the name the item holds, and counts it when its value is 2 or more.
Partial Public Class c実績管理_サービス提供_V5_加算設定と表示
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' Heading labels, one per item column. Index i here also selects m列件数Label(i) and
    ''' m一括Button(i).
    ''' </summary>
    Private m見出しLabel() As Label
    Private m列件数Label() As Label
    Private m一括Button() As Button
    Private mLbl月別表示用_回数合計 As Label
    ''' <summary>
    ''' One inner array per service type. Each group is identified by the 居宅 and 予防 codes on its
    ''' first element.
    ''' </summary>
    Private m加減算_項目List()() As c加減算_項目

    ''' <summary>
    ''' Each radio button fires this handler, so the one that is being unchecked exits at once. The
    ''' checked one then retitles every bulk button: 一括解除 when its text contains 解除, otherwise 一括設定.
    ''' </summary>
    Private Sub クライアントForm_radio一括設定または解除Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim krdo As System.Windows.Forms.RadioButton = sender
        If krdo.Checked = False Then
            Exit Sub
        End If
        Dim cF As New cFor(Of Button)(m一括Button, cFor(Of Button).en処理順.先頭から)
        For Each ctl As Button In cF
            ctl.Text = IIf(0 < InStr(krdo.Text, "解除"), "一括解除", "一括設定")
        Next
    End Sub

    ''' <summary>
    ''' Returns the first group whose first item matches the code directly as 居宅, or after
    ''' conversion to its 予防 code. Returns Nothing when no group matches.
    ''' </summary>
    Private Function f_get加減算_項目List(ByVal iサービス種類 As Integer) As c加減算_項目()
        For ii As Integer = 0 To UBound(m加減算_項目List)
            If iサービス種類 = m加減算_項目List(ii)(0).サービス種類_居宅 OrElse c請求_基本.Get居宅To予防_サービス種類(iサービス種類) = m加減算_項目List(ii)(0).サービス種類_予防 Then
                Dim ret() As c加減算_項目 = m加減算_項目List(ii)
                ' On page 3, extra items are added to a new list built from the stored array, so
                ' m加減算_項目List itself is not changed. For example, type 13 gets its stored items
                ' plus five more, and type 11 gets one more.
                If Run.PageNo = 3 Then
                    Dim lst As New List(Of c実績管理_サービス提供_V5_加算設定と表示.c加減算_項目)(ret)
                    If ret(0).サービス種類_居宅 = 13 Then
                        lst.Add(New c加減算_項目(13, "緊急時訪問", 3, _
                                                 "対象_加減算_13看護_月1回_緊急時訪問加算", _
                                                 New String() {"1.なし", "2.あり"}, 63))
                        lst.Add(New c加減算_項目(13, "特別管理", 3, _
                                                 "対象_加減算_13看護_月1回_特別管理加算ⅠまたはⅡ", _
                                                 New String() {"1.なし", "2.あり"}, 63))
                        lst.Add(New c加減算_項目(13, "初回加算", 3, _
                                                 "対象_13_初回加算", _
                                                 New String() {"1.なし", "2.あり"}, 63))
                        lst.Add(New c加減算_項目(13, "共同指導", 0, _
                                                 "対象_加減算_13看護_月1回_退院時共同指導加算", _
                                                 New String() {"1.なし", "2.あり"}, 63))
                        lst.Add(New c加減算_項目(13, "連携加算", 3, _
                                                "対象_13_看護・介護職人連携強化加算", _
                                                New String() {"1.なし", "2.あり"}, 63))
                    ElseIf ret(0).サービス種類_居宅 = 11 Then
                        lst.Add(New c加減算_項目(11, "初回加算", 3, _
                                               "対象_11_初回加算", _
                                               New String() {"1.なし", "2.あり"}, 61))
                    End If
                    Return lst.ToArray
                End If
                Return ret
            End If
        Next
        Return Nothing
    End Function
#Region " スケジュール変更 "
    ''' <summary>
    ''' The authenticated composite edition is checked first, so it wins (77) over the small-scale
    ''' edition (73). Only when neither applies is the type read from the form's service-type
    ''' button.
    ''' </summary>
    Private Function f_get選択中_サービス種類() As Integer
        If fc.Is複合型サービス版_認証済み Then
            Return 77
        End If
        If fc.Is小規模多機能版_認証済み Then
            Return 73
        End If
        Return クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類
    End Function

    ''' <summary>
    ''' The order matters here. The count pass reads 表示データリスト, so it must run after the data list
    ''' has been rebuilt and the on-screen list reloaded. IsUpdate is cleared last, because the
    ''' screen now matches the stored schedule.
    ''' </summary>
    Private Sub s_invokeスケジュールTo画面表示()
        Me.Make初期データリスト(Nothing)
        Me.refresh一覧()
        s_show件数_合計_列ごと()
        Me.IsUpdate = False
    End Sub

    ''' <summary>
    ''' Every column is blanked and its count label and bulk button hidden first. Columns beyond the
    ''' selected type's item count therefore stay hidden. A type of 0 leaves the screen in that
    ''' cleared state.
    ''' </summary>
    Private Sub s_show見出し_サービス種類別(ByVal int選択中_サービス種類 As Integer)
        Dim cF見出し As New cFor(Of Label)(m見出しLabel, cFor(Of Label).en処理順.先頭から)
        For Each ctl As Label In cF見出し
            ctl.Text = ""
            m列件数Label(cF見出し._pInt処理中Index).Visible = False
            m列件数Label(cF見出し._pInt処理中Index).Text = ""
            m一括Button(cF見出し._pInt処理中Index).Visible = False
        Next
        If int選択中_サービス種類 = 0 Then
            Exit Sub
        End If
        クライアントForm.My一覧SelectList_加減算設定_MyComboButton1._ClearAll()
        クライアントForm.My一覧SelectList_加減算設定_MyComboButton1._ShowAllButton(False)
        Dim c加減 As New cFor(Of c加減算_項目)(f_get加減算_項目List(int選択中_サービス種類), cFor(Of c加減算_項目).en処理順.先頭から)
        For Each c加減算項目 As c加減算_項目 In c加減
            m見出しLabel(c加減._pInt処理中Index).Text = c加減算項目.見出し列名
            Dim sToolTip As String = ""
            ' On the two day-level pages, a tooltip is set only for items whose property name
            ' contains 短期集中 but not 認知症. All other items get an empty tooltip, which clears any
            ' left over from a previous type.
            If Run.PageNo = c加減算_項目.enPageNo.日別対象者確認 OrElse Run.PageNo = c加減算_項目.enPageNo.利用者別設定_期間入力 Then
                If 0 < InStr(c加減算項目.スケジュール_プロパティ名, "短期集中") Then
                    If 0 = InStr(c加減算項目.スケジュール_プロパティ名, "認知症") Then
                        sToolTip = Me.mConst起算日_メッセージ
                    End If
                End If
            End If
            クライアントForm.ToolTip1.SetToolTip(m見出しLabel(c加減._pInt処理中Index), sToolTip)
            クライアントForm.ToolTip1.SetToolTip(m一括Button(c加減._pInt処理中Index), sToolTip)

            m一括Button(c加減._pInt処理中Index).Visible = True

            クライアントForm.My一覧SelectList_加減算設定_MyComboButton1._InitComboButton(c加減._pInt処理中Index, _
                                                                          c加減算項目.選択値List, "", sToolTip)
            m列件数Label(c加減._pInt処理中Index).Visible = True
        Next
    End Sub

    ''' <summary>
    ''' Counts how many values are 2 or more in each column (int列件数) and in total (i合計). The
    ''' per-schedule pages count each row's single schedule. 日付毎 counts every schedule in a row and
    ''' sums the per-row user counts. 利用者毎 caps 一月 items at one per row and also adds up schedule
    ''' counts.
    ''' </summary>
    Private Sub s_show件数_合計_列ごと()
        Dim i合計 As Integer = 0
        Dim i対象者数 As Integer = 0
        Dim int_回数 As Integer = 0
        Dim str対象 As String = IIf(Run.PageNo = c加減算_項目.enPageNo.日別対象者確認, "対象日件数", "対象月件数")

        ' Sized by the count labels, so an item list longer than the label array would overflow
        ' this index.
        Dim int列件数(m列件数Label.Length - 1) As Integer
        Dim iIDサービス種類 As Integer = f_get選択中_サービス種類()
        If 0 < iIDサービス種類 Then
            For Each リスト行データ As c一覧表示_データクラス In Me.表示データリスト
                If Run.PageNo = c加減算_項目.enPageNo.日別対象者確認 OrElse Run.PageNo = c加減算_項目.enPageNo.利用者別設定_期間入力 Then
                    Dim cスケジュール As c月間DB_データ = リスト行データ.月間スケジュール
                    Dim C加減 As New cFor(Of c加減算_項目)(f_get加減算_項目List(iIDサービス種類), cFor(Of c加減算_項目).en処理順.先頭から)
                    For Each c加減算項目 As c加減算_項目 In C加減
                        Dim piスケジュール_加減算三値 As Reflection.PropertyInfo = cスケジュール.GetType.GetProperty(c加減算項目.スケジュール_プロパティ名)
                        Dim sValue As String = piスケジュール_加減算三値.GetValue(cスケジュール, Nothing)
                        ' Values below 2 are not counted.
                        If 2 <= fc.ToInt(sValue, False) Then
                            i合計 += 1
                            int列件数(C加減._pInt処理中Index) += 1
                        End If
                    Next
                ElseIf Run.PageNo = c加減算_項目.enPageNo.月別表示_日付毎 Then
                    Dim s利用者 As New cSqlString
                    For Each kvp As KeyValuePair(Of String, c月間DB_データ) In リスト行データ.Dic一行分の月間スケジュール
                        Dim c月間スケジュール As c月間DB_データ = kvp.Value
                        Dim C加減 As New cFor(Of c加減算_項目)(f_get加減算_項目List(iIDサービス種類), cFor(Of c加減算_項目).en処理順.先頭から)
                        For Each c加減算項目 As c加減算_項目 In C加減
                            Dim piスケジュール_加減算三値 As Reflection.PropertyInfo = c月間スケジュール.GetType.GetProperty(c加減算項目.スケジュール_プロパティ名)
                            Dim sValue As String = piスケジュール_加減算三値.GetValue(c月間スケジュール, Nothing)
                            If 2 <= fc.ToInt(sValue, False) Then
                                i合計 += 1
                                int列件数(C加減._pInt処理中Index) += 1
                            End If
                        Next
                        s利用者.Add(c月間スケジュール.FK_利用者, True, "'", ",", "")
                    Next
                    ' Sums the number of entries in s利用者 for each date row, so a user listed on
                    ' several dates adds to each of them.
                    i対象者数 += s利用者.List.Length
                ElseIf Run.PageNo = c加減算_項目.enPageNo.月別表示_利用者毎 Then
                    Dim c加減算項目List() As c加減算_項目 = f_get加減算_項目List(iIDサービス種類)
                    Dim int列件数_行(c加減算項目List.Length - 1) As Integer
                    For Each kvp As KeyValuePair(Of String, c月間DB_データ) In リスト行データ.Dic一行分の月間スケジュール
                        Dim c月間スケジュール As c月間DB_データ = kvp.Value
                        Dim C加減 As New cFor(Of c加減算_項目)(c加減算項目List, cFor(Of c加減算_項目).en処理順.先頭から)
                        For Each c加減算項目 As c加減算_項目 In C加減
                            Dim piスケジュール_加減算三値 As Reflection.PropertyInfo = c月間スケジュール.GetType.GetProperty(c加減算項目.スケジュール_プロパティ名)
                            Dim sValue As String = piスケジュール_加減算三値.GetValue(c月間スケジュール, Nothing)
                            If 2 <= fc.ToInt(sValue, False) Then
                                ' An 一月 item counts at most once per user row, however many
                                ' schedules set it. For example, one set on 3 schedules adds 1,
                                ' while any other item type set on 3 schedules adds 3.
                                int列件数_行(C加減._pInt処理中Index) = IIf(c加減算項目.項目タイプ = en加減算_項目タイプ.一月, 1, int列件数_行(C加減._pInt処理中Index) + 1)
                            End If
                        Next
                    Next
                    For ii列 As Integer = 0 To int列件数_行.Length - 1
                        int列件数(ii列) += int列件数_行(ii列)
                        i合計 += int列件数_行(ii列)
                    Next
                    ' Counts all of the row's schedules, whether or not any item is set on them.
                    int_回数 += リスト行データ.Dic一行分の月間スケジュール.Count
                End If
            Next
        End If

        ' Every label is written, including hidden ones, which show 計 0 件.
        Dim cf As New cFor(Of Label)(m列件数Label, cFor(Of Label).en処理順.先頭から)
        For Each lbl As Label In cf
            m列件数Label(cf._pInt処理中Index).Text = "計 " & int列件数(cf._pInt処理中Index) & " 件"
        Next

        ' The user-count or visit-count summary label is updated only on the two monthly pages. On
        ' the other pages it keeps its previous text.
        If Run.PageNo = c加減算_項目.enPageNo.月別表示_日付毎 Then
            Me.mLbl月別表示用_回数合計.Text = "人数計：" & Format(i対象者数, "#,##0") & " 名"
        ElseIf Run.PageNo = c加減算_項目.enPageNo.月別表示_利用者毎 Then
            Me.mLbl月別表示用_回数合計.Text = "回数計：" & Format(int_回数, "#,##0") & " 回"
        End If
        クライアントForm.lbl画面別_対象XX件数.Text = str対象 & " " & Format(i合計, "#,##0") & " 件"
    End Sub

    ''' <summary>
    ''' Rows without cached user data are skipped. Insurance fields are copied only when the card
    ''' valid at the end of the target month has a non-empty HihoNo, so rows without one keep their
    ''' previous values.
    ''' </summary>
    Public Overrides Sub SetData1行分(ByVal id As c一覧表示_データクラス)

        If id.利用者キャッシュデータ Is Nothing Then
            Exit Sub
        End If
        Dim h被保険者証 As cCashHokensyo = id.利用者キャッシュデータ.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(_p対象年月), False, "")
        If "" <> h被保険者証.HihoNo Then
            id.被保険者証データ = h被保険者証
            id.要介護度 = h被保険者証.Yokaigodo
            id.Dis要介護度 = h被保険者証.Yokaigodo
            id.Chk予防 = h被保険者証.IsYobo
        End If
    End Sub

    Private Sub refresh一覧()
        MyBase.Reload画面上のリスト(True)
    End Sub
#End Region


#Region " Reflection(リスト行編集のところ) "
    ''' <summary>
    ''' A user can be added to the list only when the insurance card valid on the form's target date
    ''' has a non-empty HihoNo.
    ''' </summary>
    Public Overrides Function Is利用者_一覧リスト_登録可能(ByVal cr As cCashRiyosya) As Boolean
        Dim ret As Boolean = True
        Dim h被保険者証 As cCashHokensyo = cr.GetHokensyoInf(クライアントForm.date対象年月日._My日付, False, "")
        If "" = h被保険者証.HihoNo Then
            ret = False
        End If
        Return ret
    End Function

    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        s_make一行編集データ(cd, id)
    End Sub

    ''' <summary>
    ''' Page numbers other than these four leave cd as it was passed in.
    ''' </summary>
    Private Sub s_make一行編集データ(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        If Run.PageNo = c加減算_項目.enPageNo.日別対象者確認 Then
            s_make一行編集_日付別設定_全利用者(cd, id)
        ElseIf Run.PageNo = c加減算_項目.enPageNo.利用者別設定_期間入力 Then
            s_make一行編集_利用者別設定_基準年月(cd, id)
        ElseIf Run.PageNo = c加減算_項目.enPageNo.月別表示_日付毎 Then
            s_make一行編集_月別表示_日付毎(cd, id)
        ElseIf Run.PageNo = c加減算_項目.enPageNo.月別表示_利用者毎 Then
            s_make一行編集_月別表示_利用者毎(cd, id)
        End If
    End Sub

    ''' <summary>
    ''' Makes one row per schedule: the name (cut to 13 half-width characters, coloured if the card
    ''' marks 予防), the time at x 92, and the service name at x 170 with リハビリ shortened to リハ.
    ''' </summary>
    Private Sub s_make一行編集_日付別設定_全利用者(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        Dim c利用者 As cCashRiyosya = id.利用者キャッシュデータ
        If c利用者 Is Nothing Then
            Exit Sub
        End If
        ' The card is looked up at the schedule's own start time, not the month end. Its result
        ' decides the name colour below.
        id.被保険者証データ = c利用者.GetHokensyoInf(id.月間スケジュール.サービス開始日時, True, "")
        cd = New c一覧ComboData(False, "", "", id.内部キー_更新キー)
        Dim moji色 As Color = Color.Black
        Dim k被保険者証文字色 As Color = moji色
        If id.被保険者証データ.IsYobo Then
            k被保険者証文字色 = PropIni.Get介護予防_文字色()
        End If
        cd._MyAddItem(fc.s文字関係.Mid_半角文字数指定(c利用者.simei, 13, False), True, k被保険者証文字色, 4)
        cd._MyAddItem(id.表示用_サービス開始_終了時間, True, moji色, 92)
        cd._MyAddItem(Replace(id.月間スケジュール.対象_サービスコード名称, "リハビリ", "リハ"), True, moji色, 170)
    End Sub

    ''' <summary>
    ''' Same layout as the daily page, except the name column is replaced by date and weekday. Here
    ''' the 予防 colour goes on the service name.
    ''' </summary>
    Private Sub s_make一行編集_利用者別設定_基準年月(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)

        Dim c利用者 As cCashRiyosya = id.利用者キャッシュデータ
        If c利用者 Is Nothing Then
            Exit Sub
        End If
        id.被保険者証データ = c利用者.GetHokensyoInf(id.月間スケジュール.サービス開始日時, True, "")
        cd = New c一覧ComboData(False, "", "", id.内部キー_更新キー)
        Dim moji色 As Color = Color.Black
        Dim k被保険者証文字色 As Color = moji色
        If id.被保険者証データ.IsYobo Then
            k被保険者証文字色 = PropIni.Get介護予防_文字色()
        End If

        cd._MyAddItem(fc.d日付関係.和暦MD(id.月間スケジュール.サービス開始日時, False), True, moji色, 4)

        Dim 文字色 As Color = moji色
        Dim str曜日 As String = fc.d日付関係.曜日_カッコつき1文字(id.月間スケジュール.サービス開始日時)
        ' Holidays and Sundays show in dark red and Saturdays in blue. The holiday check comes
        ' first, so a Saturday holiday is red.
        If mCashManager.Holiday.IsHoliday(id.月間スケジュール.サービス開始日時) OrElse 0 < InStr(str曜日, "日") Then
            文字色 = Color.FromArgb(&HC0, &H0, &H0)
        ElseIf 0 < InStr(str曜日, "土") Then
            文字色 = Color.Blue
        End If
        cd._MyAddItem(str曜日, True, 文字色, 54)

        cd._MyAddItem(id.表示用_サービス開始_終了時間, True, moji色, 92)
        cd._MyAddItem(Replace(id.月間スケジュール.対象_サービスコード名称, "リハビリ", "リハ"), True, k被保険者証文字色, 170)
    End Sub
    ''' <summary>
    ''' Makes one row per date from the row's schedule dictionary. The date comes from its first
    ''' entry, and stays the default DateTime when the dictionary is empty.
    ''' </summary>
    Private Sub s_make一行編集_月別表示_日付毎(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        Dim moji色 As Color = Color.Black
        cd = New c一覧ComboData(False, "", "", id.内部キー_更新キー)
        Dim d月 As System.DateTime
        For Each lst行 As KeyValuePair(Of String, c月間DB_データ) In id.Dic一行分の月間スケジュール
            d月 = lst行.Value.サービス開始日時
            Exit For
        Next
        cd._MyAddItem(fc.d日付関係.和暦MD(d月, False), True, moji色, 4)
        Dim str曜日 As String = fc.d日付関係.曜日_カッコつき1文字(d月)
        Dim 文字色 As Color = moji色
        If mCashManager.Holiday.IsHoliday(d月) OrElse 0 < InStr(str曜日, "日") Then
            文字色 = Color.FromArgb(&HC0, &H0, &H0)
        ElseIf 0 < InStr(str曜日, "土") Then
            文字色 = Color.Blue
        End If
        cd._MyAddItem(str曜日, True, 文字色, 54)

        Dim s利用者 As New cSqlString
        For Each lst行 As KeyValuePair(Of String, c月間DB_データ) In id.Dic一行分の月間スケジュール
            s利用者.Add(lst行.Value.FK_利用者, True, "'", ",", "")
        Next
        ' The 名 figure is the number of entries s利用者 holds after adding every schedule's user key.
        cd._MyAddItem(String.Format("{0,4} 名", s利用者.List.Length), True, moji色, 130)
        Dim int総件数 As Integer = 0


        Dim c加減 As New cFor(Of c加減算_項目)(f_get加減算_項目List(f_get選択中_サービス種類()), cFor(Of c加減算_項目).en処理順.先頭から)
        For Each cmei As c加減算_項目 In c加減
            Dim int_件数 As Integer = 0
            For Each lst行 As KeyValuePair(Of String, c月間DB_データ) In id.Dic一行分の月間スケジュール
                Dim c月間スケジュール As c月間DB_データ = lst行.Value
                Dim piスケジュール_加減算三値 As Reflection.PropertyInfo = c月間スケジュール.GetType.GetProperty(cmei.スケジュール_プロパティ名)
                Dim sValue As String = piスケジュール_加減算三値.GetValue(c月間スケジュール, Nothing)
                If 2 <= fc.ToInt(sValue, False) Then
                    int_件数 += 1
                    int総件数 += 1
                End If
            Next
            ' Each item's cell is placed at its heading label's Left, so cells line up under the
            ' headings set by s_show見出し_サービス種類別. A zero count is shown as "---".
            cd._MyAddItem(IIf(int_件数 = 0, "   ---", String.Format("{0,4} 件", int_件数)), True, moji色, m見出しLabel(c加減._pInt処理中Index).Left)
        Next
        cd._MyAddItem(IIf(int総件数 = 0, "   ---", String.Format("{0,4} 件", int総件数)), True, moji色, 210)
    End Sub
    ''' <summary>
    ''' Makes one row per user: the name (cut to 17 half-width characters and coloured from the
    ''' month-end card), the schedule count as 回, then one cell per item and a row total at x 210.
    ''' </summary>
    Private Sub s_make一行編集_月別表示_利用者毎(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        Dim c利用者 As cCashRiyosya = id.利用者キャッシュデータ
        If c利用者 Is Nothing Then
            Exit Sub
        End If
        Dim moji色 As Color = Color.Black

        cd = New c一覧ComboData(False, "", "", id.内部キー_更新キー)
        Dim d月 As DateTime = Nothing
        For Each lst行 As KeyValuePair(Of String, c月間DB_データ) In id.Dic一行分の月間スケジュール
            d月 = lst行.Value.サービス開始日時
            Exit For
        Next
        Dim str利用者名 As String = id.利用者キャッシュデータ.simei

        Dim 文字色 As Color = moji色
        Dim h被保険者証 As cCashHokensyo = id.利用者キャッシュデータ.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(_p対象年月), False, "")
        If h被保険者証.IsYobo Then
            文字色 = PropIni.Get介護予防_文字色()
        End If

        cd._MyAddItem(fc.s文字関係.Mid_半角文字数指定(str利用者名, 17, False), True, 文字色, 4)
        Dim s利用者 As New cSqlString
        For Each lst行 As KeyValuePair(Of String, c月間DB_データ) In id.Dic一行分の月間スケジュール
            s利用者.Add(lst行.Value.FK_利用者, True, "'", ",", "")
        Next
        ' The 回 figure counts every schedule in the row, whether or not any item is set on it.
        cd._MyAddItem(String.Format("{0,4} 回", id.Dic一行分の月間スケジュール.Count), True, moji色, 130)
        Dim int_総計 As Integer = 0

        Dim c加減算項目List() As c加減算_項目 = f_get加減算_項目List(f_get選択中_サービス種類())
        Dim 列件数() As Integer
        ReDim 列件数(c加減算項目List.Length - 1)
        Dim cFor_加算 As New cFor(Of c加減算_項目)(c加減算項目List, cFor(Of c加減算_項目).en処理順.先頭から)
        For Each c加算項目 As c加減算_項目 In cFor_加算
            列件数(cFor_加算._pInt処理中Index) = 0
            For Each lst行 As KeyValuePair(Of String, c月間DB_データ) In id.Dic一行分の月間スケジュール
                Dim c月間スケジュール As c月間DB_データ = lst行.Value
                Dim piスケジュール_加減算三値 As Reflection.PropertyInfo = c月間スケジュール.GetType.GetProperty(c加算項目.スケジュール_プロパティ名)
                Dim sValue As String = piスケジュール_加減算三値.GetValue(c月間スケジュール, Nothing)
                ' As in the footer count, an 一月 item is capped at 1 per row, and the other types
                ' add 1 for each schedule that sets them.
                If 2 <= fc.ToInt(sValue, False) Then
                    列件数(cFor_加算._pInt処理中Index) = IIf(c加算項目.項目タイプ = en加減算_項目タイプ.一月, 1, 列件数(cFor_加算._pInt処理中Index) + 1)
                End If
            Next
            cd._MyAddItem(IIf(列件数(cFor_加算._pInt処理中Index) = 0, "   ---", String.Format("{0,4} 件", 列件数(cFor_加算._pInt処理中Index))), True, _
                          moji色, m見出しLabel(cFor_加算._pInt処理中Index).Left)
        Next
        ' The total is the sum of the capped column counts. For example, an 一月 item set on 4
        ' schedules (1) plus another item set on 2 schedules (2) gives 3, not 6.
        For ii As Integer = 0 To 列件数.Length - 1
            int_総計 += 列件数(ii)
        Next


        cd._MyAddItem(IIf(int_総計 = 0, "   ---", String.Format("{0,4} 件", int_総計)), True, moji色, 210)
    End Sub
#End Region
End Class

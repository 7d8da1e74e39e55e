' Builds the display strings for one user's row in the per-day day-service list: vital signs,
' bathing, functional training, meals, fluid intake, excretion, and the add-on and reduction
' marks. The record properties fetch this user's lists through the f_Find methods, keyed by
' 利用者キャッシュ.PK_Key, and most of them read only the last entry. Several getters also fill a matching
' ツールチップ property as a side effect, so a tooltip is current only after its property has been read.
' The add-on properties take their values from the first schedule that is not Nothing, in the
' order 実績, 予定, 週間, and map the service-type code to the 対象外, 該当 or 非該当 mark. Multi-line cells are
' joined with vbCr.
Partial Public Class c日常業務_サービス提供_通所系日付別設定
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' 通所系DataSet
    ''' </summary>
    Partial Public Class c通所系日付別設定DataSet

        ''' <summary>
        ''' Walks the vital records from the newest backwards via cFor with 最後から and returns the
        ''' first 体温 that is not empty. Numeric text is reformatted to one decimal place, so "36"
        ''' becomes "36.0". Text that does not parse is returned unchanged, and "" is returned when
        ''' no record has a temperature.
        ''' </summary>
        Public ReadOnly Property バイタル記録_体温() As String
            Get
                For Each i伝言 As cデータ_バイタル In New cFor(Of cデータ_バイタル)(Me.f_Findバイタル記録リスト(Me.利用者キャッシュ.PK_Key, , True), cFor(Of cデータ_バイタル).en処理順.最後から)
                    If "" <> i伝言.体温 Then
                        Dim d体温 As Double
                        If Double.TryParse(i伝言.体温, d体温) Then Return String.Format("{0:#0.0}", d体温)
                        Return i伝言.体温
                    End If
                Next
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' Takes the newest record in which either blood-pressure value is filled, and returns high
        ''' and low on two lines. One side may still be empty: a record with only 血圧_高 "130" gives
        ''' "130" &amp; vbCr &amp; "".
        ''' </summary>
        Public ReadOnly Property バイタル記録_血圧() As String
            Get
                For Each i伝言 As cデータ_バイタル In New cFor(Of cデータ_バイタル)(Me.f_Findバイタル記録リスト(Me.利用者キャッシュ.PK_Key, , True), cFor(Of cデータ_バイタル).en処理順.最後から)
                    If "" <> i伝言.血圧_高 OrElse "" <> i伝言.血圧_低 Then
                        Return i伝言.血圧_高 & vbCr & i伝言.血圧_低
                    End If
                Next
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' Same newest-first search as 体温, but the stored pulse text is returned as it stands, with
        ''' no numeric formatting.
        ''' </summary>
        Public ReadOnly Property バイタル記録_脈拍() As String
            Get
                For Each i伝言 As cデータ_バイタル In New cFor(Of cデータ_バイタル)(Me.f_Findバイタル記録リスト(Me.利用者キャッシュ.PK_Key, , True), cFor(Of cデータ_バイタル).en処理順.最後から)
                    If "" <> i伝言.脈拍 Then
                        Return i伝言.脈拍
                    End If
                Next
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' Newest non-empty 酸素 value with "%" appended, so "97" gives "97%"; "" when none exists.
        ''' </summary>
        Public ReadOnly Property バイタル記録_SpO2() As String
            Get
                For Each i伝言 As cデータ_バイタル In New cFor(Of cデータ_バイタル)(Me.f_Findバイタル記録リスト(Me.利用者キャッシュ.PK_Key, , True), cFor(Of cデータ_バイタル).en処理順.最後から)
                    If "" <> i伝言.酸素 Then
                        Return i伝言.酸素 & "%"
                    End If
                Next
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' Sets the tooltip to the full bathing text at a width of 32768, then builds a three-line
        ''' cell from the last bathing record: the method cut to 8 half-width characters, 入浴実施 (or
        ''' 未実施 when it is empty), then 時間帯 or the formatted 入浴時刻. Unlike the print helper, this
        ''' cell never substitutes the memo for the method.
        ''' </summary>
        Public ReadOnly Property 入浴記録() As String
            Get
                Me.ツールチップ_入浴記録 = ""
                ツールチップ_入浴記録 = Me.f_Get入浴記録_印刷用_入浴方法(32768, False)
                ' The default of two vbCr keeps the cell at three empty lines when the user has no
                ' bathing record.
                Dim ret As String = vbCr & vbCr
                Dim lst As List(Of cデータ_入浴記録) = Me.f_Find入浴記録リスト(Me.利用者キャッシュ.PK_Key)
                If 0 < lst.Count Then
                    Dim data As cデータ_入浴記録 = lst.Item(lst.Count - 1)
                    ret = fc.s文字関係.Mid_半角文字数指定(data.入浴方法, 8) & vbCr & CStr(IIf("" = data.入浴実施, "未実施", data.入浴実施)) & vbCr & CStr(IIf("" <> data.時間帯, data.時間帯, fc.d日付関係.時間HM(data.入浴時刻)))
                End If
                Return ret
            End Get
        End Property
        ''' <summary>
        ''' Returns "" when there is no bathing record; otherwise builds three lines from the last
        ''' record: text cut to i文字数 half-width characters (with a trailing ellipsis when
        ''' is文末に三点リーダーあり is set), 実施 or 未実施, then the time.
        ''' </summary>
        Public Function f_Get入浴記録_印刷用_入浴方法(ByVal i文字数 As Integer, Optional ByVal is文末に三点リーダーあり As Boolean = False) As String
            Dim ret As String = ""
            Dim lst As List(Of cデータ_入浴記録) = Me.f_Find入浴記録リスト(Me.利用者キャッシュ.PK_Key)
            If 0 < lst.Count Then
                Dim data As cデータ_入浴記録 = lst.Item(lst.Count - 1)
                ' A non-empty 時間帯 takes priority over the recorded bathing time.
                Dim i時刻 As String = IIf("" <> data.時間帯, data.時間帯, fc.d日付関係.時間HM(data.入浴時刻))
                ' An empty 入浴実施 or any 入浴実施 containing 未実施 qualifies. The memo text up to its first vbCr then
                ' replaces the bathing method.
                If "" = data.入浴実施 OrElse 0 < InStr(data.入浴実施, "未実施") Then
                    ret = fc.s文字関係.Mid_半角文字数指定(fc.s文字関係.Mid_指定文字直前まで(data.メモ, vbCr), i文字数, is文末に三点リーダーあり) & vbCr & "未実施" & vbCr & i時刻
                Else
                    ret = fc.s文字関係.Mid_半角文字数指定(data.入浴方法, i文字数, is文末に三点リーダーあり) & vbCr & "実施" & vbCr & i時刻
                End If
            End If
            Return ret
        End Function

        ''' <summary>
        ''' Returns three lines: a training-add-on status, an outcome line, and a planned-count
        ''' line.
        ''' </summary>
        Public ReadOnly Property 機能訓練記録() As String
            Get
                Dim ret As String = "---"
                Dim s実施報告 As String = ""
                Dim s計画予定 As String = ""

                If 65 = Me.f_Getサービス種類Int OrElse 16 = Me.f_Getサービス種類Int OrElse 66 = Me.f_Getサービス種類Int Then
                    ret = "---"
                Else
                    If Me.実績スケジュール Is Nothing Then
                        ret = "(実績なし)"
                    Else
                        If 1 >= ToInt(Me.実績スケジュール.対象_15_機能訓練) Then
                            ret = "訓練加算なし"
                        Else
                            ret = Mid(Me.実績スケジュール.対象_15_機能訓練, 3)
                            If "あり" = ret Then
                                ret = "訓練加算あり"
                            End If
                        End If
                    End If
                End If

                ' The status and the two count lines are built from the first training record and
                ' the first training plan for this user.
                Dim lst機能訓練記録 As List(Of cデータ_機能訓練記録01_基本) = Me.f_Find機能訓練記録リスト(Me.利用者キャッシュ.PK_Key)
                Dim lst機能訓練計画 As List(Of cデータ_提供サービス計画_機能訓練計画01_基本) = Me.f_Find機能訓練計画書リスト(Me.利用者キャッシュ.PK_Key)

                ' With no training record the status is 訓練計画なし and both count lines stay empty, so
                ' the result is that text followed by two empty lines.
                If 0 = lst機能訓練記録.Count Then
                    ret = "訓練計画なし"
                    s実施報告 = ""
                    s計画予定 = ""
                Else
                    ' Mid from position 3 drops the first two characters of 機能訓練加算を算定.
                    ret = Mid(lst機能訓練記録.Item(0).機能訓練加算を算定, 3)

                    ' Only service codes 15, 72 and 74 keep this text. An empty result shows ---,
                    ' なし or あり gain the 訓練加算 prefix (giving 訓練加算あり), and any other text is shown
                    ' as it is; every other code shows ---.
                    If 15 = Me.f_Getサービス種類Int OrElse 72 = Me.f_Getサービス種類Int OrElse 74 = Me.f_Getサービス種類Int Then
                        If "" = ret Then
                            ret = "---"
                        ElseIf "なし" = ret OrElse "あり" = ret Then
                            ret = "訓練加算" & ret
                        End If
                    Else
                        ret = "---"
                    End If

                    ' Counts the detail rows by 実施状況: 2 counts as carried out, 3 as stopped, and
                    ' any other value is not counted.
                    Dim i実施中止 As Integer = 0
                    Dim i実施 As Integer = 0
                    For Each dt詳細 As cデータ_機能訓練記録02_詳細 In lst機能訓練記録.Item(0)._p詳細02データ_リスト
                        If 2 = ToInt(dt詳細.実施状況) Then
                            i実施 += 1
                        ElseIf 3 = ToInt(dt詳細.実施状況) Then
                            i実施中止 += 1
                        End If
                    Next
                    Dim i件数 As Integer = lst機能訓練記録.Item(0)._p詳細02データ_リスト.Count
                    ' When the first record has an empty 更新キー but has detail rows, the outcome
                    ' line is left blank and only the plan count is shown. In every other case the
                    ' counts are reported: details with states 2, 2, 3 and 1 give "中止:1 実施:2".
                    If "" = lst機能訓練記録.Item(0).更新キー AndAlso 0 < lst機能訓練記録.Item(0)._p詳細02データ_リスト.Count Then
                        If 1 <= lst機能訓練計画.Count Then
                            ' The planned count is the number of detail rows in the first plan,
                            ' for example "予定:3"; it stays empty when there is no plan.
                            s計画予定 = String.Format("予定:{0}", lst機能訓練計画.Item(0).mListデータ_詳細.Count)
                        End If
                        s実施報告 = ""
                    Else
                        If 1 <= lst機能訓練計画.Count Then
                            s計画予定 = String.Format("予定:{0}", lst機能訓練計画.Item(0).mListデータ_詳細.Count)
                        End If
                        s実施報告 = String.Format("中止:{0} 実施:{1}", i実施中止, i実施)
                    End If
                End If

                ' Example result: "訓練加算あり" & vbCr & "中止:1 実施:2" & vbCr & "予定:3".
                Return ret & vbCr & s実施報告 & vbCr & s計画予定

            End Get
        End Property

        Public ReadOnly Property 食事摂取記録_朝食() As String
            Get
                Return Me.f_edit食事_主食など("朝食")
            End Get
        End Property
        Public ReadOnly Property 食事摂取記録_amおやつ() As String
            Get
                Return Me.f_edit食事_おやつ("amおやつ")
            End Get
        End Property
        Public ReadOnly Property 食事摂取記録_昼食() As String
            Get
                Return Me.f_edit食事_主食など("昼食")
            End Get
        End Property
        Public ReadOnly Property 食事摂取記録_pmおやつ() As String
            Get
                Return Me.f_edit食事_おやつ("pmおやつ")
            End Get
        End Property
        Public ReadOnly Property 食事摂取記録_夕食() As String
            Get
                Return Me.f_edit食事_主食など("夕食")
            End Get
        End Property

        ''' <summary>
        ''' おやつに関するデータをリストする（主にお便りノート用に作成）
        ''' </summary>
        ''' <returns>「〇％ 〇％」の形式で返す</returns>
        Public Function f_食事摂取記録_おやつ_Forお便りノート() As String
            ' Fetches every record in the おやつ category. A record whose 食事摂取_区分 starts with "am"
            ' fills the morning part and every other record fills the afternoon part; a later
            ' record overwrites an earlier one for the same half.
            Dim lst食事摂取 As List(Of cデータ_食事摂取) = Me.f_Find食事摂取記録リスト(Me.利用者キャッシュ.PK_Key, "おやつ")

            If 0 = lst食事摂取.Count Then
                Return ""
            Else
                Dim str1 As String = ""
                Dim str2 As String = ""
                For i As Integer = 0 To lst食事摂取.Count - 1
                    If "am" = Mid(lst食事摂取.Item(i).食事摂取_区分, 1, 2) Then
                        str1 = "午前：" & lst食事摂取.Item(i).おやつ_おやつ & "%"
                    Else
                        str2 = "午後：" & lst食事摂取.Item(i).おやつ_おやつ & "%"
                    End If
                Next
                ' The separating space is added only when both halves are present, giving "午前：80%
                ' 午後：100%"; with one half the text carries no leading space.
                If "" <> str1 AndAlso "" <> str2 Then
                    str2 = " " & str2
                End If
                Dim iCount As Integer = lst食事摂取.Count
                Dim i水分量 As Integer = 0
                ' The drink total on the second line sums おやつ_飲み物 across all snack records via
                ' ToInt, so 150 and 100 give "おやつ水分：250ml".
                For Each dt As cデータ_食事摂取 In lst食事摂取
                    i水分量 += ToInt(dt.おやつ_飲み物)
                Next
                Return str1 & str2 & vbCr & "おやつ水分：" & i水分量 & "ml"
            End If

        End Function
        ''' <summary>
        ''' The tooltip is rebuilt on every read and stays empty when there are no fluid records.
        ''' Each record adds one line made of its time, the amount padded to 3 half-width digits
        ''' with "ml", and the content.
        ''' </summary>
        Public ReadOnly Property 食事摂取記録_水分() As String
            Get
                Me.ツールチップ_食事摂取記録_水分 = ""
                Dim lst食事摂取 As List(Of cデータ_食事摂取) = Me.f_Find食事摂取記録リスト(Me.利用者キャッシュ.PK_Key, "水分")
                If 0 = lst食事摂取.Count Then
                    Return ""
                Else
                    Dim iCount As Integer = lst食事摂取.Count
                    Dim i水分量 As Integer = 0
                    For Each dt As cデータ_食事摂取 In lst食事摂取
                        i水分量 += ToInt(dt.その他水分摂取_水分)
                        If "" <> Me.ツールチップ_食事摂取記録_水分 Then Me.ツールチップ_食事摂取記録_水分 &= vbCr
                        Me.ツールチップ_食事摂取記録_水分 &= "" & fc.d日付関係.時間HM(dt.その他水分摂取_時刻) & " " & fc.s文字関係.To文字列_半角文字数桁固定(dt.その他水分摂取_水分, 3) & "ml " & dt.その他水分摂取_内容
                    Next
                    ' The cell shows the record count and the summed volume on two lines, so
                    ' records of 150 and 200 give "2回" & vbCr & "350ml".
                    Return iCount & "回" & vbCr & i水分量 & "ml"
                End If

            End Get
        End Property

        ''' <summary>
        ''' Formats the last record of the given meal category as four lines: staple, side dish,
        ''' soup and tea. Each stored value is looked up in its combo list by 内部キー, and the first
        ''' display text of the match is shown. A value with no match is shown raw, and only the
        ''' soup and tea fallbacks get "ml" appended.
        ''' </summary>
        Private Function f_edit食事_主食など(ByVal i食事区分 As String) As String
            Dim lst食事摂取 As List(Of cデータ_食事摂取) = Me.f_Find食事摂取記録リスト(Me.利用者キャッシュ.PK_Key, i食事区分)

            If 0 = lst食事摂取.Count Then
                Return ""
            Else
                Dim data As cデータ_食事摂取 = lst食事摂取.Item(lst食事摂取.Count - 1)
                ' b is reset before every lookup, so a match in one combo list cannot suppress the
                ' raw-value fallback of the next.
                Dim b As Boolean = False
                Dim s As String = ""
                b = False
                For Each dt As cComboData In cデータ_食事摂取.ComboData_食事_主食
                    If dt.内部キー = data.食事_主食 Then
                        s &= "主食 " & dt.表示テキスト情報(0).表示テキスト
                        b = True
                        Exit For
                    End If
                Next
                If False = b Then s &= "主食 " & data.食事_主食

                s &= vbCr
                b = False
                For Each dt As cComboData In cデータ_食事摂取.ComboData_食事_副食
                    If dt.内部キー = data.食事_副食 Then
                        s &= "副食 " & dt.表示テキスト情報(0).表示テキスト
                        b = True
                        Exit For
                    End If
                Next
                If False = b Then s &= "副食 " & data.食事_副食
                s &= vbCr
                b = False
                For Each dt As cComboData In cデータ_食事摂取.ComboData_食事_汁物
                    If dt.内部キー = data.食事_汁物 Then
                        s &= "汁物 " & dt.表示テキスト情報(0).表示テキスト
                        b = True
                        Exit For
                    End If
                Next
                If False = b Then s &= "汁物 " & data.食事_汁物 & "ml"

                s &= vbCr
                b = False
                For Each dt As cComboData In cデータ_食事摂取.ComboData_食事_お茶類
                    If dt.内部キー = data.食事_お茶類 Then
                        s &= "お茶類 " & dt.表示テキスト情報(0).表示テキスト
                        b = True
                        Exit For
                    End If
                Next
                If False = b Then s &= "お茶類 " & data.食事_お茶類 & "ml"

                Return s
            End If
        End Function

        ''' <summary>
        ''' Snack version of the same lookup, producing two lines: the snack name, then the drink.
        ''' "ml" is appended only when the drink value has no combo match.
        ''' </summary>
        Private Function f_edit食事_おやつ(ByVal i食事区分 As String) As String
            Dim lst食事摂取 As List(Of cデータ_食事摂取) = Me.f_Find食事摂取記録リスト(Me.利用者キャッシュ.PK_Key, i食事区分)

            If 0 = lst食事摂取.Count Then
                Return ""
            Else
                Dim data As cデータ_食事摂取 = lst食事摂取.Item(lst食事摂取.Count - 1)
                Dim b As Boolean = False
                Dim s As String = ""
                b = False
                For Each dt As cComboData In cデータ_食事摂取.ComboData_おやつ_おやつ
                    If dt.内部キー = data.おやつ_おやつ Then
                        b = True
                        s &= "おやつ " & dt.表示テキスト情報(0).表示テキスト
                        Exit For
                    End If
                Next
                If False = b Then s &= "おやつ " & data.おやつ_おやつ

                s &= vbCr
                b = False
                For Each dt As cComboData In cデータ_食事摂取.ComboData_おやつ_飲み物
                    If dt.内部キー = data.おやつ_飲み物 Then
                        s &= "飲み物 " & dt.表示テキスト情報(0).表示テキスト
                        b = True
                        Exit For
                    End If
                Next
                If False = b Then s &= "飲み物 " & data.おやつ_飲み物 & "ml"


                Return s
            End If
        End Function

        ''' <summary>
        ''' Counts urination and defecation events across all excretion records and writes one
        ''' tooltip line per record. A record with neither event but a non-empty 失禁 counts as a
        ''' urination. For example, a record with 排尿量 "多" and a second record with only 失禁 filled
        ''' give "2・0 回".
        ''' </summary>
        Public ReadOnly Property 排泄記録_尿__便() As String
            Get
                Me.ツールチップ_排泄記録_尿__便 = ""
                Dim lst排泄管理 As List(Of cデータ_排泄管理) = Me.f_find排泄記録リスト(Me.利用者キャッシュ.PK_Key)
                If 0 = lst排泄管理.Count Then
                    Return ""
                Else
                    Dim iCout_排尿 As Integer = 0
                    Dim iCout_排便 As Integer = 0
                    For Each dt As cデータ_排泄管理 In lst排泄管理
                        Dim s排尿回数 As String = dt.排尿量
                        Dim b_排尿あり As Boolean = is排泄記録_あり_なし(dt.排尿量)
                        If b_排尿あり Then iCout_排尿 += 1
                        Dim b_排便あり As Boolean = is排泄記録_あり_なし(dt.排便量)
                        If b_排便あり Then iCout_排便 += 1
                        If b_排尿あり OrElse b_排便あり Then
                        Else
                            If "" <> dt.失禁 Then
                                b_排尿あり = True
                                iCout_排尿 += 1
                            End If
                        End If

                        If "" <> Me.ツールチップ_排泄記録_尿__便 Then Me.ツールチップ_排泄記録_尿__便 &= vbCr
                        Dim str_尿 As String = " なし "
                        If b_排尿あり Then
                            ' When urination was counted only through 失禁, 排尿量 is empty, so the
                            ' tooltip shows 失禁のみ in place of an amount; the form is padded to 10
                            ' half-width characters.
                            str_尿 = "" & CStr(IIf("" = dt.排尿量, "失禁のみ", dt.排尿量)) & " " & fc.s文字関係.To文字列_半角文字数桁固定(dt.排尿形態, 10)
                        End If
                        Dim str_便 As String = " なし "
                        If b_排便あり Then
                            str_便 = "" & dt.排便量 & " " & fc.s文字関係.To文字列_半角文字数桁固定(dt.排便形態, 10)
                        End If
                        Me.ツールチップ_排泄記録_尿__便 &= "" & fc.d日付関係.時間HM(dt.記録日時) & " 【排尿】" & str_尿 & " 【排便】" & str_便 & " " & dt.排泄用具
                    Next

                    Return iCout_排尿 & "・" & iCout_排便 & " 回"
                End If
            End Get
        End Property
        ''' <summary>
        ''' Treats an amount as absent when it is empty, ×, なし or ナシ, or when its first character is
        ''' 無, or is - or 0 after StrConv Narrow. The narrowing means full-width － and ０ also count
        ''' as absent. Any other text counts as present, so "05" is absent while "1回" and "少" are
        ''' present.
        ''' </summary>
        Private Function is排泄記録_あり_なし(ByVal i記録_あり_なし As String) As Boolean
            Select Case i記録_あり_なし
                Case "", "×", "なし", "ナシ"
                    Return False
            End Select
            If "無" = Mid(i記録_あり_なし, 1, 1) Then Return False
            If "-" = StrConv(Mid(i記録_あり_なし, 1, 1), VbStrConv.Narrow) Then Return False
            If "0" = StrConv(Mid(i記録_あり_なし, 1, 1), VbStrConv.Narrow) Then Return False
            Return True
        End Function

        ''' <summary>
        ''' Reads the service code and the reduction flag from the first schedule that exists: 実績,
        ''' then 予定, then 週間. With no schedule the code stays 0 and the flag stays False, which
        ''' yields the 非該当 mark. Code 99 always gives 対象外. A reduction is shown with the literal
        ''' "●", not with 加減算マーク_該当.
        ''' </summary>
        Public ReadOnly Property 加減算_送迎減算() As String
            Get
                Dim iサービス種類date As Integer = 0
                Dim b減算 As Boolean = False

                If Me.実績スケジュール IsNot Nothing Then
                    iサービス種類date = Me.実績スケジュール.Intサービス種類
                    b減算 = Me.実績スケジュール.Is通所_送迎減算
                ElseIf Me.予定スケジュール IsNot Nothing Then
                    iサービス種類date = Me.予定スケジュール.Intサービス種類
                    b減算 = Me.予定スケジュール.Is通所_送迎減算
                ElseIf Me.週間スケジュール IsNot Nothing Then
                    iサービス種類date = Me.週間スケジュール.Intサービス種類
                    b減算 = Me.週間スケジュール.Is通所_送迎減算
                End If


                If 99 = iサービス種類date Then
                    Return Me.加減算マーク_対象外
                End If


                Return IIf(b減算, "●", Me.加減算マーク_非該当)
            End Get
        End Property

        ''' <summary>
        ''' The bathing add-on counts only when 対象_通所_入浴 converts to 2. Service codes 99, 65 and 66
        ''' give 対象外.
        ''' </summary>
        Public ReadOnly Property 加減算_入浴加算() As String
            Get
                Dim iサービス種類date As Integer = 0
                Dim b入浴 As Boolean = False

                If Me.実績スケジュール IsNot Nothing Then
                    iサービス種類date = Me.実績スケジュール.Intサービス種類
                    b入浴 = 2 = ToInt(Me.実績スケジュール.対象_通所_入浴)
                ElseIf Me.予定スケジュール IsNot Nothing Then
                    iサービス種類date = Me.予定スケジュール.Intサービス種類
                    b入浴 = 2 = ToInt(Me.予定スケジュール.対象_通所_入浴)
                ElseIf Me.週間スケジュール IsNot Nothing Then
                    iサービス種類date = Me.週間スケジュール.Intサービス種類
                    b入浴 = 2 = ToInt(Me.週間スケジュール.対象_通所_入浴)
                End If


                If 99 = iサービス種類date Then
                    Return Me.加減算マーク_対象外
                End If
                If 65 = iサービス種類date OrElse 66 = iサービス種類date Then
                    Return Me.加減算マーク_対象外
                End If


                Return IIf(b入浴, Me.加減算マーク_該当, Me.加減算マーク_非該当)
            End Get
        End Property
        ''' <summary>
        ''' Codes 99, 65, 66 and 16 give 対象外. A value converting to 1 or less gives 非該当; otherwise
        ''' the text from its third character on is returned directly in place of a mark.
        ''' </summary>
        Public ReadOnly Property 加減算_機能訓練() As String
            Get
                Dim iサービス種類date As Integer = 0
                Dim s機能訓練 As String = ""

                If Me.実績スケジュール IsNot Nothing Then
                    iサービス種類date = Me.実績スケジュール.Intサービス種類
                    s機能訓練 = Me.実績スケジュール.対象_15_機能訓練
                ElseIf Me.予定スケジュール IsNot Nothing Then
                    iサービス種類date = Me.予定スケジュール.Intサービス種類
                    s機能訓練 = Me.予定スケジュール.対象_15_機能訓練
                ElseIf Me.週間スケジュール IsNot Nothing Then
                    iサービス種類date = Me.週間スケジュール.Intサービス種類
                    s機能訓練 = Me.週間スケジュール.対象_15_機能訓練
                End If

                If 99 = iサービス種類date Then
                    Return Me.加減算マーク_対象外
                End If
                If 65 = iサービス種類date OrElse 66 = iサービス種類date OrElse 16 = iサービス種類date Then
                    Return Me.加減算マーク_対象外
                End If


                Return IIf(1 >= ToInt(s機能訓練), Me.加減算マーク_非該当, Mid(s機能訓練, 3))
            End Get
        End Property
        ''' <summary>
        ''' Only codes 65 and 66 evaluate the group-activity flag, which counts only when its value
        ''' converts to 2. Every other code gives 対象外, including 0 when no schedule exists; this
        ''' differs from the properties that fall back to 非該当.
        ''' </summary>
        Public ReadOnly Property 加減算_グループ活動() As String
            Get
                Dim iサービス種類date As Integer = 0
                Dim b活動 As Boolean = False

                If Me.実績スケジュール IsNot Nothing Then
                    iサービス種類date = Me.実績スケジュール.Intサービス種類
                    b活動 = 2 = ToInt(Me.実績スケジュール.対象_65_生活機能向上グループ活動加算)
                ElseIf Me.予定スケジュール IsNot Nothing Then
                    iサービス種類date = Me.予定スケジュール.Intサービス種類
                    b活動 = 2 = ToInt(Me.予定スケジュール.対象_65_生活機能向上グループ活動加算)
                ElseIf Me.週間スケジュール IsNot Nothing Then
                    iサービス種類date = Me.週間スケジュール.Intサービス種類
                    b活動 = 2 = ToInt(Me.週間スケジュール.対象_65_生活機能向上グループ活動加算)
                End If

                If 99 = iサービス種類date Then
                    Return Me.加減算マーク_対象外
                End If

                If 65 = iサービス種類date OrElse 66 = iサービス種類date Then
                    Return IIf(b活動, Me.加減算マーク_該当, Me.加減算マーク_非該当)
                End If

                Return Me.加減算マーク_対象外

            End Get
        End Property
        ''' <summary>
        ''' Only code 99 is excluded; for every other code, and when no schedule exists, the mark
        ''' depends solely on whether the value converts to 2.
        ''' </summary>
        Public ReadOnly Property 加減算_栄養改善() As String
            Get
                Dim iサービス種類date As Integer = 0
                Dim b改善 As Boolean = False

                If Me.実績スケジュール IsNot Nothing Then
                    iサービス種類date = Me.実績スケジュール.Intサービス種類
                    b改善 = 2 = ToInt(Me.実績スケジュール.対象_通所_栄養改善サービス)
                ElseIf Me.予定スケジュール IsNot Nothing Then
                    iサービス種類date = Me.予定スケジュール.Intサービス種類
                    b改善 = 2 = ToInt(Me.予定スケジュール.対象_通所_栄養改善サービス)
                ElseIf Me.週間スケジュール IsNot Nothing Then
                    iサービス種類date = Me.週間スケジュール.Intサービス種類
                    b改善 = 2 = ToInt(Me.週間スケジュール.対象_通所_栄養改善サービス)
                End If

                If 99 = iサービス種類date Then
                    Return Me.加減算マーク_対象外
                End If

                Return IIf(b改善, Me.加減算マーク_該当, Me.加減算マーク_非該当)

            End Get
        End Property
        ''' <summary>
        ''' Same rule as 栄養改善: 99 gives 対象外, and otherwise a value of 2 gives 該当 and anything else
        ''' gives 非該当.
        ''' </summary>
        Public ReadOnly Property 加減算_口腔機能() As String
            Get
                Dim iサービス種類date As Integer = 0
                Dim b機能 As Boolean = False

                If Me.実績スケジュール IsNot Nothing Then
                    iサービス種類date = Me.実績スケジュール.Intサービス種類
                    b機能 = 2 = ToInt(Me.実績スケジュール.対象_通所_口腔機能向上)
                ElseIf Me.予定スケジュール IsNot Nothing Then
                    iサービス種類date = Me.予定スケジュール.Intサービス種類
                    b機能 = 2 = ToInt(Me.予定スケジュール.対象_通所_口腔機能向上)
                ElseIf Me.週間スケジュール IsNot Nothing Then
                    iサービス種類date = Me.週間スケジュール.Intサービス種類
                    b機能 = 2 = ToInt(Me.週間スケジュール.対象_通所_口腔機能向上)
                End If

                If 99 = iサービス種類date Then
                    Return Me.加減算マーク_対象外
                End If

                Return IIf(b機能, Me.加減算マーク_該当, Me.加減算マーク_非該当)

            End Get
        End Property

        ''' <summary>
        ''' Like グループ活動, the flag is evaluated only for codes 65 and 66, and all other codes give
        ''' 対象外.
        ''' </summary>
        Public ReadOnly Property 加減算_運動器機能() As String
            Get
                Dim iサービス種類date As Integer = 0
                Dim b機能 As Boolean = False

                If Me.実績スケジュール IsNot Nothing Then
                    iサービス種類date = Me.実績スケジュール.Intサービス種類
                    b機能 = 2 = ToInt(Me.実績スケジュール.対象_6X_運動器機能)
                ElseIf Me.予定スケジュール IsNot Nothing Then
                    iサービス種類date = Me.予定スケジュール.Intサービス種類
                    b機能 = 2 = ToInt(Me.予定スケジュール.対象_6X_運動器機能)
                ElseIf Me.週間スケジュール IsNot Nothing Then
                    iサービス種類date = Me.週間スケジュール.Intサービス種類
                    b機能 = 2 = ToInt(Me.週間スケジュール.対象_6X_運動器機能)
                End If

                If 99 = iサービス種類date Then
                    Return Me.加減算マーク_対象外
                End If

                If 65 = iサービス種類date OrElse 66 = iサービス種類date Then
                    Return IIf(b機能, Me.加減算マーク_該当, Me.加減算マーク_非該当)
                End If

                Return Me.加減算マーク_対象外

            End Get
        End Property
        ''' <summary>
        ''' For codes 65 and 66 the stored value is used as an index into a six-entry table: 0 and 1
        ''' give 非該当, 2 gives Ⅰ１, 3 gives Ⅰ２, 4 gives Ⅰ３ and 5 gives Ⅱ. A value of "3" therefore
        ''' shows Ⅰ２. Other codes give 対象外.
        ''' </summary>
        Public ReadOnly Property 加減算_複数サービス() As String
            Get
                Dim iサービス種類date As Integer = 0
                Dim s複数 As String = ""

                If Me.実績スケジュール IsNot Nothing Then
                    iサービス種類date = Me.実績スケジュール.Intサービス種類
                    s複数 = Me.実績スケジュール.対象_6X_選択的サービス複数実施加算
                ElseIf Me.予定スケジュール IsNot Nothing Then
                    iサービス種類date = Me.予定スケジュール.Intサービス種類
                    s複数 = Me.予定スケジュール.対象_6X_選択的サービス複数実施加算
                ElseIf Me.週間スケジュール IsNot Nothing Then
                    iサービス種類date = Me.週間スケジュール.Intサービス種類
                    s複数 = Me.週間スケジュール.対象_6X_選択的サービス複数実施加算
                End If

                If 99 = iサービス種類date Then
                    Return Me.加減算マーク_対象外
                End If

                If 65 = iサービス種類date OrElse 66 = iサービス種類date Then
                    Dim str(5) As String
                    str(0) = Me.加減算マーク_非該当
                    str(1) = Me.加減算マーク_非該当
                    str(2) = "Ⅰ１"
                    str(3) = "Ⅰ２"
                    str(4) = "Ⅰ３"
                    str(5) = "Ⅱ"
                    Return str(ToInt(s複数))
                End If

                Return Me.加減算マーク_対象外

            End Get
        End Property

        ''' <summary>
        ''' Only code 99 gives 対象外; otherwise the young-onset dementia add-on is marked 該当 when its
        ''' value converts to 2.
        ''' </summary>
        Public ReadOnly Property 加減算_若年性認知症() As String
            Get
                Dim iサービス種類date As Integer = 0
                Dim b若年 As Boolean = False

                If Me.実績スケジュール IsNot Nothing Then
                    iサービス種類date = Me.実績スケジュール.Intサービス種類
                    b若年 = 2 = ToInt(Me.実績スケジュール.対象_XX_若年性認知症利用者受入加算)
                ElseIf Me.予定スケジュール IsNot Nothing Then
                    iサービス種類date = Me.予定スケジュール.Intサービス種類
                    b若年 = 2 = ToInt(Me.予定スケジュール.対象_XX_若年性認知症利用者受入加算)
                ElseIf Me.週間スケジュール IsNot Nothing Then
                    iサービス種類date = Me.週間スケジュール.Intサービス種類
                    b若年 = 2 = ToInt(Me.週間スケジュール.対象_XX_若年性認知症利用者受入加算)
                End If

                If 99 = iサービス種類date Then
                    Return Me.加減算マーク_対象外
                End If

                Return IIf(b若年, Me.加減算マーク_該当, Me.加減算マーク_非該当)

            End Get
        End Property

    End Class 'c通所系日付別設定DataSet

End Class

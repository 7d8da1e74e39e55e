    ''' <summary>
''' 前月から当月へスケジュールを複写する場合　必要な「もの」の精算処理
''' </summary>
Public Class c医療_前月からのスケジュール複写Manager
    ''' <summary>
    ''' These flags are set by check前月の医療スケジュールの存在 and read by create医療_前月から複写可能のスケジュール, so the
    ''' check must run first on the same instance.
    ''' </summary>
    Public mIs前月週間あり_医療 As Boolean = False                  '前月に週間スケジュールあり =true 無ければfalse  
    Public mIs前月月単位_医療 As Boolean = False                  '前月に月単位スケジュールあり =true 無ければfalse  
    Public mIs前月情報提供療養費_医療 As Boolean = False       '前月に月単位の情報提供療養費のスケジュールあり
    Public mIs月単位_実績 As Boolean = False                           '月単位情報スケジュールあり =true 無ければfalse  
    ''' <summary>
    ''' The check fills these keys. create uses the plan key to find the previous weekly rows, and
    ''' uses whichever key matches the chosen table to find the monthly row.
    ''' </summary>
    Private m前月の医療の実績メインキー As String = ""            '前月のメインキー =無ければ空の文字列
    Private m前月の医療の予定メインキー As String = ""            '前月のメインキー =無ければ空の文字列
    Private m医療_情報提供療養費_更新キー As String = ""           '前月の更新キー=無ければ空の文字列
    ''' <summary>
    ''' Records whether the information-provision key came from the actual table or the plan table,
    ''' so create reads that row back from the same table.
    ''' </summary>
    Private m医療_予定または実績 As en.プランまたは実績 = en.プランまたは実績.プラン
    ''' <summary>
    ''' Set by create and read by the message method, so the message can appear only after create
    ''' has run.
    ''' </summary>
    Private 対象年月_YYYYMM As Integer
    Private mIs医療_更新あり As Boolean = False
    Public ReadOnly Property Is医療_更新あり() As Boolean
        Get
            Return mIs医療_更新あり
        End Get
    End Property
    ''' <summary>
    ''' 前月の医療スケジュールの存在の有無を確認する
    ''' </summary>
    Public Sub check前月の医療スケジュールの存在(ByVal prevMonthData As c請求_月単位情報, ByRef adoobj As cAdo, ByVal m請求計算情報_医療 As c医療_請求_利用者情報, ByVal argCashRiyoysa As cCashRiyosya)
        ' Leaves all flags False, so create copies nothing, when prevMonthData is Nothing, or when
        ' Is医療保険証が存在_一日以上 is False and the billing month has no public-expense entries.
        If prevMonthData Is Nothing Then
            Return
        Else
            If m請求計算情報_医療.Is医療保険証が存在_一日以上 = False And argCashRiyoysa.Get医療公費_n件分リスト(m請求計算情報_医療.請求年月_月初, m請求計算情報_医療.請求年月_月末).Count = 0 Then
                Return
            End If
        End If

        If "" = prevMonthData.PK_XXメイン Then                      '前月メインキー無し=前月入力データ無し
        Else
            '-------２　上記スケジュールの対象年月の前月を指定しての　医療　データ取得---------------------------------------------------------------
            If m請求計算情報_医療.Is医療保険証が存在_一ヶ月間 = True Then                              '前月メインキー存在=前月入力データあり　医療保険証ある
                ' Only existence matters here: any weekly row under the previous main key sets the
                ' flag and the plan key. This branch depends on Is医療保険証が存在_一ヶ月間, a different flag
                ' from the one checked above.
                For Each d月内スケジュール As cAdo In New SelectAll(c医療_週間DB_データ._TBL名, String.Format("[FK_メイン] = '{0}'", Replace(prevMonthData.PK_XXメイン, "'", "''")), , adoobj)
                    mIs前月週間あり_医療 = True
                    m前月の医療の予定メインキー = prevMonthData.PK_XXメイン
                Next
            Else
                mIs前月週間あり_医療 = False
            End If
        End If
        '-------３　上記スケジュールの対象年月の前月を指定しての　医療　データ取得---------------------------------------------------------------
        For Each d月単位スケジュール As cAdo In New SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), String.Format("[FK_利用者] = '{0}' And [対象年月] = '{1}'", Replace(prevMonthData.FK_利用者, "'", "''"), d日付関係.西暦YM_Int(prevMonthData.XX_対象年月_Date)), , adoobj)
            Dim w医療_月単位情報予定_prev As New c医療_請求_月単位情報()
            w医療_月単位情報予定_prev.LoadData_Ado(d月単位スケジュール)
            If w医療_月単位情報予定_prev._Isデータ入力あり Then
                m前月の医療の実績メインキー = w医療_月単位情報予定_prev.FK_メイン
                mIs前月月単位_医療 = True
            End If
            Exit For
        Next
        ' Set True unconditionally and cleared only by the plan loop below, when the actual row
        ' had no data but the plan row has. For example, an empty actual row and a filled plan row
        ' give 前月月単位 True and 月単位_実績 False, so create reads the plan table.
        mIs月単位_実績 = True

        ' Rows in state 試算 are skipped, and a matching plan row overwrites the plan key even if
        ' the weekly lookup already set it.
        For Each d月単位スケジュール As cAdo In New SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.プラン), String.Format("[FK_利用者] = '{0}' And [対象年月] = '{1}' And [状態] <> '試算'", Replace(prevMonthData.FK_利用者, "'", "''"), d日付関係.西暦YM_Int(prevMonthData.XX_対象年月_Date)), , adoobj)
            Dim w医療_月単位情報予定_prev As New c医療_請求_月単位情報()
            w医療_月単位情報予定_prev.LoadData_Ado(d月単位スケジュール)
            If w医療_月単位情報予定_prev._Isデータ入力あり Then
                m前月の医療の予定メインキー = w医療_月単位情報予定_prev.FK_メイン
                If mIs前月月単位_医療 = False Then
                    mIs前月月単位_医療 = True
                    mIs月単位_実績 = False
                End If
            End If
            Exit For
        Next
        If "" = prevMonthData.PK_XXメイン Then
        Else
            ' Looks for the previous information-provision row in the actual table first, falling
            ' back to prevMonthData's main key when no actual key was found.
            Dim w前月の医療メインキー As String = Me.m前月の医療の実績メインキー
            '-------４　上記医療スケジュールの対象年月の前月を指定しての　医療　情報提供療養費　更新キー　取得---------------------------------------------------------------
            If "" = w前月の医療メインキー Then w前月の医療メインキー = prevMonthData.PK_XXメイン                               '前月メインキー無し=前月入力データ無し
            For Each d医療指示 As cAdo In New SelectAll(c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), String.Format("[FK_メイン] = '{0}'", Replace(w前月の医療メインキー, "'", "''")), , adoobj)
                ' In the actual table the row is recognised by 療養費区分 converting to 8, whereas the
                ' plan-table search below matches the text 情報提供療養費 instead.
                If 8 = fc.ToInt(d医療指示.GetString("療養費区分"), False) Then
                    m医療_情報提供療養費_更新キー = d医療指示.GetString("更新キー")
                    mIs前月情報提供療養費_医療 = True
                    m医療_予定または実績 = en.プランまたは実績.実績
                    Exit For
                End If
            Next
            If mIs前月情報提供療養費_医療 = False Then
                w前月の医療メインキー = Me.m前月の医療の予定メインキー
                If "" = w前月の医療メインキー Then w前月の医療メインキー = prevMonthData.PK_XXメイン
                For Each d医療指示 As cAdo In New SelectAll(c医療_月間DB_データ._TBL名(en.プランまたは実績.プラン), String.Format("[FK_メイン] = '{0}'", Replace(w前月の医療メインキー, "'", "''")), , adoobj)
                    If 0 < InStr(d医療指示.GetString("療養費区分"), "情報提供療養費") Then
                        m医療_情報提供療養費_更新キー = d医療指示.GetString("更新キー")
                        mIs前月情報提供療養費_医療 = True
                        m医療_予定または実績 = en.プランまたは実績.プラン
                        Exit For
                    End If
                Next
            End If
        End If

    End Sub
    ''' <summary>
    ''' 前月から複写可能なスケジュールを次月状態設定したデータをadoobjに追加する
    ''' </summary>
    ''' <param name="mainData">当月の請求_月単位情報</param>
    ''' <param name="m請求計算情報_医療">当月の醫療　請求_利用者情報</param>
    ''' <param name="adoobj">使用するDB</param>
    ''' <param name="arg当月_PK_Key">当月の請求_月単位情報.PK</param>
    Public Sub create医療_前月から複写可能のスケジュール(ByRef mainData As c請求_月単位情報, ByRef m請求計算情報_医療 As c医療_請求_利用者情報, ByRef m請求計算情報 As c請求_利用者情報, ByRef adoobj As cAdo, ByVal arg当月_PK_Key As String)

        Me.対象年月_YYYYMM = mainData.XX_対象年月
        ' Reset on each call, so it reports only what this call copied.
        Me.mIs医療_更新あり = False
        If mIs前月週間あり_医療 Then                      '前月に週間スケジュールあり =true 無ければfalse 
            '-------３　スケジュール　情報予定　医療　テーブルへスケジュール転記＝新規にメインをインサートを前提-----------------------------------------------------
            m請求計算情報_医療.DB週間予定_リスト = New List(Of c医療_週間DB_データ)
            ' Both lists are replaced with new empty lists only when a weekly schedule existed;
            ' otherwise their earlier contents stay.
            m請求計算情報_医療.DB月間予定_リスト = New List(Of c医療_月間DB_データ)
            For Each d前月週単位スケジュール As cAdo In New SelectAll(c医療_週間DB_データ._TBL名, String.Format("[FK_メイン] = '{0}'", Replace(Me.m前月の医療の予定メインキー, "'", "''")), , adoobj)
                '前月の週間スケジュール見つかった　=state,状態が違う/次月への予定/を再設計する
                '当月への予定週間
                Dim w次月への予定週間 As New c医療_週間DB_データ
                w次月への予定週間.LoadData_Ado(d前月週単位スケジュール)
                w次月への予定週間.s_再Setサービス事業所体制加算(mainData.XX_対象年月)
                w次月への予定週間.FK_メイン = arg当月_PK_Key
                ' Each copy gets a new GUID and the current month's main key, so it never shares
                ' keys with the previous month's row.
                w次月への予定週間.更新キー = System.Guid.NewGuid.ToString
                m請求計算情報_医療.DB週間予定_リスト.Add(w次月への予定週間)
                '仮のスケジュールを作り、初期化前のスケジュールへ追加しておく
                Dim w仮の介護訪問週間 As c週間DB_データ = c医療_週間DB_データ.Make仮の介護訪問看護スケジュール(w次月への予定週間)
                ' A provisional nursing schedule built from the copy is also added to the general
                ' weekly plan list.
                m請求計算情報.初期化直後_週間プラン_リスト.Add(w仮の介護訪問週間)
                Me.mIs医療_更新あり = True
                mainData.XX_状態 = "暫定"
            Next
            Dim w請求月終了日 As Integer = d日付関係.日付D_Int(d日付関係.西暦YM_Int2Date月末(mainData.XX_対象年月))
            '週間スケジュールから月間スケジュールへ置き換える
            For Each w変換元 As c医療_週間DB_データ In m請求計算情報_医療.DB週間予定_リスト
                ' Expands each weekly row onto every day of the month whose 曜日_String equals its
                ' 曜日; for example, a row for a weekday that occurs four times in the month yields
                ' four monthly rows.
                For d日付D As Integer = 1 To w請求月終了日
                    Dim w日付DATE As Date = d日付関係.西暦YM_Int2Date日指定(mainData.XX_対象年月, d日付D)
                    Dim w曜日 As String = d日付関係.曜日_String(w日付DATE)
                    If w曜日 = w変換元.曜日 Then
                        Dim w変換先 As New c医療_月間DB_データ
                        ' Fields are copied by matching name, so a monthly field with no weekly
                        ' counterpart keeps its default value.
                        For Each f As Reflection.FieldInfo In c医療_週間DB_データ.MyPublicFieldList
                            For Each p As Reflection.FieldInfo In c医療_月間DB_データ.MyPublicFieldList
                                If p.Name = f.Name Then
                                    p.SetValue(w変換先, f.GetValue(w変換元)) '値を代入
                                    Exit For
                                End If
                            Next
                        Next
                        '再設定するフィールドがあればここに記載
                        w変換先.更新キー = System.Guid.NewGuid.ToString
                        w変換先.FK_メイン = arg当月_PK_Key
                        ' Only the hour and minute are taken from the weekly row, joined to the
                        ' day being generated.
                        Dim work As String = d日付関係.時間HM(w変換元.サービス開始日時, False)
                        w変換先.サービス開始日時 = d日付関係.西暦YMD(w日付DATE) & " " & work
                        work = d日付関係.時間HM(w変換元.サービス終了日時, False)
                        w変換先.サービス終了日時 = d日付関係.西暦YMD(w日付DATE) & " " & work
                        ' Both strings share the same date prefix, so this compares the times. For
                        ' example, a start of 22:00 with an end of 02:00 moves the end to the next
                        ' day.
                        If w変換先.サービス開始日時 > w変換先.サービス終了日時 Then
                            w変換先.サービス終了日時 = d日付関係.西暦YMD(d日付関係.翌日または前日(w日付DATE, 1)) & " " & work
                        End If
                        m請求計算情報_医療.DB月間予定_リスト.Add(w変換先)

                        '仮のスケジュールを作り設定
                        Dim w仮の介護訪問月間 As c月間DB_データ = c医療_月間DB_データ.Make仮の介護訪問看護スケジュール(w変換先)
                        m請求計算情報.初期化直後_月間プラン_リスト.Add(w仮の介護訪問月間)
                    End If
                Next
            Next
            ' Runs once on the full monthly list, after all weekly rows have been expanded.
            Call c月間スケジュール13_訪問看護.m_Set複数回訪問自動算定(Me.対象年月_YYYYMM, m請求計算情報_医療.DB月間予定_リスト)
            Call m請求計算情報_医療.m_Set乳幼児_幼児_自動算定(m請求計算情報_医療.DB月間予定_リスト)
            ' The division is taken from the office cache only when no previous monthly info was
            ' found and the month is 201404 or later.
            If Me.mIs前月月単位_医療 = False Then
                If 対象年月_YYYYMM >= 201404 Then
                    Dim s As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(13))
                    m請求計算情報_医療.DB月単位情報_予定.機能強化型訪問看護管理療養費_区分 = s.詳細_訪問看護_医療_機能強化型_区分
                End If
            End If
        End If
        Dim w前月のメインキー As String = Me.m前月の医療の予定メインキー
        Dim 前月の予定実績 As en.プランまたは実績 = en.プランまたは実績.プラン
        ' Follows the check's choice: the actual table and actual key when 月単位_実績 stayed True,
        ' otherwise the plan table and plan key.
        If Me.mIs月単位_実績 Then
            前月の予定実績 = en.プランまたは実績.実績
            w前月のメインキー = Me.m前月の医療の実績メインキー
        End If
        '-------４　上記スケジュールの対象年月の前月を指定しての　情報予定　医療　生成--------------------------------------------------------------------------------------
        If mIs前月月単位_医療 Then
            For Each d月単位スケジュール As cAdo In New SelectAll(c医療_請求_月単位情報.get__TBL名(前月の予定実績), String.Format("[FK_メイン] = '{0}'", Replace(w前月のメインキー, "'", "''")), , adoobj)
                Dim w医療_月単位情報予定_prev As New c医療_請求_月単位情報()
                w医療_月単位情報予定_prev.LoadData_Ado(d月単位スケジュール)
                ' This is the same object, not a copy; its key, main key, state and month are
                ' overwritten. If several rows match, the last one assigned wins.
                Dim w当月_月単位スケジュール予定 As c医療_請求_月単位情報 = w医療_月単位情報予定_prev
                w当月_月単位スケジュール予定.更新キー = System.Guid.NewGuid.ToString
                w当月_月単位スケジュール予定.FK_メイン = arg当月_PK_Key
                w当月_月単位スケジュール予定.Reset前月からの複写による初期化する項目(mainData.XX_対象年月, 前月の予定実績)
                mainData.XX_状態 = "暫定"
                w当月_月単位スケジュール予定.状態 = mainData.XX_状態
                w当月_月単位スケジュール予定.対象年月 = mainData.XX_対象年月
                m請求計算情報_医療.DB月単位情報_予定 = w当月_月単位スケジュール予定
                mIs医療_更新あり = True
            Next
        End If
        If Me.mIs前月情報提供療養費_医療 Then
            ' An empty key ends the method here, since this is the last step.
            If "" = m医療_情報提供療養費_更新キー Then Return
            '前月の情報提供療養費情報あり
            For Each d前月療養費 As cAdo In New SelectAll(c医療_月間DB_データ._TBL名(m医療_予定または実績), String.Format("[更新キー] = '{0}'", Replace(m医療_情報提供療養費_更新キー, "'", "''")), , adoobj)
                Dim w情報提供療養費 As New c医療_月間DB_データ
                w情報提供療養費.LoadData_Ado(d前月療養費)
                Dim w変換先 As New c医療_月間DB_データ
                w変換先.Clone(w情報提供療養費)


                ' Example: a previous start of 1/31 is the last day of its month, so with a
                ' February billing month ending 2/28 it moves to 2/28 at the same time of day.
                Dim 月末日Int As Integer = d日付関係.日付D_Int(d日付関係.月末(w変換先.サービス開始日時))
                Dim w日付DATEInt As Integer = d日付関係.日付D_Int(m請求計算情報.請求年月_月末)
                If d日付関係.日付D_Int(w変換先.サービス開始日時) = 月末日Int Then
                    'サービス開始日がその月の末日と等しい場合、当月の月末にする
                    w変換先.サービス開始日時 = d日付関係.西暦YMD(m請求計算情報.請求年月_月末) & " " & d日付関係.時間HM(w情報提供療養費.サービス開始日時, False)
                    w変換先.サービス終了日時 = d日付関係.西暦YMD(m請求計算情報.請求年月_月末) & " " & d日付関係.時間HM(w情報提供療養費.サービス終了日時, False)
                Else
                    'サービス開始日がその月の末日と等しくない場合は、サービス開始日以降で、
                    'サービス開始日と同じ「日」がその月に存在すればそこにセットし、
                    'もしなければその月の末日にセットする。
                    If d日付関係.日付D_Int(w変換先.サービス開始日時) < w日付DATEInt Then w日付DATEInt = d日付関係.日付D_Int(w変換先.サービス開始日時)
                    ' For example, with a February billing month, a start of 1/15 keeps day 15 and
                    ' becomes 2/15, while a start of 1/29 exceeds 28 and is capped at 2/28.
                    w変換先.サービス開始日時 = d日付関係.西暦YMD(d日付関係.西暦YMD_Date日指定(m請求計算情報.請求年月_月末, w日付DATEInt)) & " " & d日付関係.時間HM(w情報提供療養費.サービス開始日時, False)
                    w変換先.サービス終了日時 = d日付関係.西暦YMD(d日付関係.西暦YMD_Date日指定(m請求計算情報.請求年月_月末, w日付DATEInt)) & " " & d日付関係.時間HM(w情報提供療養費.サービス終了日時, False)

                End If
                w変換先.FK_メイン = arg当月_PK_Key
                w変換先.更新キー = System.Guid.NewGuid.ToString
                m請求計算情報_医療.DB月間予定_リスト.Add(w変換先)

                '仮のスケジュールを作り設定
                Dim w仮の介護訪問月間 As c月間DB_データ = c医療_月間DB_データ.Make仮の介護訪問看護スケジュール(w変換先)
                m請求計算情報.初期化直後_月間プラン_リスト.Add(w仮の介護訪問月間)
                mainData.XX_状態 = "暫定"                                                         '状態は前月データがどうであれ暫定とする
                Me.mIs医療_更新あり = True
                ' Only the first matching row is copied.
                Exit For
            Next
        End If
    End Sub
    ''' <summary>
    ''' H26年4月制度改正から作成された請求 View上のデータフォームを更新する
    ''' </summary>
    Public Sub showH26年改正_3月から4月複写時の注意メッセージ()
        ' Shows only when create ran for 201404 and copied at least one item.
        If Me.対象年月_YYYYMM = 201404 And Me.mIs医療_更新あり = True Then
            MsgBox("訪問看護（医療保険）はH26年4月制度改正がありました。 " & vbNewLine & "訪問看護基本療養費Ⅱ、精神科訪問看護基本療養費Ⅲ、訪問看護管理療養費の算定条件が変更になったほか、新しい加算が増えています。 " & vbNewLine & "改正前のH26年3月スケジュールを4月に複写する際、新たな算定条件への自動変換・自動設定はできません。 " & vbNewLine & "複写後、月間個人予定や月間個人実績画面で作成されたスケジュールを確認・変更してください。 ")
        End If
    End Sub
End Class

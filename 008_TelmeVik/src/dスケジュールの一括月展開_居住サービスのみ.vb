''' <summary>
''' Lets the user pick which users get rows in the cデータ_居住利用 table for one target month, then writes
''' those rows. On load, a candidate dictionary is built according to the mode: residence mode keeps
''' resident users found in the month's room-reservation data, and service mode keeps every valid
''' user without Is自立. s_addInf月展開データ_リスト then decides for each user whether the row starts ticked,
''' is blocked with a reason, or already has data, and the sorted result fills the owner-drawn list.
''' The checkbox handler keeps 選択済み_FK_利用者_リスト and m更新対象_利用者データ_リスト in step with the ticked rows. On
''' OK and after confirmation, f_updateProc runs inside LockありのDB更新: it deletes each chosen user's
''' deletable rows for the month, then appends fresh rows through one of the two shared save
''' functions.
''' </summary>
Public Class dスケジュールの一括月展開_居住サービスのみ

    ''' <summary>
    ''' Must be set before the form loads, because Load reads it to build every list. It is a
    ''' year-month integer such as 202405, and f_updateProc rejects an entry whose copied month is
    ''' below 200000.
    ''' </summary>
    Public 対象年月YYYYMM_Int As Integer
    ''' <summary>
    ''' Reading filter. A value of 1 or less includes everyone, and a larger value keeps only users
    ''' whose _よみインデックス equals よみ - 1.
    ''' </summary>
    Public よみ As Integer
    ''' <summary>
    ''' Keys of the ticked rows, rebuilt from the list on every checkbox event. OK_Button_Click
    ''' refuses to run while this list is empty.
    ''' </summary>
    Public 選択済み_FK_利用者_リスト As New List(Of String)

    ''' <summary>
    ''' Builds the candidate dictionary for the current mode, classifies it, copies the result into
    ''' the display dictionary and draws the list. If neither mode flag is set, the candidate
    ''' dictionary stays empty and so does the list.
    ''' </summary>
    Private Sub d実績の一括月展開_居宅版専用_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs before any list is built, because the later steps resolve charge codes through
        ' cデータ_登録_有料サービス.
        cデータ_登録_有料サービス.CreateCash(False)

        Me.Text = "一括展開"
        Me.My一覧SelectList1._CheckBox_X = 1
        Me.My一覧SelectList1._CreateCheckBox()
        Me.lbl件数.Text = ""
        Me.lbl対象年月.Text = fc.d日付関係.和暦YM(fc.d日付関係.月初(Me.対象年月YYYYMM_Int), False) & "の" & xConst.Get居住サービス_名称() & "を作成します。"
        Me.chk実績にも反映する.Visible = False

        If fc.Is居住モード Then
            '全利用者を作成するが、部屋予約情報で今月分の契約が存在する場合、対象利用者にいれるようにする。
            s_create利用者リスト(Me.対象年月YYYYMM_Int, m全利用者_月展開データ_リスト)
        ElseIf fc.Isサービス提供モード Then
            s_create利用者リスト_高齢者住宅版以外の全エディション(Me.対象年月YYYYMM_Int, m全利用者_月展開データ_リスト)

        End If

        ' m初期表示 is passed ByRef. The method replaces it with a new dictionary that holds only
        ' users who reached a decision, in sorted order. It also sets flags on the objects in
        ' m全利用者, so both dictionaries reference the same instances.
        s_addInf月展開データ_リスト(Me.対象年月YYYYMM_Int, m全利用者_月展開データ_リスト, m初期表示チェック済み利用者リスト)

        '初期表示リストに全部入れる
        For Each item In m初期表示チェック済み利用者リスト
            ' The display dictionary shares these same objects, so a later change by btn全員のチェック
            ' also changes the flags that the OK handler reads.
            m画面表示用_利用者リスト.Add(item.Key, item.Value)
        Next

        '一覧にセット
        s_make一覧表示リスト()

    End Sub


    ''' <summary>
    ''' Needs at least one ticked row. It counts how many of them already have data for the month to
    ''' show new versus re-create totals, asks for confirmation, and then saves. On success the
    ''' dialog closes with OK; on failure it stays open.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Me.選択済み_FK_利用者_リスト.Count = 0 Then
            MsgBox("利用者が選択されていません。")
            Exit Sub
        End If

        '実行してもよいか、かくにんする。
        Dim iMsg As String

        Dim i新規作成数 As Integer = 0
        Dim i再作成数 As Integer = 0

        ' Keys missing from m全利用者 fall into neither total, although the headline count in the
        ' message uses the full selected count.
        For Each sKey As String In Me.選択済み_FK_利用者_リスト
            Dim item As c月展開用_利用者 = Nothing
            If Me.m全利用者_月展開データ_リスト.TryGetValue(sKey, item) Then
                ' Example: five ticked users, two of them with Is当月分が既に存在する set, give 新規作成：3名 and
                ' 再作成：2名.
                If item.Is当月分が既に存在する Then
                    i再作成数 += 1
                Else
                    i新規作成数 += 1
                End If
            End If
        Next


        iMsg = String.Format("{0}名分の" & xConst.Get居住サービス_名称() & "を作成します。", Me.選択済み_FK_利用者_リスト.Count)
        iMsg &= vbCr
        iMsg &= vbCr & String.Format("新規作成：{0}名", i新規作成数)
        iMsg &= vbCr & String.Format("再作成　：{0}名", i再作成数)


        iMsg &= vbCr & vbCr & "よろしいですか？"

        Dim iRes As MsgBoxResult
        iRes = MsgBox(iMsg, MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo)
        If iRes = MsgBoxResult.No Then
            Exit Sub
        End If

        '選択された利用者だけのしごと

        Dim l請求対象_FK_利用者_リスト As New List(Of String)
        ' Keeps only keys still present in m全利用者. The entries actually written come from
        ' m更新対象_利用者データ_リスト, which the checkbox handler fills from the same ticked keys.
        For Each sFKkey As String In Me.選択済み_FK_利用者_リスト
            Dim item As c月展開用_利用者 = Nothing
            If Me.m全利用者_月展開データ_リスト.TryGetValue(sFKkey, item) Then
                l請求対象_FK_利用者_リスト.Add(sFKkey)
            End If
        Next

        If Not f_saveData(l請求対象_FK_利用者_リスト) Then
            MsgBox("更新に失敗しました。")
            Exit Sub
        End If


        MsgBox(String.Format("{0} 名分、{1}の" & xConst.Get居住サービス_名称() & "を作成しました。", _
                              Me.選択済み_FK_利用者_リスト.Count, fc.d日付関係.和暦YM(fc.d日付関係.月初(Me.対象年月YYYYMM_Int), False)))

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Residence-mode candidate builder. It reuses the caller's dictionary (cleared first) and adds
    ''' one entry for each valid cached user who is a resident and has a room entry in the month's
    ''' reservation data.
    ''' </summary>
    Private Sub s_create利用者リスト(ByVal i対象年月YYYYMM_Int As Integer, ByVal o全利用者_月展開データ_リスト As Dictionary(Of String, c月展開用_利用者))
        Dim o部屋予約情報 As cデータ_予約情報.c部屋予約情報 = Nothing
        If fc.Is高齢者住宅版_認証済み Then
            ' The reservation lookup is built only when 高齢者住宅版_認証済み holds; otherwise the variable
            ' stays Nothing.
            o部屋予約情報 = New cデータ_予約情報.c部屋予約情報(i対象年月YYYYMM_Int, Nothing)
        End If

        ' Clear empties the field's own dictionary, because a Dictionary passed ByVal still refers
        ' to the same object.
        o全利用者_月展開データ_リスト.Clear()
        For Each cr As cCashRiyosya In mCashManager.mRiyosya
            If cr Is Nothing Then Continue For
            If Not cr.IsYuko Then Continue For

            Dim item As c月展開用_利用者 = Nothing
            ' A PK_Key that is already present is skipped, so the first cached user with that key
            ' wins.
            If o全利用者_月展開データ_リスト.TryGetValue(cr.PK_Key, item) Then
                Continue For
            End If

            ' Only resident users whose key is found by f_Find部屋情報 go on. Every other user,
            ' including non-resident users, is skipped.
            If cr.Is高齢者住宅版_入居の利用者 Then
                If Not o部屋予約情報.f_Find部屋情報(cr.PK_Key) Is Nothing Then
                Else
                    Continue For
                End If
            Else
                Continue For
            End If

            Dim o月展開用_利用者 As New c月展開用_利用者
            With o月展開用_利用者
                .cr = cr
                If fc.Is高齢者住宅版_認証済み Then
                    If .cr.Is高齢者住宅版_入居の利用者 Then
                        .Is自立の居住者 = True
                    End If
                End If

                ' Example: よみ = 3 keeps a user only when _よみインデックス of the kana is 2. A よみ of 0 or
                ' 1 keeps everyone.
                If 1 < Me.よみ Then

                    If fc._よみインデックス(.cr.simeiKana) <> Me.よみ - 1 Then
                        Continue For
                    End If
                End If
                ' The month is copied onto each entry because f_updateProc validates the entry's
                ' own month, and the service-mode insurance check reads it.
                .月展開_対象年月YYYYMM_Int = i対象年月YYYYMM_Int

                o全利用者_月展開データ_リスト.Add(.cr.PK_Key, o月展開用_利用者)

            End With

        Next


    End Sub

    ''' <summary>
    ''' Service-mode candidate builder. It filters like s_create利用者リスト, except that it needs no
    ''' reservation data and drops users with Is自立 set instead of keeping only residents.
    ''' </summary>
    Private Sub s_create利用者リスト_高齢者住宅版以外の全エディション(ByVal i対象年月YYYYMM_Int As Integer, ByVal o全利用者_月展開データ_リスト As Dictionary(Of String, c月展開用_利用者))

        o全利用者_月展開データ_リスト.Clear()
        For Each cr As cCashRiyosya In mCashManager.mRiyosya
            If cr Is Nothing Then Continue For
            If Not cr.IsYuko Then Continue For

            Dim item As c月展開用_利用者 = Nothing
            If o全利用者_月展開データ_リスト.TryGetValue(cr.PK_Key, item) Then
                Continue For
            End If

            If cr.Is自立 Then
                Continue For
            End If

            Dim o月展開用_利用者 As New c月展開用_利用者
            With o月展開用_利用者
                .cr = cr
                ' Same reading filter as in s_create利用者リスト: a value above 1 keeps only users whose
                ' index equals よみ - 1.
                If 1 < Me.よみ Then
                    If fc._よみインデックス(.cr.simeiKana) <> Me.よみ - 1 Then
                        Continue For
                    End If
                End If
                .月展開_対象年月YYYYMM_Int = i対象年月YYYYMM_Int
                o全利用者_月展開データ_リスト.Add(.cr.PK_Key, o月展開用_利用者)
            End With

        Next


    End Sub

    ''' <summary>
    ''' Decides, for each candidate, whether it appears on screen, whether it starts ticked, whether
    ''' it is blocked (Is月展開_不可) with a reason in コメント, and whether rows for the month already
    ''' exist. oNewRent collects the users who reach a decision, and the first decision for a user
    ''' stands. Residence mode decides from room reservations, service mode from insurance
    ''' certificates and monthly records. A final pass over stored rows marks users who already have
    ''' data and unticks them.
    ''' </summary>
    Private Sub s_addInf月展開データ_リスト(ByVal i対象年月YYYYMM_Int As Integer, ByVal i全利用者_月展開データ_リスト As Dictionary(Of String, c月展開用_利用者), ByRef o初期表示_月展開データ_リスト As Dictionary(Of String, c月展開用_利用者))

        o初期表示_月展開データ_リスト = New Dictionary(Of String, c月展開用_利用者)


        ' This one connection object is shared by every query in this method.
        Dim oCsql As cAdo = fc.AdoObj_Seq

        '画面には前月以前まで契約しているが、再契約がない利用者がいる。→その場合は部屋情報を表示しないようにする。
        Dim i月初日付 As Integer = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌日または前日(fc.d日付関係.月初(i対象年月YYYYMM_Int), -1))
        Dim dt月末 As Date = fc.d日付関係.西暦YMD_Date(fc.d日付関係.月末(i月初日付))
        Dim oNewRent As New Dictionary(Of String, c月展開用_利用者)


        Dim i月初 As Date, i月末 As Date
        Dim sWhere As String
        Dim o部屋予約情報 As cデータ_予約情報
        Dim o月展開用_利用者 As c月展開用_利用者
        Dim sFK_利用者 As String
        Dim lstRead As List(Of String)
        Dim io月展開用_利用者 As c月展開用_利用者

        If fc.Is居住モード Then

            i月初 = fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int)
            i月末 = fc.d日付関係.月末_最終時間(i月初)

            ' The three OR'ed tests select reservations that overlap the month: month start inside
            ' the reservation, month end inside it, or the reservation starting inside the month.
            ' Example for a May target: April 10 to May 5 matches the first test, and May 20 to
            ' June 30 matches the second and third.
            sWhere = String.Format("('{0}' Between [{1}] And [{2}] Or '{3}' Between [{1}] And [{2}] Or [{1}] Between '{0}' And '{3}')", fc.d日付関係.西暦YMD(i月初), "開始日", "終了日", fc.d日付関係.西暦YMD(i月末))

            For Each oAdo In New SelectAll("T_入居管理_入居期間管理_部屋予約情報", sWhere, "", oCsql)
                o部屋予約情報 = New cデータ_予約情報
                o部屋予約情報.LoadData_Ado(oAdo)
                sFK_利用者 = o部屋予約情報.FK_利用者

                o月展開用_利用者 = Nothing
                ' Reservations of users who are not in the candidate dictionary are ignored.
                If Not i全利用者_月展開データ_リスト.TryGetValue(sFK_利用者, o月展開用_利用者) Then
                    Continue For
                End If

                lstRead = o部屋予約情報.f_Make居住サービスあり_リスト()

                With o月展開用_利用者

                    ' Every user with an overlapping reservation is flagged as a resident,
                    ' including on reservations read after the first one.
                    .Is自立の居住者 = True

                    io月展開用_利用者 = Nothing
                    ' Only the first overlapping reservation read for a user decides the tick
                    ' state. Later ones for the same user leave it unchanged.
                    If Not oNewRent.TryGetValue(.cr.PK_Key, io月展開用_利用者) Then
                        oNewRent.Add(.cr.PK_Key, o月展開用_利用者)

                        ' A user who is already blocked and also under the confirmed lock stays
                        ' unticked and blocked.
                        If .Is月展開_不可 AndAlso .Is確定ロック中のため実績作成不可 Then
                            .Isデフォルト_月展開可能 = False
                        Else
                            '-----------------------------------------
                            '月展開対象にいれるかどうかは、部屋予約情報で契約予約を確定しているかどうかにより切り分ける。
                            '　予約を確定していれば 展開する。
                            '　予約を確定していない場合は 画面には出すが。チェックを入れない。
                            If o部屋予約情報.予約確定フラグ Then
                                ' Confirmed reservation: the row is ticked by default and any
                                ' earlier block is cleared.
                                .Isデフォルト_月展開可能 = True
                                .s_reset月展開_不可()
                            Else
                                ' Unconfirmed reservation: the user is listed with this reason but
                                ' blocked, so the row cannot be ticked.
                                .コメント = "部屋の予約を確定していません"
                                .Isデフォルト_月展開可能 = False
                                .Is月展開_不可 = True
                            End If
                        End If

                    End If

                End With
            Next

        ElseIf fc.Isサービス提供モード Then
            '通常エディション
            'o実績_月単位情報
            'o医療_請求_月単位情報　(月単位の取得)
            'その他、実績がある
            Dim o実績入力モードによる実績作成可能者リスト As New cSqlString
            ' Any user with a monthly record row or a medical billing row for the target month may
            ' be ticked by default. Both tables feed the same key list.
            For Each o実績 As cAdo In New SelectAll("T_実績管理_月単位情報", String.Format("[実績_対象年月] = '{0}'", i対象年月YYYYMM_Int), "", oCsql)
                o実績入力モードによる実績作成可能者リスト.Add(o実績.GetString("FK_利用者"), True, "'", ",", "")
            Next

            For Each o実績 As cAdo In New SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), String.Format("[対象年月] = '{0}'", i対象年月YYYYMM_Int), "", oCsql)
                o実績入力モードによる実績作成可能者リスト.Add(o実績.GetString("FK_利用者"), True, "'", ",", "")
            Next


            ' In service mode every candidate reaches oNewRent, so every candidate is shown.
            For Each item As KeyValuePair(Of String, c月展開用_利用者) In i全利用者_月展開データ_リスト
                Dim itemData As c月展開用_利用者 = item.Value

                With itemData
                    io月展開用_利用者 = Nothing
                    If Not oNewRent.TryGetValue(.cr.PK_Key, io月展開用_利用者) Then

                        oNewRent.Add(.cr.PK_Key, itemData)

                        '被保険者証がない場合は、月展開できない。　2011/03/07
                        '------------------------------------------------------
                        Dim bFIND野利用_医療 As Boolean = False
                        ' Certificates are checked as of the last day of the target month.
                        Dim idayEnd As Date = fc.d日付関係.西暦YM_Int2Date月末(.月展開_対象年月YYYYMM_Int)

                        Dim csk As cCashHokensyo = .cr.GetHokensyoInf(idayEnd, False, "")
                        ' A user is blocked only when all three are missing at month end: the care
                        ' insurance number, a medical insurance certificate and a public-expense
                        ' entry.
                        If csk.HihoNo = "" Then
                            Dim c医療保険_被保険者証 As List(Of cデータ_利用者_医療保険_被保) = .cr.GetHokensyoInf_IryoN(idayEnd)
                            If c医療保険_被保険者証 Is Nothing OrElse c医療保険_被保険者証.Count = 0 Then
                                Dim c医療保険_公費 As List(Of cデータ_利用者_医療保険_公費) = .cr.GetKohiInf_IryoN(idayEnd, Date.MinValue, 190001)
                                If c医療保険_公費 Is Nothing OrElse c医療保険_公費.Count = 0 Then
                                    bFIND野利用_医療 = True

                                    ' A certificate looked up at a far-future date chooses the
                                    ' reason text: no certificate at all, one that ended before
                                    ' the target month, or one that starts after it.
                                    Dim csk2 As cCashHokensyo = .cr.GetHokensyoInf(#12/31/2099#, False, "")
                                    If csk2.HihoNo = "" Then
                                        .コメント = "被保険者証が存在しません。"
                                    Else
                                        ' Example: for target 202405, a certificate ending in
                                        ' March 2024 gives 202403 < 202405, so the text shows its
                                        ' end date. One starting in June shows its start date
                                        ' instead.
                                        If fc.d日付関係.西暦YM_Int(csk2.syuryoBi(False)) < .月展開_対象年月YYYYMM_Int Then
                                            .コメント = "対象年月の被保険者証が存在しません。( ～ " & fc.d日付関係.和暦YMD(csk2.hyojiSyuryoBi, False) & ")"
                                        Else
                                            .コメント = "対象年月の被保険者証が存在しません。(" & fc.d日付関係.和暦YMD(csk2.hyojiKaisiBi, False) & " ～ )"
                                        End If

                                    End If


                                End If

                            End If
                        End If

                        ' A block wins over everything. Otherwise a user is ticked only when found
                        ' in the record key list, and an unmatched user gets the (実績なし) reason
                        ' unless a reason is already set.
                        If .Is月展開_不可 OrElse .Is確定ロック中のため実績作成不可 OrElse bFIND野利用_医療 Then
                            .Is月展開_不可 = True
                            .Isデフォルト_月展開可能 = False
                        Else
                            If o実績入力モードによる実績作成可能者リスト.IsFind(.cr.PK_Key) Then
                                .Isデフォルト_月展開可能 = True
                                .Is月展開_不可 = False
                            Else
                                If "" = .コメント Then
                                    .コメント = "(実績なし)"
                                End If
                                .Isデフォルト_月展開可能 = False
                                .Is月展開_不可 = True
                            End If
                        End If
                    End If
                End With

            Next

        End If


        'oNewRent 一覧にはすでに利用しているものも含める。　-->  再度月単位処置
        For Each oAdo In New SelectSQL(String.Format("Select Distinct [FK_利用者],[課金コード] From [{0}] " & mAdo.AdoMakeSqlWhere("", False) & " [対象年月] = '{1}' Group By [FK_利用者],[課金コード]", cデータ_居住利用._TBL名, i対象年月YYYYMM_Int), oCsql)
            Dim sFK_利用者_Old As String = oAdo.GetString("FK_利用者")
            Dim usagiCode As String = oAdo.GetString("課金コード")

            Dim o包括する有料サービス_リスト As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(usagiCode)

            If fc.Is居住モード Then


                ' Residence mode: a stored row counts when it is the rent code while room rent is
                ' in use, or when its service has 対象_サービス種類 0 or 5. Any other code is ignored.
                If mCashManager.m初期値情報.各種登録情報_部屋情報の家賃を使う AndAlso usagiCode = cデータ_登録_有料サービス.家賃コード Then

                ElseIf fc.ToInt(o包括する有料サービス_リスト.対象_サービス種類, False) = 0 Then

                ElseIf fc.ToInt(o包括する有料サービス_リスト.対象_サービス種類, False) = 5 Then

                Else
                    Continue For
                End If
            ElseIf fc.Isサービス提供モード Then
                ' Service mode: rent rows and service kind 5 are ignored, and every other code
                ' counts.
                If usagiCode = cデータ_登録_有料サービス.家賃コード OrElse fc.ToInt(o包括する有料サービス_リスト.対象_サービス種類, False) = 5 Then
                    Continue For
                End If
            End If

            io月展開用_利用者 = Nothing
            ' The user must be both a candidate and present in oNewRent; otherwise the stored row
            ' has no effect.
            If Not i全利用者_月展開データ_リスト.TryGetValue(sFK_利用者_Old, io月展開用_利用者) Then
                Continue For
            End If

            o月展開用_利用者 = Nothing
            If Not oNewRent.TryGetValue(sFK_利用者_Old, o月展開用_利用者) Then
                Continue For
            End If

            ' Existing data unticks the row. The user can still tick it to re-create, and
            ' f_make一行データ then labels it 【 再作成 】.
            io月展開用_利用者.Isデフォルト_月展開可能 = False

            io月展開用_利用者.Is当月分が既に存在する = True


        Next

        Dim value_リスト As New List(Of c月展開用_利用者)
        For Each item在宅用 As KeyValuePair(Of String, c月展開用_利用者) In oNewRent
            value_リスト.Add(item在宅用.Value)

        Next

        ' Sorted ascending with cCashComparer, then added to the output dictionary in that order.
        value_リスト.Sort(New cCashComparer(Of c月展開用_利用者)(en.ソート順.昇順))

        For Each item In value_リスト
            o初期表示_月展開データ_リスト.Add(item.cr.PK_Key, item)

        Next


    End Sub

    ''' <summary>
    ''' Shows a progress dialog without a cancel button under a wait cursor, runs f_updateProc
    ''' through LockありのDB更新 and returns its result. The dialog is closed and cleared before
    ''' returning.
    ''' </summary>
    Private Function f_saveData(ByVal i請求計算対象_FK_利用者_リスト As List(Of String)) As Boolean

        Using Cwait As New cWaitカーソル(Me, True)

            '進行状況ダイアログを開く
            Me.dlg進行状況 = New d請求計算_進行状況
            Me.dlg進行状況.Cancel_Button.Visible = False
            Me.dlg進行状況.Show()

            Dim oAdo As cAdo = fc.AdoObj_Upd
            Dim b As Boolean = oAdo.LockありのDB更新(AddressOf f_updateProc)

            '進行状況ダイアログを閉じる
            Me.dlg進行状況.Close()
            Me.dlg進行状況 = Nothing

            Return b

        End Using
    End Function

    ''' <summary>
    ''' Set only while f_saveData runs; f_updateProc drives its bar and label.
    ''' </summary>
    Private dlg進行状況 As d請求計算_進行状況

    ''' <summary>
    ''' For each entry in m更新対象_利用者データ_リスト, deletes the user's deletable rows for the month and then
    ''' appends new rows. The function returns True at its end; an entry with a bad key or month
    ''' only gets a text in ログ and is skipped.
    ''' </summary>
    Private Function f_updateProc(ByVal adoObj As cAdo) As Boolean
        With Me.dlg進行状況.pbar進行状況
            .Value = 0
            ' The bar counts users, so Maximum is the number of ticked entries.
            .Maximum = Me.m更新対象_利用者データ_リスト.Count
            .Refresh()
        End With


        Dim i As Integer = 0
        For Each item As KeyValuePair(Of String, c月展開用_利用者) In Me.m更新対象_利用者データ_リスト
            i += 1
            Me.dlg進行状況.pbar進行状況.Value = i
            Me.dlg進行状況.pbar進行状況.Refresh()
            Me.dlg進行状況.lblMsg.Text = String.Format("利用者 {0} さんの" & xConst.Get居住サービス_名称() & "を作成しています... ({1}/{2})", item.Value.cr.simei, i, Me.dlg進行状況.pbar進行状況.Maximum)
            Me.dlg進行状況.lblMsg.Refresh()

            fc._DoEvents()

            With item.Value
                If "" = .cr.PK_Key Then
                    .ログ = "FK_利用者が未設定"

                ' Example: a month of 199912 is rejected, while 202405 passes.
                ElseIf .月展開_対象年月YYYYMM_Int < 200000 Then
                    .ログ = "不正な対象年月 - (" & .月展開_対象年月YYYYMM_Int & ")"

                Else
                    '一度対象年月データを削除する。
                    '      存在しているデータを削除する
                    '上書き保存する

                    Dim aryTBL()() As String
                    ReDim aryTBL(0)
                    ' The table list has one entry, so the loop below runs once, for the cデータ_居住利用
                    ' table.
                    aryTBL(0) = New String() {cデータ_居住利用._TBL名, "<FK_利用者と対象年月>"}

                    Dim aryData As String()
                    Dim sFilter As String
                    Dim sSaveFilter As String
                    Dim cSql As cSqlString
                    For Each aryData In aryTBL


                        '更新用WHERE文作成
                        '-------------------------------------------------------
                        sSaveFilter = ""
                        cSql = New cSqlString


                        ' Only rows without ケア記録分類 for this user and month are considered. The key
                        ' is quoted with its apostrophes doubled.
                        sFilter = String.Format("[FK_利用者] = '{0}' And [対象年月] = '{1}' And {2}", _
                                                Replace(.cr.PK_Key, "'", "''"), .月展開_対象年月YYYYMM_Int, "ケア記録分類 IS NULL")
                        For Each oRow As cAdo In New SelectAll(cデータ_居住利用._TBL名, sFilter, "", adoObj)
                            Dim o居住利用 As New cデータ_居住利用
                            o居住利用.LoadData_Ado(oRow)
                            ' Rows whose registered service kind was 0 are always collected.
                            ' Residence mode also collects kind 5, while service mode collects
                            ' every kind except 5, so kind 5 rows survive a service-mode
                            ' re-create.
                            If o居住利用._最新_マスター登録時のサービス種類 = 0 Then
                                cSql.Add(o居住利用.更新キー, "'", ",", "")
                            End If
                            If fc.Is居住モード Then


                                If o居住利用._最新_マスター登録時のサービス種類 = 5 Then
                                    cSql.Add(o居住利用.更新キー, "'", ",", "")
                                End If

                            ElseIf fc.Isサービス提供モード Then
                                '通常（居宅）の削除条件
                                If o居住利用._最新_マスター登録時のサービス種類 = 5 Then
                                    '削除しない
                                Else
                                    cSql.Add(o居住利用.更新キー, "'", ",", "")
                                End If
                            End If
                        Next
                        ' If no rows were collected, no DELETE is issued for this user.
                        If cSql.IsEmpty Then Continue For

                        ' The DELETE repeats the user and month and adds a condition on the
                        ' collected 更新キー values, so only the rows chosen above are removed.
                        sFilter = String.Format("Delete From [{0}] {1} [FK_利用者] = '{2}' And [対象年月] = '{3}' {4}", _
                                                cデータ_居住利用._TBL名, mAdo.AdoMakeSqlWhere("", False), Replace(.cr.PK_Key, "'", "''"), .月展開_対象年月YYYYMM_Int, cSql.Text("更新キー", True, False))
                        adoObj.ExecCmd(sFilter, False)
                    Next

                    ' New rows are written after the deletion, inside the same locked callback.
                    ' Residence mode builds them from room reservations, and service mode builds
                    ' them from registered paid services.
                    If fc.Is居住モード Then
                        f_Save居住サービス(adoObj, .cr.PK_Key, Me.対象年月YYYYMM_Int)

                    ElseIf fc.Isサービス提供モード Then
                        f_Save居住サービス_小規模多機能と複合型サービス(adoObj, .cr.PK_Key, Me.対象年月YYYYMM_Int)

                    End If


                End If
            End With

        Next

        Return True

    End Function


    ''' <summary>
    ''' The button text decides the direction. If it contains 入れる, every selectable row is ticked;
    ''' otherwise every row is unticked. Blocked rows always end unticked, then the text flips and
    ''' the list is rebuilt from the changed flags.
    ''' </summary>
    Private Sub btn全員のチェックEventHandler(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn全員のチェック.Click
        '全員のチェックをはずす
        For Each item As c一覧ComboData In Me.My一覧SelectList1.Items
            Dim itemData As c月展開用_利用者 = Nothing
            If Me.m画面表示用_利用者リスト.TryGetValue(item.内部キー, itemData) Then
                If itemData.Is月展開_不可 Then
                    itemData.Isデフォルト_月展開可能 = False
                Else
                    itemData.Isデフォルト_月展開可能 = Me.btn全員のチェック.Text Like "*入れる*"
                End If
            End If
        Next
        If Me.btn全員のチェック.Text Like "*入れる*" Then
            Me.btn全員のチェック.Text = Replace(Me.btn全員のチェック.Text, "入れる", "はずす")
        Else
            Me.btn全員のチェック.Text = Replace(Me.btn全員のチェック.Text, "はずす", "入れる")
        End If

        s_make一覧表示リスト()
    End Sub

    Private Function f_is検索対象の利用者() As Boolean
        Return False

    End Function

    Private m初期表示チェック済み利用者リスト As New Dictionary(Of String, c月展開用_利用者)
    Private m全利用者_月展開データ_リスト As New Dictionary(Of String, c月展開用_利用者)
    Private m画面表示用_利用者リスト As New Dictionary(Of String, c月展開用_利用者)
    ''' <summary>
    ''' Redraws the whole list from m画面表示用_利用者リスト. A row starts ticked only when it is not blocked
    ''' and its default flag is set.
    ''' </summary>
    Private Sub s_make一覧表示リスト()

        Me.選択済み_FK_利用者_リスト.Clear()


        With Me.My一覧SelectList1

            .ListClear()
            .Isチェックされたら選択行とみなす = True
            Dim の色 As System.Drawing.Color = Color.Black

            .BeginUpdate()
            For Each kvp As KeyValuePair(Of String, c月展開用_利用者) In Me.m画面表示用_利用者リスト

                Dim itemData As c月展開用_利用者 = kvp.Value
                の色 = Color.Black
                If itemData.Is月展開_不可 Then
                    の色 = Color.FromArgb(192, 0, 0)
                End If

                Dim i先頭プチ空白 As Integer = 20


                Dim 月展開可能 As Boolean
                If itemData.Is月展開_不可 = False AndAlso itemData.Isデフォルト_月展開可能 = True Then
                    月展開可能 = True
                Else
                    月展開可能 = False
                End If

                Dim ownerDrawData As c一覧ComboData = f_make一行データ(月展開可能, itemData)
                .Items.Add(ownerDrawData)

            Next
            .EndUpdate()

            ' Index -1 and Nothing skip the per-row handling, so this call only recounts the
            ' selection and rebuilds 選択済み_FK_利用者_リスト and m更新対象_利用者データ_リスト.
            My一覧SelectList1_MyCheckBoxClick(-1, Nothing)

        End With

    End Sub

    ''' <summary>
    ''' Builds one owner-drawn row of up to four cells: a blank lead cell, the first kana of the
    ''' reading plus the name, a status cell and a reason cell. Text for blocked users is dark red,
    ''' and other status and reason text is blue.
    ''' </summary>
    Private Function f_make一行データ(ByVal isCheck As Boolean, ByVal i利用者データ As c月展開用_利用者) As c一覧ComboData


        Dim の色 As System.Drawing.Color


        Dim ret As New c一覧ComboData(isCheck, "", "", i利用者データ.cr.PK_Key)

        Dim s As String
        Dim i高さ As Integer

        Dim 氏名の色 As System.Drawing.Color = Color.Black
        If i利用者データ.Is月展開_不可 Then
            氏名の色 = Color.FromArgb(192, 0, 0)
        End If


        i高さ = 20

        '先頭プチスペース
        の色 = Color.Blue
        s = ""
        ret._MyAddItem(s, True, 氏名の色, i高さ)


        ' The reading is widened and converted to hiragana before its first character is taken, so
        ' half-width ｻｸﾗ yields さ. The name part is then cut to 16 half-width characters.
        s = Mid(StrConv(StrConv(i利用者データ.cr.simeiKana, VbStrConv.Wide), VbStrConv.Hiragana), 1, 1)
        s &= " " & i利用者データ.cr.simei
        ret._MyAddItem(fc.s文字関係.Mid_半角文字数指定(s, 16, True), False, 氏名の色, i高さ)

        i高さ = 140

        s = ""
        ' Status text is blank for blocked rows. Rows with existing data show 【 再作成 】 or （作成済み）
        ' depending on the tick, and all other rows show 【新規作成】.
        If i利用者データ.Is月展開_不可 Then
            の色 = 氏名の色
        ElseIf i利用者データ.Is当月分が既に存在する Then
            の色 = Color.Blue
            If isCheck Then
                s = "【 再作成 】"
            Else
                s = "（作成済み）"
            End If
        Else
            の色 = Color.Blue
            s = "【新規作成】"
        End If
        ret._MyAddItem(s, True, の色, i高さ)

        i高さ = 220

        If i利用者データ.コメント <> "" Then
            If i利用者データ.Is月展開_不可 Then
                の色 = 氏名の色
            Else
                の色 = Color.Blue
            End If
        End If

        ' Blocked rows show only the reason. An unticked row with existing data shows that the
        ' service exists instead of a reason, and all other rows show the reason when there is
        ' one.
        If i利用者データ.Is月展開_不可 Then

            s = i利用者データ.コメント
            ret._MyAddItem(s, True, の色, i高さ)
            Return ret

        Else
            If isCheck = False Then
                If i利用者データ.Is当月分が既に存在する Then
                    s = xConst.Get居住サービス_名称() & "が存在します"
                    ret._MyAddItem(s, True, の色, i高さ)
                    Return ret
                End If
            End If
        End If

        If i利用者データ.コメント <> "" Then
            s = i利用者データ.コメント
            ret._MyAddItem(s, True, の色, i高さ)
        End If

        Return ret

    End Function


    ''' <summary>
    ''' When a row is given, a tick on a blocked row is undone with a message showing the reason,
    ''' and the row is redrawn so its status text follows the tick. On every call, the selected key
    ''' list and the update dictionary are then rebuilt from all rows and the count label is
    ''' refreshed.
    ''' </summary>
    Private Sub My一覧SelectList1_MyCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData) Handles My一覧SelectList1._MyCheckBoxClick
        '選択されたときのしごと

        If obj IsNot Nothing Then
            Dim itemData As c月展開用_利用者 = Nothing
            If Not Me.m画面表示用_利用者リスト.TryGetValue(obj.内部キー, itemData) Then Exit Sub
            If f_is選択可能データ(itemData) = False AndAlso Me.My一覧SelectList1.Items(Index).IsChecked = True Then
                'チェックを入れれないところに入れようとした場合警告

                Dim sMeija As String = ""

                MsgBox("下記の理由により、選択できません。" & vbCr & vbCr & "「" & itemData.コメント & "」")

                Me.My一覧SelectList1.Items(Index).IsChecked = False
            End If

            Dim one選択 As c一覧ComboData = f_make一行データ(Me.My一覧SelectList1.Items(Index).IsChecked, itemData)
            Me.My一覧SelectList1.ListUpd(one選択, Index)
        End If


        Me.選択済み_FK_利用者_リスト.Clear()

        Dim i合計未選択数 As Integer = 0 '選択されなかった数
        Dim i全件数_選択不可 As Integer = 0

        Dim i合計選択数 As Integer = 0
        Dim i最終未選択数 As Integer = 0

        Dim i場所計_未選択数 As Integer = 0
        Dim i場所計_選択数 As Integer = 0
        ' A new dictionary is made on each event, so f_updateProc sees exactly the rows ticked at
        ' the last event.
        Me.m更新対象_利用者データ_リスト = New Dictionary(Of String, c月展開用_利用者)
        For Each item As c一覧ComboData In Me.My一覧SelectList1.Items


            Dim itemData As c月展開用_利用者 = Nothing
            ' The blocked count is taken from m全利用者, which holds the same objects as the display
            ' list.
            If Me.m全利用者_月展開データ_リスト.TryGetValue(item.内部キー, itemData) Then
                If itemData.Is月展開_不可 Then
                    i全件数_選択不可 += 1
                End If
            End If

            If item.IsChecked Then
                i合計選択数 += 1
                Me.選択済み_FK_利用者_リスト.Add(item.内部キー)

                itemData = Nothing
                If Me.m全利用者_月展開データ_リスト.TryGetValue(item.内部キー, itemData) Then
                    Me.m更新対象_利用者データ_リスト.Add(item.内部キー, itemData)
                End If


            Else
                i合計未選択数 += 1
            End If

        Next

        ' Example: 3 ticked rows out of 10, with 2 blocked, shows 3件選択／全10件 (選択不可：2件).
        Me.lbl件数.Text = String.Format("{0}件選択／全{1}件 (選択不可：{2}件)", i合計選択数, Me.My一覧SelectList1.Items.Count, i全件数_選択不可)
        ' When nothing is ticked, the bulk button goes back to offering 入れる.
        If 0 = i合計選択数 AndAlso 0 < i合計未選択数 Then
            Me.btn全員のチェック.Text = Replace(Me.btn全員のチェック.Text, "はずす", "入れる")
        End If

    End Sub

    Private m更新対象_利用者データ_リスト As Dictionary(Of String, c月展開用_利用者)


    ''' <summary>
    ''' A row may be ticked exactly when it is not blocked.
    ''' </summary>
    Private Function f_is選択可能データ(ByVal item As c月展開用_利用者) As Boolean
        Return Not item.Is月展開_不可
    End Function

    Private m医療訪問看護_人数 As Integer

    ''' <summary>
    ''' Appends new rows for one user and month from registered paid services of kind 無指定 or a care
    ''' insurance kind. Only monthly services flagged to copy from the previous month and daily
    ''' services flagged for bulk copy are used. Nothing is deleted here; f_updateProc deletes
    ''' before calling it. The function returns True.
    ''' </summary>
    Public Shared Function f_Save居住サービス_小規模多機能と複合型サービス(ByVal adoObj As cAdo, ByVal iFK_利用者 As String, ByVal i対象年月YYYYMM_Int As Integer) As Boolean
        Dim cr As cCashRiyosya = mCashManager.Get利用者情報(iFK_利用者)

        Dim d_新規作成_居住サービス_リスト As New Dictionary(Of String, cデータ_居住利用)
        'データ設定

        For Each obj As cデータ_登録_有料サービス In cデータ_登録_有料サービス.SortedList(cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と介護保険サービス種類, False)


            With obj
                '月額 前月から複写
                If ._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位 AndAlso obj.前月から複写の対象とする Then
                ElseIf ._p課金単位 = cデータ_登録_有料サービス.en課金単位.日単位 AndAlso obj.日単位の翌月以降への一括複写対象とする Then
                Else
                    Continue For
                End If


                Dim skej As String
                Dim o居住 As cデータ_居住利用


                ' iStart and iEnd are the 日付D_Int values of the month's first and last day, and
                ' each loop step is one day.
                Dim iStart As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int))
                Dim iEnd As Integer = fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(i対象年月YYYYMM_Int))

                For i日付D As Integer = iStart To iEnd

                    ' The key is the charge code plus the day, so a daily code yields one row per
                    ' day.
                    skej = obj.課金コード & "_" & CStr(i日付D)

                    o居住 = Nothing
                    If d_新規作成_居住サービス_リスト.TryGetValue(skej, o居住) Then
                        If obj._p課金単位 <> cデータ_登録_有料サービス.en課金単位.月単位 Then
                            o居住.個数 += 0 '日だったら0足す行っている。
                        End If

                    Else

                        o居住 = New cデータ_居住利用
                        d_新規作成_居住サービス_リスト.Add(skej, o居住)

                        With o居住
                            .更新キー = Guid.NewGuid.ToString
                            .FK_利用者 = iFK_利用者
                            .氏名 = cr.simei
                            .対象年月 = i対象年月YYYYMM_Int
                            .課金コード = obj.課金コード
                            .課金単位 = obj.課金単位
                            .課金名称 = obj.課金名称
                            .料金計算単位 = obj.料金計算単位
                            .個数 = 1
                            .設定画面ID = "1"
                            .単価 = obj.金額
                            ' A 指定 price that has a preset value uses the preset default amount
                            ' instead of 金額.
                            If obj._p料金計算単位 = cデータ_登録_有料サービス.en料金計算単位.指定 AndAlso obj.初期値あり Then
                                .単価 = mAdo.Null2Int(obj.デフォルト金額)

                            End If

                            ' Monthly rows carry no day and leave the day-rate fields at
                            ' Integer.MinValue. Exit For ends the day loop after the first day, so
                            ' each monthly code yields one row.
                            If obj._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位 Then
                                .日付 = Integer.MinValue
                                If obj.Is日割り単価_未設定 Then
                                    .居住日数 = Integer.MinValue
                                Else
                                    .居住日数 = Integer.MinValue
                                End If
                                .日割り単価 = Integer.MinValue
                                Exit For
                            Else
                                .日付 = i日付D
                            End If
                        End With
                    End If
                Next

            End With
        Next
        ' Rows are appended through SelectAppend only when at least one row was built.
        If 0 < d_新規作成_居住サービス_リスト.Count Then
            For Each oAdo As cAdo In New SelectAppend(cデータ_居住利用._TBL名, adoObj)
                For Each kvp As KeyValuePair(Of String, cデータ_居住利用) In d_新規作成_居住サービス_リスト
                    kvp.Value.SaveData_Ado(oAdo, True)
                Next
            Next
        End If

        Return True
    End Function
    ''' <summary>
    ''' Appends new rows for one user and month from that user's confirmed room reservations that
    ''' overlap the month: one rent row priced from the room's 家賃, then rows for each service listed
    ''' on each reservation. Overlapping reservations share the dictionary, so the same daily code
    ''' and day from two reservations become one row with their counts added. Nothing is deleted
    ''' here, and the function returns True.
    ''' </summary>
    Public Shared Function f_Save居住サービス(ByVal adoObj As cAdo, ByVal iFK_利用者 As String, ByVal i対象年月YYYYMM_Int As Integer) As Boolean
        Dim cr As cCashRiyosya = mCashManager.Get利用者情報(iFK_利用者)

        Dim d_新規作成_居住サービス_リスト As New Dictionary(Of String, cデータ_居住利用)


        Dim dt月初 As Date = fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int)
        Dim dt月末 As Date = fc.d日付関係.月末_最終時間(dt月初)
        Dim o部屋情報_家賃包括 As cデータ_居住利用 = Nothing


        For Each oAdo As cAdo In New SelectAll("T_入居管理_入居期間管理_部屋予約情報", String.Format("[FK_利用者] = '{0}'", Replace(iFK_利用者, "'", "''")), "", adoObj)
            Dim o部屋予約情報 As New cデータ_予約情報
            o部屋予約情報.LoadData_Ado(oAdo)

            If o部屋予約情報.予約確定フラグ Then
                If fc.d日付関係.Isお互いの期間が重なっている(o部屋予約情報.開始日, o部屋予約情報.終了日, dt月初, dt月末, True) Then
                Else
                    Continue For
                End If

                Dim o家賃情報 As cデータ_登録_有料サービス = Nothing
                Dim o部屋情報 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(o部屋予約情報.FK_部屋コード)

                ' Only the first matching reservation creates the rent row, priced from that
                ' reservation's room.
                If o部屋情報_家賃包括 Is Nothing Then
                    o家賃情報 = cデータ_登録_有料サービス.Create家賃データ()

                    o部屋情報_家賃包括 = New cデータ_居住利用

                    With o部屋情報_家賃包括
                        .課金コード = o家賃情報.課金コード
                        .課金単位 = o家賃情報.課金単位
                        .課金名称 = o家賃情報.課金名称
                        .料金計算単位 = o家賃情報.料金計算単位
                        .個数 = 1
                        .FK_利用者 = iFK_利用者
                        .氏名 = cr.simei
                        .対象年月 = i対象年月YYYYMM_Int
                        .単価 = o部屋情報.家賃
                        .設定画面ID = "1"

                        .日付 = Integer.MinValue

                        If o家賃情報.Is日割り単価_未設定 Then
                            .居住日数 = Integer.MinValue

                        Else
                            .居住日数 = Integer.MinValue

                        End If
                        ' 日割り単価 is read from the rent service object indexed by the first day of
                        ' the month.
                        .日割り単価 = o家賃情報(fc.d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int))
                    End With

                    d_新規作成_居住サービス_リスト.Add(o部屋情報_家賃包括.課金コード & "_" & "1", o部屋情報_家賃包括)

                End If

                Dim sItem As String
                Dim ary As String()
                For Each ssy As String In o部屋予約情報.f_Make居住サービスあり_リスト
                    sItem = ssy
                    ' Each entry is split into code, count and unit price. ReDim Preserve
                    ' guarantees three slots, so a short entry leaves the missing parts Nothing.
                    ary = Split(sItem, cデータ_予約情報._項目セパレート文字)
                    ReDim Preserve ary(2)
                    Dim s利用サービス課金コード As String = ary(0)
                    Dim i回数 As Integer = fc.ToInt(ary(1), False)
                    Dim i単価 As Integer = fc.ToInt(ary(2), True)

                    ' Entries with an empty code or a count of 0 produce no rows.
                    If "" <> s利用サービス課金コード AndAlso 0 <> i回数 Then

                        Dim obj有料サービス As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(s利用サービス課金コード)
                        Dim d As Date = o部屋予約情報.開始日
                        ' The reservation span is clamped to the month. Example for a May target:
                        ' April 10 to May 20 gives May 1 to May 20, and May 12 to July 3 gives May
                        ' 12 to month end.
                        If o部屋予約情報.開始日 <= dt月初 Then
                            d = dt月初
                        End If

                        Dim dt未満 As Date = o部屋予約情報.終了日
                        If dt月末 <= o部屋予約情報.終了日 Then
                            dt未満 = dt月末
                        End If

                        ' Only monthly and daily services produce rows; other units are ignored. A
                        ' monthly service is pinned to the first day so the loop below runs once.
                        If obj有料サービス._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位 OrElse obj有料サービス._p課金単位 = cデータ_登録_有料サービス.en課金単位.日単位 Then
                            If obj有料サービス._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位 Then
                                d = dt月初
                                dt未満 = dt月初
                            End If

                            Dim skej As String
                            Dim o居住 As cデータ_居住利用

                            Dim iStartD As Integer = fc.d日付関係.日付D_Int(d)

                            Dim iEndD As Integer = fc.d日付関係.日付D_Int(dt未満)
                            For iWkD As Integer = iStartD To iEndD

                                skej = s利用サービス課金コード & "_" & CStr(iWkD)

                                o居住 = Nothing
                                If d_新規作成_居住サービス_リスト.TryGetValue(skej, o居住) Then
                                    If obj有料サービス._p課金単位 <> cデータ_登録_有料サービス.en課金単位.月単位 Then
                                        ' For daily services, a second reservation covering the
                                        ' same code and day adds its count to the existing row.
                                        o居住.個数 += i回数
                                    End If

                                Else

                                    o居住 = New cデータ_居住利用
                                    d_新規作成_居住サービス_リスト.Add(skej, o居住)

                                    With o居住
                                        .更新キー = Guid.NewGuid.ToString
                                        .FK_利用者 = iFK_利用者
                                        .氏名 = cr.simei
                                        .対象年月 = i対象年月YYYYMM_Int
                                        .課金コード = obj有料サービス.課金コード
                                        .課金単位 = obj有料サービス.課金単位
                                        .課金名称 = obj有料サービス.課金名称
                                        .料金計算単位 = obj有料サービス.料金計算単位
                                        .個数 = i回数
                                        .単価 = i単価
                                        .設定画面ID = "1"
                                        If obj有料サービス._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位 Then
                                            .日付 = Integer.MinValue
                                            If obj有料サービス.Is日割り単価_未設定 Then
                                                .居住日数 = Integer.MinValue

                                            Else
                                                .居住日数 = Integer.MinValue

                                            End If
                                            .日割り単価 = obj有料サービス(fc.d日付関係.西暦YM_Int2Date日指定(i対象年月YYYYMM_Int, iWkD))
                                        Else
                                            .日付 = iWkD
                                        End If

                                    End With
                                End If

                                If obj有料サービス._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位 Then
                                    '月単位の場合は、日付はWHERE条件にない
                                    Exit For
                                End If
                            Next

                        End If

                    End If
                Next

            End If
        Next


        ' All rows collected for this user are appended in one SelectAppend pass.
        If 0 < d_新規作成_居住サービス_リスト.Count Then
            For Each oAdo As cAdo In New SelectAppend(cデータ_居住利用._TBL名, adoObj)
                For Each item As KeyValuePair(Of String, cデータ_居住利用) In d_新規作成_居住サービス_リスト
                    Dim o居住利用 As cデータ_居住利用 = item.Value
                    o居住利用.SaveData_Ado(oAdo, True)
                Next
            Next
        End If

        Return True
    End Function
    ''' <summary>
    ''' 月展開用　利用者クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class c月展開用_利用者
        ''' <summary>
        ''' The cached user this entry describes; its PK_Key is the dictionary key everywhere in the
        ''' form.
        ''' </summary>
        Public cr As cCashRiyosya

        ''' <summary>
        ''' A blocked entry is drawn in dark red, cannot be ticked, and is left unticked by the bulk
        ''' button.
        ''' </summary>
        Public Is月展開_不可 As Boolean

        Public 月展開_対象年月YYYYMM_Int As Integer

        ''' <summary>
        ''' Initial tick state used when the list is drawn; the bulk button rewrites it.
        ''' </summary>
        Public Isデフォルト_月展開可能 As Boolean
        Public Is自立の居住者 As Boolean

        ''' <summary>
        ''' Set when rows for the month already exist. The row is then labelled 再作成 or 作成済み and
        ''' counted as a re-create on OK.
        ''' </summary>
        Public Is当月分が既に存在する As Boolean

        Public Is確定ロック中のため実績作成不可 As Boolean

        Public 当月_月初日付 As Integer
        Public 当月_月末日付 As Integer

        ''' <summary>
        ''' Reason text shown in the list and in the refusal message.
        ''' </summary>
        Public コメント As String


        ''' <summary>
        ''' Written by f_updateProc when an entry is skipped.
        ''' </summary>
        Public ログ As String

        ''' <summary>
        ''' Returns the name and key, then × when blocked, ● when ticked by default and ○ otherwise,
        ''' then &lt;有&gt; or &lt;無&gt; from IsYuko. When cr is Nothing, the name part is omitted
        ''' and ? replaces the last part.
        ''' </summary>
        Public Overloads Function ToString() As String
            Dim s As String = ""
            If cr IsNot Nothing Then
                s &= cr.simei & "(" & cr.PK_Key & ") "
            End If
            s &= IIf(Me.Is月展開_不可, "×", IIf(Me.Isデフォルト_月展開可能, "●", "○"))

            If cr Is Nothing Then
                s &= "?"
            Else
                s &= " " & IIf(cr.IsYuko, "<有>", "<無>")
            End If

            Return s
        End Function
        ''' <summary>
        ''' Called when a confirmed reservation makes the user eligible again.
        ''' </summary>
        Public Sub s_reset月展開_不可()
            Me.Is月展開_不可 = False
        End Sub
    End Class
End Class

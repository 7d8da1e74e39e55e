' Reconciles automatic bank-debit results against receivable records, writes the debit-request
' text file, and checks the company's own debit settings. The reconcile function gathers records
' that are waiting for a result and walks the result text's data lines. It matches each line to
' one record of the same customer, sets its transfer result and collected amounts, then marks any
' waiting record that no line matched as unreconcilable. Changed records reach the locked database
' update only through the shared field m更新用_売掛入金データ_リスト, which the update callback reads, so that
' field must be set before LockありのDB更新 runs; it is cleared afterwards.
Imports System.IO
Imports System.Text

Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本


#Region "データフィールド群"

#End Region

#Region "手動プロパティ"
    Public Property _p保険者番号 As String
        Get
            Return m保険者番号
        End Get
        Set(value As String)
            m保険者番号 = value
        End Set
    End Property

    Public Property _p被保険者番号 As String
        Get
            Return m被保険者番号
        End Get
        Set(value As String)
            m被保険者番号 = value
        End Set
    End Property
#End Region

#Region "口座自動引落し_CSV"
    ''' <summary>
    ''' Returns the result of the locked database update, not whether any line matched. The agent
    ''' object is stateful: each data line is parsed into it first, and every _p消込み用Text_ and mF24D_
    ''' value read below belongs to the line just parsed.
    ''' </summary>
    Private Shared Function set利用者ごとの消込み用テキストによる消込み(ByVal iテキストデータ_リスト As List(Of String), ByVal i集金代行業者データ As c集金代行業者_0基本, ByVal io売掛入金データリスト As List(Of cV4_データ_売掛入金)) As Boolean
        Dim i振替依頼情報出力済み_リスト As New List(Of cV4_データ_売掛入金)

        For Each i売掛入金データ As cV4_データ_売掛入金 In io売掛入金データリスト
            If i売掛入金データ._p支払い方法 = en支払い方法.口座自動引落 _
            AndAlso i売掛入金データ._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報出力済み _
            Then
                i振替依頼情報出力済み_リスト.Add(i売掛入金データ)
            End If
        Next

        For Each iデータ行 As String In iテキストデータ_リスト
            ' Mid of an empty line returns an empty string, so blank lines are skipped like any
            ' non-"2" line.
            If "2" <> Mid(iデータ行, 1, 1) Then Continue For '利用データだけを見る。２以外であれば何もしない。

            With i集金代行業者データ
                ' Parses the line into the agent object; when this returns False the line is
                ' ignored and no record changes.
                Dim bF24D_消込み用上のテキスト項目チェック_2データ部 = .f_Invoke消込み用Text_項目チェック_2データ部(iデータ行)

                Dim is消込み済み As Boolean = False

                If bF24D_消込み用上のテキスト項目チェック_2データ部 Then
                    Dim i振替結果テキストによる引落し金額 = fc.ToInt(.mF24D_引落金額, False)
                    Dim iテキスト上のFK_利用者 As String = ._p消込み用Text_FK_利用者を顧客番号から取得
                    For Each i売掛入金データ As cV4_データ_売掛入金 In io売掛入金データリスト
                        Dim Is対象 = True

                        ' Edition filter: a facility-edition run skips lines whose customer number
                        ' carries the home-care edition, and vice versa. The result depends only
                        ' on the line, so for a skipped line no record can match.
                        If fc.Is施設系 Then
                            If ._pIs居宅版_消込み用Text_顧客番号内のエディション情報から Then Is対象 = False
                        Else
                            If ._pIs施設版_消込み用Text_顧客番号内のエディション情報から Then Is対象 = False
                        End If

                        ' Records are matched on FK_利用者 alone; the first record of that customer
                        ' that is not yet reconciled takes the line.
                        If Is対象 AndAlso i売掛入金データ.FK_利用者 = iテキスト上のFK_利用者 Then
                            ' Already-reconciled records are passed over, so a second line for the
                            ' same customer reconciles that customer's next record.
                            If i売掛入金データ._p状態 = en状態.振替依頼情報消し込み済み Then
                                Continue For
                            End If

                            Dim i振替結果コード As String = ._p消込み用Text_振替結果コード
                            '口振用テキストデータの中でエラーの場合でも“0”で始まる場合がある。
                            With i売掛入金データ
                                ' A result other than 不明 means an earlier run already set one; the
                                ' run logs it as a repeated debit and shows the previous result.
                                If c集金代行業者_0基本.en振替結果.不明 <> ._p自動引落し_振替結果 Then
                                    ._p処理ログ = en売掛入金処理ログ.複数回の引落し処理です
                                    .ログ設定(" - 前回の振替結果 (" & ._p自動引落し_振替結果.ToString & ")")
                                End If
                                ' Success means a non-blank code made only of zeros: "0" and "000"
                                ' pass, while "" and "01" do not. "01" starts with 0, so it falls
                                ' through to the numeric branch and becomes enum value 1.
                                If "" <> Trim(i振替結果コード) AndAlso "" = Replace(Trim(i振替結果コード), "0", "") Then
                                    ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.振替済み
                                Else
                                    ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.不明

                                    ' Only the first character decides the error family. Any code
                                    ' not starting with one of these letters is converted to a
                                    ' number and cast straight into the enum, so the value may
                                    ' match no named member.
                                    If "E" = Mid(i振替結果コード, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.MBSさま等_エラーコード_E
                                    ElseIf "N" = Mid(i振替結果コード, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.SMBCさま_エラーコード_N
                                    ElseIf "A" = Mid(i振替結果コード, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_A
                                    ElseIf "B" = Mid(i振替結果コード, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_B
                                    ElseIf "C" = Mid(i振替結果コード, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_C
                                    ElseIf "D" = Mid(i振替結果コード, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_D
                                    ElseIf "F" = Mid(i振替結果コード, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_F
                                    ElseIf "G" = Mid(i振替結果コード, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_G
                                    ElseIf "H" = Mid(i振替結果コード, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_H
                                    ElseIf "I" = Mid(i振替結果コード, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_I
                                    ElseIf "J" = Mid(i振替結果コード, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_J
                                    ElseIf "Z" = Mid(i振替結果コード, 1, 1) Then
                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.ニコスさま_エラーコード_Z
                                    Else
                                        ._p自動引落し_振替結果 = CType(fc.ToInt(i振替結果コード, False), c集金代行業者_0基本.en振替結果)
                                    End If
                                End If
                                Dim i消込み前の状態 = ._p状態

                                ._p状態 = en状態.振替依頼情報消し込み済み

                                ' Only a successful debit touches amounts. A failed one still
                                ' leaves the record reconciled, with its error result kept.
                                If ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.振替済み Then
                                    '正常に引落しが該当ユーザー分 完了していた場合において、売掛金額と実際に引落しを完了した金額とに差異があった場合
                                    i売掛入金データ.自動引落し_消込みText引落し金額 = i振替結果テキストによる引落し金額

                                    ' Example: billed 10,000, debited 9,500 logs a difference of
                                    ' 500 and changes the result to 口座振替_引落し金額不一致. The 9,500 is
                                    ' still recorded as collected below.
                                    If i振替結果テキストによる引落し金額 <> ._p当月_請求金額 Then
                                        ._p処理ログ = en売掛入金処理ログ.金額不一致
                                        .ログ設定("" & String.Format(" 差額あり(売掛{0:C}-引落{1:C}={2:C})", ._p当月_請求金額, i振替結果テキストによる引落し金額, ._p当月_請求金額 - i振替結果テキストによる引落し金額))

                                        ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.口座振替_引落し金額不一致
                                    End If

                                    '成功していた場合
                                    If i売掛入金データ._p支払い方法 = en支払い方法.口座自動引落 Then
                                        ._p自動引落し_回収済み金額 = i振替結果テキストによる引落し金額

                                        ' An auto-debit record that was reconciled from any state
                                        ' other than 振替依頼情報出力済み gets the forced flag.
                                        If i売掛入金データ._p支払い方法 = en支払い方法.口座自動引落 AndAlso i消込み前の状態 = en状態.振替依頼情報出力済み Then
                                            '直近の“口座振替” でないものに、最新の成功を反映させる場合も出てくる。
                                        Else
                                            i売掛入金データ.自動引落し_強制消込みフラグ = True
                                        End If
                                        .更新抑止フラグ = True
                                    Else
                                        ' For a record whose payment method is not auto-debit, the
                                        ' debited amount is added to that method's collected total
                                        ' and its uncollected flag is cleared. 無指定 is booked under
                                        ' その他, and the record is always flagged as
                                        ' force-reconciled.
                                        If i売掛入金データ._p支払い方法 = en支払い方法.その他 Then
                                            .その他_回収済み金額 += i振替結果テキストによる引落し金額
                                            .その他_未回収フラグ = False

                                        ElseIf i売掛入金データ._p支払い方法 = en支払い方法.現金集金 Then
                                            .現金集金_回収済み金額 += i振替結果テキストによる引落し金額
                                            .現金集金_未回収フラグ = False

                                        ElseIf i売掛入金データ._p支払い方法 = en支払い方法.指定口座振込 Then
                                            .口座振込み_回収済み金額 += i振替結果テキストによる引落し金額
                                            .口座振込み_未回収フラグ = False

                                        ElseIf i売掛入金データ._p支払い方法 = en支払い方法.無指定 Then
                                            .その他_回収済み金額 += i振替結果テキストによる引落し金額
                                            .その他_未回収フラグ = False
                                        End If
                                        i売掛入金データ.自動引落し_強制消込みフラグ = True
                                        .ログ設定("支払い方法「" & i売掛入金データ._p支払い方法.ToString & "」も《強制消込み》")
                                    End If

                                    ' The total collected amount is recomputed after the method
                                    ' amounts change, and today's date is stored as the collection
                                    ' date.
                                    .Set合計_回収済み金額()
                                    .Set支払い方法_回収日(fc.d日付関係.当日())
                                Else
                                    'そうではない場合
                                End If

                                ' Removing a record that was never in the waiting list has no
                                ' effect, so this is harmless for records that are not auto-debit.
                                i振替依頼情報出力済み_リスト.Remove(i売掛入金データ)

                                ' The account details seen in the text are kept so that the update
                                ' callback can compare them with the customer's registered debit
                                ' account.
                                .m消込み後の銀行コード = Trim(i集金代行業者データ._p消込み用Text_銀行コード)
                                .m消込み後の銀行名カナ = Trim(i集金代行業者データ._p消込み用Text_銀行名_カナ)
                                .m消込み後の支店コード = Trim(i集金代行業者データ._p消込み用Text_支店コード)
                                .m消込み後の支店名カナ = Trim(i集金代行業者データ._p消込み用Text_支店名_カナ)
                                .m消込み後の預金科目 = Trim(i集金代行業者データ._p消込み用Text_預金種目)
                                .m消込み後の口座番号 = Trim(i集金代行業者データ._p消込み用Text_口座番号)

                                ' Is更新あり is the only flag the callback uses to decide which
                                ' records to write.
                                .Is更新あり = True
                            End With
                            is消込み済み = True
                            ' Each data line reconciles at most one record.
                            Exit For
                        End If
                    Next
                End If

                If Not is消込み済み Then Continue For
            End With
        Next

        Dim adoObj = fc.AdoObj_Upd

        m更新用_売掛入金データ_リスト = io売掛入金データリスト
        m口座振替消込み_売掛入金データリスト = New List(Of cV4_データ_売掛入金)
        For Each i売掛入金データ As cV4_データ_売掛入金 In m更新用_売掛入金データ_リスト
            If i売掛入金データ.Is更新あり Then m口座振替消込み_売掛入金データリスト.Add(i売掛入金データ)
        Next

        ' Waiting records that no line matched are stamped 消込不能 and flagged, so they are written
        ' too.
        If 0 < i振替依頼情報出力済み_リスト.Count Then
            For Each iデータ As cV4_データ_売掛入金 In i振替依頼情報出力済み_リスト
                iデータ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.消込不能
                iデータ.ログ設定(cV4_データ_売掛入金.en売掛入金処理ログ.消込不能.ToString)
                iデータ.Is更新あり = True
            Next
        End If

        Dim Is更新成功 = adoObj.LockありのDB更新(AddressOf db消込み処理用UpdateProc)

        m更新用_売掛入金データ_リスト = Nothing

        Return Is更新成功
    End Function

    ''' <summary>
    ''' Writes every flagged record to its database row and compares the bank details from the text
    ''' with the customer's registered debit account. It always returns True, even when a save fails
    ''' or details differ.
    ''' </summary>
    Private Shared Function db消込み処理用UpdateProc(ByVal adoObj As cAdo) As Boolean
        Dim i更新キーList As New cSqlString

        For Each i売掛入金データ As cV4_データ_売掛入金 In m更新用_売掛入金データ_リスト
            If i売掛入金データ.Is更新あり Then
                ' The keys of flagged records form the selection text for the rows opened below.
                i更新キーList.Add(i売掛入金データ.更新キー, "'", ",", "")
            End If
        Next

        Dim iエラーが発生した消し込み対象データ_リスト As New List(Of cV4_データ_売掛入金)
        Dim Is更新された消込み対象データあり_1つ = False

        ' Each selected row is matched back to its record by update key, and that record's public
        ' fields are saved into the row.
        For Each i更新用DB As cAdo In New SelectUpdate(_TBL名, i更新キーList.Text("更新キー", False, False), adoObj)
            With i更新用DB
                Dim i更新キー = .GetString("更新キー")
                For Each i更新用売掛金データ As cV4_データ_売掛入金 In m更新用_売掛入金データ_リスト
                    If i更新用売掛金データ.更新キー = i更新キー Then
                        Is更新された消込み対象データあり_1つ = .Save_1レコード(i更新用売掛金データ, _MyPublicFieldList)
                        If "" <> i更新用売掛金データ.FK_利用者 Then
                            Dim i売掛入金データに関連する自動引落し情報を持つ利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(i更新用売掛金データ.FK_利用者)
                            If "" <> i売掛入金データに関連する自動引落し情報を持つ利用者情報.PK_Key Then
                                ' A blank value from the text counts as a match. Any non-blank
                                ' field that differs from the registered account puts the record
                                ' on the mismatch list.
                                If (("" = i更新用売掛金データ.m消込み後の銀行コード OrElse i更新用売掛金データ.m消込み後の銀行コード = i売掛入金データに関連する自動引落し情報を持つ利用者情報.引落とし銀行番号) AndAlso
                                    ("" = i更新用売掛金データ.m消込み後の銀行名カナ OrElse i更新用売掛金データ.m消込み後の銀行名カナ = i売掛入金データに関連する自動引落し情報を持つ利用者情報.引落とし銀行名_カナ) AndAlso
                                    ("" = i更新用売掛金データ.m消込み後の支店コード OrElse i更新用売掛金データ.m消込み後の支店コード = i売掛入金データに関連する自動引落し情報を持つ利用者情報.引落とし銀行支店番号) AndAlso
                                    ("" = i更新用売掛金データ.m消込み後の支店名カナ OrElse i更新用売掛金データ.m消込み後の支店名カナ = i売掛入金データに関連する自動引落し情報を持つ利用者情報.引落とし銀行支店名_カナ) AndAlso
                                    ("" = i更新用売掛金データ.m消込み後の預金科目 OrElse i更新用売掛金データ.m消込み後の預金科目 = i売掛入金データに関連する自動引落し情報を持つ利用者情報.預金科目) AndAlso
                                    ("" = i更新用売掛金データ.m消込み後の口座番号 OrElse i更新用売掛金データ.m消込み後の口座番号 = i売掛入金データに関連する自動引落し情報を持つ利用者情報.口座番号)) Then
                                Else
                                    iエラーが発生した消し込み対象データ_リスト.Add(i更新用売掛金データ)
                                End If
                            End If
                        End If
                        Exit For
                    End If
                Next
            End With
        Next

        ' Flags are cleared for every record, including any whose row was not found, so a later
        ' call writes nothing twice.
        For Each i売掛入金データ As cV4_データ_売掛入金 In m更新用_売掛入金データ_リスト
            i売掛入金データ.Is更新あり = False
        Next

        If 0 < iエラーが発生した消し込み対象データ_リスト.Count Then
        End If

        Return True
    End Function

    ''' <summary>
    ''' Uppercases the text, folds small half-width kana into their full-size half-width forms, and
    ''' maps the long-vowel mark and middle dot to "-" and ".". The result then fits the character
    ''' set accepted by Find全銀フォーマット上での無効な文字.
    ''' </summary>
    Public Shared Function Convert一部の有効な文字列(ByVal i文字列 As String) As String
        Dim i置換後文字列 As String = UCase(i文字列)

        'http://www.vbsamplecode.com/convert-half-width-katakana-to-full-width-in-vb.net/
        'VbStrConv.Katakana

        i置換後文字列 = Replace(i置換後文字列, "ｧ", "ｱ")
        i置換後文字列 = Replace(i置換後文字列, "ｨ", "ｲ")
        i置換後文字列 = Replace(i置換後文字列, "ｩ", "ｳ")
        i置換後文字列 = Replace(i置換後文字列, "ｪ", "ｴ")
        i置換後文字列 = Replace(i置換後文字列, "ｫ", "ｵ")
        i置換後文字列 = Replace(i置換後文字列, "ｯ", "ﾂ")
        i置換後文字列 = Replace(i置換後文字列, "ｬ", "ﾔ")
        i置換後文字列 = Replace(i置換後文字列, "ｭ", "ﾕ")
        i置換後文字列 = Replace(i置換後文字列, "ｮ", "ﾖ")

        ' Neither the long-vowel mark nor the middle dot is in the accepted set, but "-" and "."
        ' are.
        i置換後文字列 = Replace(i置換後文字列, "ｰ", "-")
        i置換後文字列 = Replace(i置換後文字列, "･", ".")

        Return i置換後文字列
    End Function

    ''' <summary>
    ''' Returns the 1-based position of the first character outside the accepted set, or 0 when
    ''' every character is accepted or the text is empty. Lowercase letters are rejected, so callers
    ''' convert first.
    ''' </summary>
    Public Shared Function Find全銀フォーマット上での無効な文字(ByVal i文字列 As String, Optional ByVal is英字と数字のみ As Boolean = False, Optional ByVal is空白を許可する As Boolean = False) As Integer
        Dim iOkString As String = "1234567890ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        'ゆうちょ銀行　半角英数 
        If is空白を許可する Then
            iOkString = iOkString & " "
        End If

        If is英字と数字のみ Then

        Else
            ' This set already contains a space, so outside the letters-and-digits mode a space
            ' passes whatever is246set for is空白を許可する.
            iOkString = iOkString & "ｱｲｳｴｵｶｷｸｹｺｻｼｽｾｿﾀﾁﾂﾃﾄﾅﾆﾇﾈﾉﾊﾋﾌﾍﾎﾏﾐﾑﾒﾓﾔﾕﾖﾗﾘﾙﾚﾛﾜｦﾝﾟﾞ() -./"
        End If
        ' Example: "ABC*" with defaults returns 4, while "ABC DEF" in letters-and-digits mode
        ' without spaces returns 4.
        For i As Integer = 1 To Len(i文字列)
            If 0 = InStr(iOkString, Mid(i文字列, i, 1)) Then Return i
        Next

        Return 0
    End Function

    ''' <summary>
    ''' Builds header, data, trailer and end records through the company's agent object and writes
    ''' them as Shift_JIS, replacing any existing file. It then re-reads and verifies the file. Any
    ''' exception is shown to the user and makes the function return False.
    ''' </summary>
    Public Shared Function Write口座振替用テキストデータ(ByVal i売掛入金データリスト As List(Of cV4_データ_売掛入金), ByVal i振替年月日 As DateTime, ByVal fullPath As String) As Boolean
        Dim Result = False

        Dim 出力用Text_行 As New List(Of String)

        Try
            'Textファイルを作成する
            'ファイルが存在しているときは、内容を空にする
            'ファイルが存在しないときは、新しいファイルを作成する
            If fc.fファイル関係.Isファイルが存在(fullPath) Then
            End If

            ' _CreateInstance returns Nothing for an agent type it does not know, and the export
            ' stops before any file is written.
            Dim i自社情報 As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, 0, i振替年月日, False)
            If i自社情報 Is Nothing Then
                MsgBox("未知の集金代行会社「" & mCashManager.mJisyaJoho.集金代行会社 & "」です。処理を中止します。")
                Return False
            End If

            With i自社情報
                Dim i_1ヘッダレコード = .f_Make口座自動引落し用Text出力_1ヘッダレコード()
                Dim i_2データレコード = ""
                For Each i売掛金データ As cV4_データ_売掛入金 In i売掛入金データリスト
                    If "" <> i_2データレコード Then i_2データレコード = i_2データレコード & vbCrLf

                    i_2データレコード = i_2データレコード & .f_Make口座自動引落し用Text出力_2データレコード(mCashManager.Get利用者情報(i売掛金データ.FK_利用者), i売掛金データ.合計_当月請求金額)
                Next
                Dim i_8トレーラレコード = .f_Make口座自動引落し用Text出力_8トレーラレコード()
                Dim i_9エンドレコード = .f_Make口座自動引落し用Text出力_9エンドレコード()

                'ファイルを作成する
                Using sw As New IO.StreamWriter(
                    fullPath, False, System.Text.Encoding.GetEncoding("shift_jis"))

                    'ヘッダーを書き込む
                    sw.Write(i_1ヘッダレコード & vbCrLf)
                    sw.Write(i_2データレコード & vbCrLf)

                    'フッターを書き込む
                    sw.Write(i_8トレーラレコード & vbCrLf)
                    sw.Write(i_9エンドレコード & vbCrLf)
                End Using

                ' Verification reads back what was actually written to disk rather than the
                ' strings in memory.
                Dim lines() As String =
                    System.IO.File.ReadAllLines(fullPath, System.Text.Encoding.GetEncoding("shift_jis"))
                Dim i振替依頼出力用Textデータチェック結果 = f_Verify自動引落し_振替依頼出力用Textファイル(i自社情報, lines, True)
                If Not i振替依頼出力用Textデータチェック結果.isチェックOK Then
                    MsgBox("振替依頼用Textファイルの検査中にエラーが見つかりました。")

                    ' Holding Shift offers the user a way to continue despite verification errors;
                    ' without Shift the function returns False at once, leaving the written file
                    ' in place.
                    If My.Computer.Keyboard.ShiftKeyDown Then
                        If MsgBox("処理を強行しますか？", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            Return False
                        End If
                    Else
                        Return False
                    End If
                End If

                MsgBox(CStr(._p出力用Text_合計件数) & " 名分の振替依頼テキストデータを出力しました")
            End With
            Result = True
        Catch ex As Exception
            MsgBox("口座振替テキスト出力でエラーが発生しました。 - " & ex.Message & vbCr & ex.StackTrace)
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Returns False at once if the company does not use auto-debit. Otherwise it collects every
    ''' problem before answering. Each field is checked only when the agent's own f_IsDataOK_ check
    ''' for that field fails.
    ''' </summary>
    Public Shared Function Check自社_自動引落し情報(jj As cデータ_登録_自社情報) As Boolean
        If Not jj.自動引落しを行う Then
            MsgBox("自社で、自動引落しを行っていません")
            Return False
        Else
            Dim errリスト As New List(Of String)
            ' For the agent type compared here, the labels switch to 事業主 and 口座記号.
            Dim iコード名 As String = CStr(IIf(jj.集金代行会社 = c集金代行業者_0基本.en集金代行業者.ゆうちょ銀行.ToString, "事業主", "委託者"))
            Dim i口座記号名 As String = CStr(IIf(jj.集金代行会社 = c集金代行業者_0基本.en集金代行業者.ゆうちょ銀行.ToString, "口座記号", "取引支店番号"))

            ' Rules: the code must be non-empty and at most 10 characters, the bank number 4
            ' digits, the branch 3 digits, the deposit type 1 or 2, and the account number all
            ' digits and at most 7 long.
            If "" = jj.委託者コード Then
                errリスト.Add("「" & iコード名 & "コード」が未設定")
            ElseIf 10 < Len(jj.委託者コード) Then
                errリスト.Add("「" & iコード名 & "コード」が不正 <" & jj.委託者コード & ">")
            End If


            If 0 = jj.振替日 Then
                errリスト.Add("「振替日」が未設定")
            End If
            ' An unknown agent type stops the check with False before any collected errors are
            ' reported.
            Dim i集金代行業者 As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, 0, DateTime.MinValue, True)
            If i集金代行業者 Is Nothing Then
                MsgBox("未知の集金代行会社「" & mCashManager.mJisyaJoho.集金代行会社 & "」です。処理を中止します。")
                Return False
            End If
            If Not i集金代行業者.f_IsDataOK_自社情報_委託者名_上() Then
                If "" = jj.委託者名上 Then
                    errリスト.Add("「" & iコード名 & "名」が未設定")
                End If
            End If
            If Not i集金代行業者.f_IsDataOK_自社情報_取引銀行番号() Then
                If "" = jj.取引銀行番号 Then
                    errリスト.Add("「取引銀行番号」が未設定")
                ElseIf Not fc.s文字関係.Is全部数字(jj.取引銀行番号) OrElse 4 <> Len(jj.取引銀行番号) Then
                    errリスト.Add("「取引銀行番号」が不正 <" & jj.取引銀行番号 & ">")
                End If
            End If

            If Not i集金代行業者.f_IsDataOK_自社情報_取引支店番号() Then
                If "" = jj.取引支店番号 Then
                    errリスト.Add("「" & i口座記号名 & "」が未設定")
                ElseIf Not fc.s文字関係.Is全部数字(jj.取引支店番号) OrElse 3 <> Len(jj.取引支店番号) Then
                    errリスト.Add("「" & i口座記号名 & "」が不正 <" & jj.取引支店番号 & ">")
                End If
            End If

            If Not i集金代行業者.f_IsDataOK_自社情報_預金科目() Then
                ' For this agent type the deposit type is overwritten on jj instead of being
                ' reported as an error.
                If jj.集金代行会社 = c集金代行業者_0基本.en集金代行業者.ゆうちょ銀行.ToString Then
                    'ゆうちょ銀行はＪＩＳデータが不正確なので、利用では常に１として使用する。
                    jj.預金科目 = "1.普通預金"
                Else
                    If "" = jj.預金科目 Then
                        errリスト.Add("「預金科目」が未設定")
                    ElseIf 1 <> fc.ToInt(jj.預金科目, False) AndAlso 2 <> fc.ToInt(jj.預金科目, False) Then
                        errリスト.Add("「預金科目」が不正 <" & jj.預金科目 & ">")
                    End If
                End If
            End If

            If Not i集金代行業者.f_IsDataOK_自社情報_口座番号() Then
                If "" = jj.口座番号 Then
                    errリスト.Add("「口座番号」が未設定")
                ElseIf Not fc.s文字関係.Is全部数字(jj.口座番号) OrElse 7 < Len(jj.口座番号) Then
                    errリスト.Add("「口座番号」が不正 <" & jj.口座番号 & ">")
                End If
            End If

            ' The generic message always appears; the itemised list is shown only while Shift is
            ' held.
            If 0 < errリスト.Count Then
                MsgBox("自社情報の自動引落し情報に誤りがあります。" & vbCr & "各種登録情報の「自社情報」タブ画面で設定してください。")

                If My.Computer.Keyboard.ShiftKeyDown Then
                    Dim i_str As String = ""
                    For Each Under_itm As String In errリスト
                        i_str = i_str & vbCr & Under_itm
                    Next
                    MsgBox(i_str)
                End If
            End If

            ' True only when no rule produced a message.
            Return 0 = errリスト.Count

        End If
    End Function



#End Region

End Class

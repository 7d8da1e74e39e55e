' Keeps per-user monthly receivable and payment records: it loads them from a table, recomputes
' billed, collected and carried-over amounts, saves changed records under a lock, and applies an
' account-transfer reconciliation text file. Loading reads each row through Load1レコード, sorts by
' month and then user, and saves; saving first runs Calc利用者指定_前月_次月繰越分と保留分, which passes each
' user's previous record into Calc金額計算. Is更新あり is the shared change marker: setters raise it when
' a value differs, and a successful save clears it. Month-chaining, Insertデータが存在しないときだけ and
' Find直近の売掛入金データ depend on the list staying in month-then-user order.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Reflection
Imports System.DateTime
Imports TelmeVik.cV4_データ_売掛入金

Partial Public Class cV4_データ_売掛入金
    Inherits cデータ_基本

#Region " パブリックフィールド定義  ●●●追加をしたら、MyPublicFieldList()も見直すこと●●●  "

    ''' <summary>
    ''' The default status joins a "0." prefix with the enum member name. It is never empty, so
    ''' dbUpdateProc's empty-record skip does not apply to a record that keeps this default.
    ''' </summary>
    Public 状態 As String = CStr(0) & "." & en状態.利用者請求書から作成済み.ToString()

#End Region

#Region " 自動計算される項目  "

    ''' <summary>
    ''' Copies the carry-over of the active payment method from its computed _p value into the
    ''' stored field, then sets the total to the sum of all four _p values. Example: method 現金集金
    ''' with _p現金集金 = 3000, the others 0, and a stored total of 0 gives a total of 3000 and raises
    ''' Is更新あり.
    ''' </summary>
    Public Sub Set支払い方法_次月繰越し分()
        Dim 旧値 As Integer
        Dim 新値 As Integer = 0
        旧値 = 0
        ' Only the active method's stored field is refreshed here, and the other three keep their
        ' values. Any unmatched method, including an empty one, falls into the その他 bucket.
        Select Case _p支払い方法
            Case en支払い方法.口座自動引落
                旧値 = 自動引落し_次月繰越し分
                新値 = _p自動引落し_次月繰越し分
                自動引落し_次月繰越し分 = 新値
            Case en支払い方法.指定口座振込
                旧値 = 口座振込み_次月繰越し分
                新値 = _p口座振込み_次月繰越し分
                口座振込み_次月繰越し分 = 新値
            Case en支払い方法.現金集金
                旧値 = 現金集金_次月繰越し分
                新値 = _p現金集金_次月繰越し分
                現金集金_次月繰越し分 = 新値
            Case Else
                旧値 = その他_次月繰越し分
                新値 = _pその他_次月繰越し分
                その他_次月繰越し分 = 新値
        End Select
        If 旧値 <> 新値 Then Is更新あり = True
        旧値 = 合計_次月繰越し分
        新値 = _p自動引落し_次月繰越し分 + _p口座振込み_次月繰越し分 + _p現金集金_次月繰越し分 + _pその他_次月繰越し分
        If 旧値 <> 新値 Then
            合計_次月繰越し分 = 新値
            Is更新あり = True
        End If
    End Sub

    ''' <summary>
    ''' Billed total = common billed part + 合計_前月繰越し分 as it currently stands. Example: 10000 + 2500
    ''' = 12500. The flag is raised only when this differs from the stored total.
    ''' </summary>
    Public Sub Set合計_当月請求金額()
        Dim 旧値 As Integer = 合計_当月請求金額
        Dim 新値 As Integer = _p当月請求金額_共通部分
        新値 = 新値 + 合計_前月繰越し分
        If 旧値 <> 新値 Then
            合計_当月請求金額 = 新値
            Is更新あり = True
        End If
    End Sub

    Public ReadOnly Property _p顧客番号() As String
        Get
            ' The customer number is looked up from the user cache only once, while the cached
            ' value is empty. The result is padded with 20 spaces and then cut to 20 half-width
            ' characters, so it is always fixed width.
            If "" = m顧客番号 Then
                Dim cr As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)

                m顧客番号 = cr.KokyakuNo
            End If

            Return fc.s文字関係.Mid_半角文字数指定(m顧客番号 & fc.s文字関係.RepeatString(20, " "), 20, False)
        End Get
    End Property

    '更新された
    Public Property Is更新あり() As Boolean
        Get
            Return mIs更新あり
        End Get
        Set(ByVal Value As Boolean)
            mIs更新あり = Value
        End Set
    End Property
    '新規に追加されたデータ
    Public Property Is新規作成() As Boolean
        Get
            Return mIs新規作成
        End Get
        Set(ByVal Value As Boolean)
            mIs新規作成 = Value
            ' Setting True also marks the record as changed, so the saver picks it up. Setting
            ' False leaves Is更新あり as it is.
            If Value Then Is更新あり = True
        End Set
    End Property



    '★ロック管理下での処理で使用する情報
#End Region

#Region " 消し込み前処理、消し込みテキストの読み取り＋消し込み "

    ''' <summary>
    ''' Reads the file in the system default encoding and splits it on CRLF. It validates the
    ''' header, end and trailer lines with the collection-agency checker, stopping at the first
    ''' failure. Only when all three pass does it reconcile the remaining lines against
    ''' io売掛入金データリスト.
    ''' </summary>
    Public Shared Function Read口座振替消し込み用テキストデータ(ByVal 対象月_Int As Integer, ByVal io売掛入金データリスト As List(Of cV4_データ_売掛入金), ByVal fullPath As String, ByRef o口座振替消込み_結果リスト As List(Of cV4_データ_売掛入金)) As Boolean
        ' The shared result list is reset on every call and filled during reconciliation.
        m口座振替消込み_売掛入金データリスト = New List(Of cV4_データ_売掛入金)
        Dim ヘッダ部 As String
        Dim isOK As Boolean
        Dim 行リスト() As String = Split(My.Computer.FileSystem.ReadAllText(fullPath, System.Text.Encoding.Default), vbCrLf)
        ' Pads the array to at least four entries. Example: a one-line file has UBound 0, which
        ' becomes four slots, so the trailer and end indexes below fall on empty entries instead
        ' of going out of range.
        ReDim Preserve 行リスト(Max(3, UBound(行リスト)))
        ヘッダ部 = 行リスト(0)
        Dim トレーラ部 As String = ""
        isOK = False
        ' Nothing means the configured agency is unknown; the user is told, and False is returned.
        Dim 集金代行業者 As c集金代行業者_0基本 = c集金代行業者_0基本._CreateInstance(mCashManager.mJisyaJoho, 対象月_Int, Date.MinValue, False)
        If 集金代行業者 Is Nothing Then
            MsgBox("未知の集金代行会社「" & mCashManager.mJisyaJoho.集金代行会社 & "」です。処理を中止します。", MsgBoxStyle.OkOnly)
            Return False
        Else
            Dim エンド部 As String
            Dim 行_リスト As List(Of String)
            With 集金代行業者
                トレーラ部 = 行リスト(行リスト.Length - 2 - 1)
                エンド部 = 行リスト(行リスト.Length - 1 - 1)
                isOK = .f_Invoke消込み用Text_項目チェック_1ヘッダ部(ヘッダ部)
                If isOK Then
                    isOK = .f_Invoke消込み用Text_項目チェック_9エンド部(エンド部)
                    If isOK Then
                        isOK = .f_Invoke消込み用Text_項目チェック_8トレーラ部(トレーラ部, Nothing)
                        If isOK Then
                            行_リスト = New List(Of String)(行リスト)
                            行_リスト.RemoveAt(0)
                            isOK = set利用者ごとの消込み用テキストによる消込み(行_リスト, 集金代行業者, io売掛入金データリスト)
                            ' The output is assigned only after all three checks pass; otherwise
                            ' the caller's value is left unchanged.
                            o口座振替消込み_結果リスト = m口座振替消込み_売掛入金データリスト
                        End If
                    End If
                End If
            End With
            Return isOK
        End If
    End Function
#End Region

#Region " 全データ読込み・保存 "

    Public Shared ReadOnly Property _MyPublicFieldList() As FieldInfo()
        Get
            ' The public-field array is built by reflection once, while it is still empty. Load,
            ' save and Clone all use it, so a new public field is passed to them automatically.
            If UBound(mPublicFields) < 0 Then mPublicFields = New cV4_データ_売掛入金().GetType().GetFields()
            Return mPublicFields
        End Get
    End Property

    ''' <summary>
    ''' Copies every public field by reflection, then the non-public state by hand. Is新規作成 is copied
    ''' last, and a True value there forces Is更新あり back to True.
    ''' </summary>
    Public Sub Clone(ByVal iOrgデータ As cV4_データ_売掛入金)
        For Each fi As FieldInfo In _MyPublicFieldList
            fi.SetValue(Me, fi.GetValue(iOrgデータ))
        Next
        更新キー = iOrgデータ.更新キー
        最終更新日 = iOrgデータ.最終更新日
        読込み直後の請求金額 = iOrgデータ.読込み直後の請求金額
        _p前月時点_未収分累計 = iOrgデータ._p前月時点_未収分累計
        m顧客番号 = iOrgデータ.m顧客番号
        m保険者番号 = iOrgデータ.m保険者番号
        m被保険者番号 = iOrgデータ.m被保険者番号
        Is更新あり = iOrgデータ.Is更新あり
        Is新規作成 = iOrgデータ.Is新規作成
    End Sub

    Public Shared Sub Load1レコード(ByVal item As cV4_データ_売掛入金, ByVal adoObj As cAdo)
        adoObj.Load_1レコード(item, _MyPublicFieldList)
        item.備考 = fc.s文字関係.DecodeChar(item.備考, True)
        ' Keeps the billed amount exactly as loaded, before any recalculation changes it.
        item.読込み直後の請求金額 = item._p当月_請求金額
    End Sub

    ''' <summary>
    ''' Loads every row and turns null amounts into integers. A record that was debited successfully
    ''' but shows 0 collected gets its collected amount set to the month's auto-debit bill. The list
    ''' is then sorted and saved, so loading can itself write to the database.
    ''' </summary>
    Public Shared Function Load全データ読込みと再計算による更新あり(Optional ByVal adoObj As cAdo = Nothing) As List(Of cV4_データ_売掛入金)
        If adoObj Is Nothing Then adoObj = fc.AdoObj_Seq
        Dim リスト As New List(Of cV4_データ_売掛入金)
        For Each ado As cAdo In New SelectAll(_TBL名, "", "", adoObj)
            Dim item As New cV4_データ_売掛入金
            Load1レコード(item, ado)
            With item
                .最終更新日 = ado.GetDate("レコード更新情報")
                .当月請求金額_保険内 = mAdo.Null2Int(.当月請求金額_保険内)
                .当月請求金額_保険外 = mAdo.Null2Int(.当月請求金額_保険外)
                .当月調整金額1 = mAdo.Null2Int(.当月調整金額1)
                Dim 回収済み金額 As Integer = mAdo.Null2Int(.自動引落し_回収済み金額)
                If ._p支払い方法 = en支払い方法.口座自動引落 AndAlso ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.振替済み AndAlso 0 = 回収済み金額 Then .自動引落し_回収済み金額 = ._p自動引落し_当月請求金額
            End With
            リスト.Add(item)
        Next
        リスト = Sort(リスト)
        ' An empty user argument means every user in the list is recalculated.
        Saveリスト内の全売掛入金データ保存_さらに保存直前に再計算あり(リスト, "")
        Return リスト
    End Function

    Public Shared Function s_Sort売掛入金データ(ByVal i売掛入金データ_リスト As List(Of cV4_データ_売掛入金)) As List(Of cV4_データ_売掛入金)
        Dim ソート後リスト As New List(Of cV4_データ_売掛入金)
        Dim ソート用リスト As New List(Of cソート用_売掛入金データ_利用者キャッシュを継承)
        For Each item As cV4_データ_売掛入金 In i売掛入金データ_リスト
            Dim ソート用 As New cソート用_売掛入金データ_利用者キャッシュを継承
            With ソート用
                Dim cr As cCashRiyosya = mCashManager.Get利用者情報(item.FK_利用者)
                ' The sort key starts with the six-digit month, so the kana ordering applies
                ' within each month.
                .KanaSei = Format(item.対象年月, "000000") & "_" & cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(cr.KanaSei)
                .KanaMei = cr.KanaMei
                .売掛入金データ = item
            End With
            ソート用リスト.Add(ソート用)
        Next
        ソート用リスト.Sort(New cCashComparer(Of cソート用_売掛入金データ_利用者キャッシュを継承)(en.ソート順.昇順))
        For Each ソート用 As cソート用_売掛入金データ_利用者キャッシュを継承 In ソート用リスト
            ソート後リスト.Add(ソート用.売掛入金データ)
        Next
        Return ソート後リスト
    End Function

    Public Shared Function Saveリスト内の全売掛入金データ保存_さらに保存直前に再計算あり(ByVal iリスト As List(Of cV4_データ_売掛入金), ByVal i指定_利用者 As String) As Boolean
        ' Recalculates first; a save is also triggered if any item was already flagged before the
        ' recalculation.
        Dim is更新 As Boolean = Calc利用者指定_前月_次月繰越分と保留分(iリスト, i指定_利用者, Nothing)
        Dim isOK As Boolean = True
        For Each item As cV4_データ_売掛入金 In iリスト
            If item.Is更新あり Then
                is更新 = True
                Exit For
            End If
        Next
        If is更新 Then
            ' The callback receives only the ADO object, so the list is passed through this shared
            ' field and cleared afterwards.
            dbUpdate用_更新データ_リスト = iリスト
            Dim adoObj As cAdo = fc.AdoObj_Upd
            isOK = adoObj.LockありのDB更新(AddressOf dbUpdateProc)
            ' Flags are cleared only when the locked update succeeds, so a failed save leaves them
            ' set for the next attempt.
            If isOK Then
                For Each item As cV4_データ_売掛入金 In iリスト
                    If item.Is更新あり Then
                        item.Is更新あり = False
                        item.Is新規作成 = False
                    End If
                Next
            End If
            dbUpdate用_更新データ_リスト = Nothing
        End If
        Return isOK
    End Function

    ''' <summary>
    ''' Collects the key of every flagged record, then updates the existing rows that match those
    ''' keys. New records are appended, except new ones with a zero total, an empty remark and an
    ''' empty status; those are skipped, though their keys stay in the update list. Returns True on
    ''' every path.
    ''' </summary>
    Private Shared Function dbUpdateProc(ByVal adoObj As cAdo) As Boolean
        Dim 件数 As Integer
        Dim 更新キーリスト As New cSqlString
        件数 = 0
        Dim 追加リスト As New List(Of cV4_データ_売掛入金)
        For Each item As cV4_データ_売掛入金 In dbUpdate用_更新データ_リスト
            If item.Is更新あり Then
                件数 += 1
                Debug.Print("cV4_データ_売掛入金管理.データ保存()：" & Format(件数, "00") & "件目 " & item.氏名 & " さん " & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(item.対象年月), False) & "分 " & CStr(IIf(item.Is新規作成, "を追加", "を変更")))
                更新キーリスト.Add(item.更新キー, "'", ",", "")
                If item.Is新規作成 Then
                    If 0 = item.合計_当月請求金額 AndAlso "" = item.備考 AndAlso "" = item.状態 Then Continue For
                    追加リスト.Add(item)
                End If
            End If
        Next
        If 0 < 更新キーリスト.List.Length Then
            ' Each selected row is matched to its record by key and overwritten with that record's
            ' public fields.
            For Each ado As cAdo In New SelectUpdate(_TBL名, 更新キーリスト.Text("更新キー", False, False), adoObj)
                Dim dbの更新キー As String = ado.GetString("更新キー")
                For Each item As cV4_データ_売掛入金 In dbUpdate用_更新データ_リスト
                    If item.更新キー = dbの更新キー Then
                        ado.Save_1レコード(item, _MyPublicFieldList)
                        Exit For
                    End If
                Next
            Next
            ' Appends are reached only through the non-empty key list, which always holds the keys
            ' of any new records.
            If 0 < 追加リスト.Count Then
                For Each ado As cAdo In New SelectAppend(_TBL名, adoObj)
                    For Each item As cV4_データ_売掛入金 In 追加リスト
                        ado.Append()
                        ' A record without a key gets a fresh GUID just before it is written.
                        If "" = item.更新キー Then item.更新キー = Guid.NewGuid().ToString()
                        ado.Save_1レコード(item, _MyPublicFieldList)
                    Next
                Next
            End If
        End If
        Return True
    End Function

#End Region


#Region " 汎用(利用者、年月分の)売掛入金データ読み書き "

    ''' <summary>
    ''' Expects the list to be ordered by month and then user. If a record with the same month and
    ''' user exists, that record is returned and nothing is inserted. Otherwise the new record goes
    ''' before the first later month or the first larger user in the same month. Example: [202401/A,
    ''' 202401/C, 202402/A] with 202401/B inserts at index 1.
    ''' </summary>
    Public Shared Function Insertデータが存在しないときだけ(ByVal iリスト As List(Of cV4_データ_売掛入金), ByVal i売掛入金データ As cV4_データ_売掛入金) As cV4_データ_売掛入金
        Dim 挿入位置 As Integer = -1
        For i As Integer = 0 To iリスト.Count - 1
            Dim item As cV4_データ_売掛入金 = iリスト(i)
            If item.対象年月 = i売掛入金データ.対象年月 Then
                If item.FK_利用者 = i売掛入金データ.FK_利用者 Then Return item
                If i売掛入金データ.FK_利用者 < item.FK_利用者 Then
                    挿入位置 = i
                    Exit For
                End If
            End If
            If i売掛入金データ.対象年月 < item.対象年月 Then
                挿入位置 = i
                Exit For
            End If
        Next
        If 挿入位置 < 0 Then
            iリスト.Add(i売掛入金データ)
        Else
            iリスト.Insert(挿入位置, i売掛入金データ)
        End If
        Return i売掛入金データ
    End Function

    ''' <summary>
    ''' A linear search by user and month. A match is overwritten only when forced, and is then
    ''' flagged as changed. A record with no match is appended at the end, outside sort order.
    ''' </summary>
    Public Shared Sub Add(ByVal iリスト As List(Of cV4_データ_売掛入金), ByVal i売掛入金データ As cV4_データ_売掛入金, Optional ByVal is強制で入れ替える As Boolean = False)
        For Each item As cV4_データ_売掛入金 In iリスト
            With item
                If .FK_利用者 = i売掛入金データ.FK_利用者 AndAlso .対象年月 = i売掛入金データ.対象年月 Then
                    If is強制で入れ替える Then
                        .Clone(i売掛入金データ)
                        .Is新規作成 = i売掛入金データ.Is新規作成
                        .Is更新あり = True
                    End If
                    Return
                End If
            End With
        Next
        iリスト.Add(i売掛入金データ)
    End Sub

    Public Shared Function Sort(ByVal iリスト As List(Of cV4_データ_売掛入金)) As List(Of cV4_データ_売掛入金)
        Dim データ配列() As cV4_データ_売掛入金
        Dim キー配列() As String
        Dim キーリスト As New List(Of String)
        For Each item As cV4_データ_売掛入金 In iリスト
            With item
                キーリスト.Add(.対象年月 & "_" & .FK_利用者)
            End With
        Next
        データ配列 = iリスト.ToArray()
        キー配列 = キーリスト.ToArray()
        ' The string keys "YYYYMM_user" sort month first for six-digit months, and the records are
        ' reordered with their keys. The input list itself is left untouched.
        Array.Sort(キー配列, データ配列)
        Return New List(Of cV4_データ_売掛入金)(データ配列)
    End Function

    ''' <summary>
    ''' Returns the user's last record dated before the given month, stopping at the first record on
    ''' or after it. The list must be in ascending month order. Returns Nothing if no record is
    ''' earlier.
    ''' </summary>
    Public Shared Function Find直近の売掛入金データ(ByVal iリスト As List(Of cV4_データ_売掛入金), ByVal iFK_利用者 As String, ByVal i対象年月YYYYMM_Int As Integer) As cV4_データ_売掛入金
        Dim 直近データ As cV4_データ_売掛入金 = Nothing
        For Each item As cV4_データ_売掛入金 In iリスト
            If item.FK_利用者 = iFK_利用者 Then
                If i対象年月YYYYMM_Int <= item.対象年月 Then Exit For
                直近データ = item
            End If
        Next
        Return 直近データ
    End Function

    Public Shared Function Get利用者指定_売掛入金データ_リスト(ByVal iリスト As List(Of cV4_データ_売掛入金), ByVal iFK_利用者 As String) As List(Of cV4_データ_売掛入金)
        Dim 結果リスト As New List(Of cV4_データ_売掛入金)
        For Each item As cV4_データ_売掛入金 In iリスト
            If item.FK_利用者 = iFK_利用者 Then 結果リスト.Add(item)
        Next
        Return 結果リスト
    End Function

    Public Shared Function Get対象年月分指定_リスト(ByVal iリスト As List(Of cV4_データ_売掛入金), ByVal i対象年月YYYYMM_Int As Integer) As List(Of cV4_データ_売掛入金)
        Dim 結果リスト As New List(Of cV4_データ_売掛入金)
        For Each item As cV4_データ_売掛入金 In iリスト
            If item.対象年月 = i対象年月YYYYMM_Int Then 結果リスト.Add(item)
        Next
        Return 結果リスト
    End Function

    Public Shared Function Calc利用者指定_前月_次月繰越分と保留分(ByVal iリスト As List(Of cV4_データ_売掛入金), ByVal iFK_利用者 As String, Optional ByVal i前月_売掛入金データ As cV4_データ_売掛入金 = Nothing) As Boolean
        Dim 利用者リスト As New cSqlString
        Dim is更新 As Boolean
        If "" <> iFK_利用者 Then
            利用者リスト.Add(iFK_利用者, "", ",", "")
        Else
            For Each item As cV4_データ_売掛入金 In iリスト
                利用者リスト.Add(item.FK_利用者, True, "", ",", "")
            Next
        End If
        is更新 = False
        For Each fk利用者 As String In 利用者リスト.List
            Dim 利用者データ_リスト As List(Of cV4_データ_売掛入金) = Get利用者指定_売掛入金データ_リスト(iリスト, fk利用者)
            Dim 前月データ As cV4_データ_売掛入金 = Nothing
            ' The caller's previous-month record is used only for the explicitly named user's
            ' first record; every later record takes the one before it.
            If "" <> iFK_利用者 AndAlso fk利用者 = iFK_利用者 Then 前月データ = i前月_売掛入金データ
            For j As Integer = 0 To 利用者データ_リスト.Count - 1
                Dim item As cV4_データ_売掛入金 = 利用者データ_リスト(j)
                With item
                    If 0 < j Then 前月データ = 利用者データ_リスト(j - 1)
                    ' Calc金額計算 returns the record's flag, so a record already flagged before this
                    ' call also counts as an update.
                    If .Calc金額計算(前月データ) Then is更新 = True
                End With
            Next
        Next
        Return is更新
    End Function

    ''' <summary>
    ''' Takes the cumulative outstanding amount and the carry-over from the previous record, or zero
    ''' when there is none. It then runs the five setters in this order, each relying on the totals
    ''' set before it.
    ''' </summary>
    Public Function Calc金額計算(Optional ByVal i前月_未収分データ As cV4_データ_売掛入金 = Nothing) As Boolean
        With Me
            If i前月_未収分データ Is Nothing Then
                ._p支払い方法_前月繰越分 = 0
                ._p前月時点_未収分累計 = 0
            Else
                ._p前月時点_未収分累計 = i前月_未収分データ.当月時点_未収分累計
                ._p支払い方法_前月繰越分 = i前月_未収分データ._p支払い方法_次月繰越分
            End If
            .Set合計_当月請求金額()
            .Set合計_回収済み金額()
            .Set合計_当月のみ未回収分()
            .Set当月時点_未収分累計()
            .Set支払い方法_次月繰越し分()
        End With
        Return Is更新あり
    End Function

    ''' <summary>
    ''' Builds the common part of a record. The insurer numbers come from the arguments or, if those
    ''' are empty, from the insurance record valid at the end of the month. Auto-debit is kept only
    ''' when today's month lies within the transfer start and end dates, with a null end meaning no
    ''' end. A method containing "その他" is replaced by the user's other-method text.
    ''' </summary>
    Private Shared Sub create売掛入金データ_基本部分(ByRef o売掛入金データ As cV4_データ_売掛入金, ByVal cr As cCashRiyosya, ByVal i対象年月YYYYMM_Int As Integer, Optional ByVal i保険者番号 As String = "", Optional ByVal i被保険者番号 As String = "")
        Dim ch As cCashHokensyo = cr.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(i対象年月YYYYMM_Int), False, "")
        Dim 当月YM As Integer
        Dim 支払方法 As String
        With o売掛入金データ
            If "" = .更新キー Then .更新キー = Guid.NewGuid().ToString()
            .FK_利用者 = cr.PK_Key
            .氏名 = cr.simei
            If "" <> i保険者番号 Then
                ._p保険者番号 = i保険者番号
                ._p被保険者番号 = i被保険者番号
            Else
                ._p保険者番号 = ch.HokensyaNo
                ._p被保険者番号 = ch.HihoNo
            End If
            .対象年月 = i対象年月YYYYMM_Int
            .請求データ作成_年月日 = fc.d日付関係.当日()
            .振替日 = mCashManager.mJisyaJoho.振替日
            支払方法 = cr.支払方法
            当月YM = fc.d日付関係.西暦YM_Int(fc.d日付関係.当日())
            If cr.支払方法 = cデータ_利用者_基本.支払い方法_自動引落し() Then
                ' Example: start 202304, no end, today in 202405 keeps auto-debit. The check uses
                ' today's month, not the target month.
                If Not (fc.d日付関係.西暦YM_Int(cr.口座振替_開始日) <= 当月YM AndAlso (mAdo.isNullDate(cr.口座振替_終了日) OrElse 当月YM <= fc.d日付関係.西暦YM_Int(cr.口座振替_終了日))) Then
                    支払方法 = ""
                End If
            End If
            If 0 < InStr(支払方法, "その他") Then 支払方法 = cr.支払方法_その他
            .支払い方法 = 支払方法
        End With
    End Sub

    Public Sub Set初期設定(ByVal cr As cCashRiyosya, ByVal i保険者番号 As String, ByVal i被保険者番号 As String, ByVal i対象年月 As Integer, ByVal i請求年月日 As Date, Optional ByVal i振替日 As Integer = 0, Optional ByVal i当月請求分_保険分金額 As Integer = 0, Optional ByVal i当月請求分_保険外金額 As Integer = 0)
        create売掛入金データ_基本部分(Me, cr, i対象年月, i保険者番号, i被保険者番号)
        請求年月日 = i請求年月日
        当月請求金額_保険内 = i当月請求分_保険分金額
        当月請求金額_保険外 = i当月請求分_保険外金額
        Set支払い方法_当月請求金額()
        ' A record whose transfer request was already reconciled keeps its transfer result; any
        ' other record is reset to unknown.
        If _p状態 = en状態.振替依頼情報消し込み済み Then Return
        _p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.不明
    End Sub

    ''' <summary>
    ''' Creates next month's record from a previous one (for example 202412 gives 202501),
    ''' recalculated with that record as its previous month. It is set to unknown transfer result,
    ''' marked unpaid when the bill is nonzero, and flagged as new and changed.
    ''' </summary>
    Public Shared Function Set前月からの繰越し分による翌月データ(ByVal i前月の売掛入金データ As cV4_データ_売掛入金) As cV4_データ_売掛入金
        Dim cr As cCashRiyosya
        Dim 翌月末 As Date
        Dim 翌月データ As New cV4_データ_売掛入金
        cr = mCashManager.Get利用者情報(i前月の売掛入金データ.FK_利用者)
        翌月末 = fc.d日付関係.月末(fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i前月の売掛入金データ.対象年月), 1))
        create売掛入金データ_基本部分(翌月データ, cr, fc.d日付関係.西暦YM_Int(翌月末), "", "")
        With 翌月データ
            .Calc金額計算(i前月の売掛入金データ)
            .Set合計_当月請求金額()
            ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.不明
            If 0 <> ._p当月_請求金額 Then ._p支払い方法_未回収フラグ = True
            .Is新規作成 = True
            .Is更新あり = True
        End With
        Return 翌月データ
    End Function

#End Region

End Class

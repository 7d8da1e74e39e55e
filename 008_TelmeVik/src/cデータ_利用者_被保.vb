Option Explicit On
Option Strict On

Imports System.Reflection.MethodBase
Imports fc.MyLib
Imports fc.MyLib.file
Imports fcFaxProvider.Com.DataClass

Public Class cデータ_利用者_被保
    Inherits cデータ_基本

    ''' <summary>
    ''' Composite key written by SaveData_Lock直後 for new rows only: selected user key, insurer
    ''' number, insured number, start and end dates joined by underscores; an existing row keeps the
    ''' key it was loaded with.
    ''' </summary>
    Public PK_被保険者証 As String
    ''' <summary>
    ''' Owning user's key; set from mFirstCare_共通情報.Selected利用者Key on insert and used as the filter
    ''' for every reload, update and cache refresh in this class.
    ''' </summary>
    Public FK_利用者 As String
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public 認定申請_状態 As String
    Public 要介護状態区分等 As String
    ''' <summary>
    ''' Certified period. remake保険証データ may rewrite the end date of stored rows so that successive
    ''' certificates chain day to day; the start is written back as loaded.
    ''' </summary>
    Public 認定の有効期間_開始 As DateTime
    Public 認定の有効期間_終了 As DateTime
    ''' <summary>
    ''' Displayed period: the fallback wherever a certified date is null (key building, sorting,
    ''' chaining, schedule range), and the limit up to which an older certificate's end may be
    ''' stretched.
    ''' </summary>
    Public 表示_有効期間_開始 As DateTime
    Public 表示_有効期間_終了 As DateTime
    ''' <summary>
    ''' Period used when the insurer number differs; it takes priority in the _被保険者証記載期間 properties
    ''' and remake保険証データ copies it onto another certificate whose displayed period equals it
    ''' exactly.
    ''' </summary>
    Public 保険者番号が異なるときの_認定の有効期間_開始日 As DateTime
    Public 保険者番号が異なるときの_認定の有効期間_終了日 As DateTime
    Public 交付年月日 As DateTime
    Public 認定年月日 As DateTime

    Public 住所_郵便番号 As String
    Public 住所_都道府県 As String
    Public 住所_市区町村 As String
    Public 住所_その他 As String
    Public 住所_その他2 As String

    ''' <summary>
    ''' Three support-provider slots. On print each number is resolved to a name through make支援事業所情報
    ''' with service kind 43 and its notification date goes under it, except when the care level
    ''' contains "要支援".
    ''' </summary>
    Public 支援事業者_番号1 As String
    Public 支援事業者_名称1_届出年月日 As DateTime
    Public 支援事業者_担当者1 As String

    Public 支援事業者_番号2 As String
    Public 支援事業者_名称2_届出年月日 As DateTime
    Public 支援事業者_担当者2 As String

    Public 支援事業者_番号3 As String
    Public 支援事業者_名称3_届出年月日 As DateTime
    Public 支援事業者_担当者3 As String

    ''' <summary>
    ''' Service-kind texts print only from after their first "." with "介護予防" shortened to "予防"; a
    ''' limit prints only when it is above zero.
    ''' </summary>
    Public 区分_訪問通所_サービス種類1 As String
    Public 区分_訪問通所_サービス種類1限度額 As Integer
    Public 区分_訪問通所_サービス種類2 As String
    Public 区分_訪問通所_サービス種類2限度額 As Integer
    Public 区分_訪問通所_サービス種類3 As String
    Public 区分_訪問通所_サービス種類3限度額 As Integer

    ''' <summary>
    ''' Three benefit-restriction slots; make制限内容 turns each into up to three short print lines,
    ''' with its start and end dates printed beside them.
    ''' </summary>
    Public 給付制限_内容1 As String
    Public 給付制限_区分1 As String
    Public 給付制限_給付率1 As Integer
    Public 給付制限_内容1開始日付 As DateTime
    Public 給付制限_内容1終了日付 As DateTime

    Public 給付制限_内容2 As String
    Public 給付制限_区分2 As String
    Public 給付制限_給付率2 As Integer
    Public 給付制限_内容2開始日付 As DateTime
    Public 給付制限_内容2終了日付 As DateTime

    Public 給付制限_内容3 As String
    Public 給付制限_区分3 As String
    Public 給付制限_給付率3 As Integer
    Public 給付制限_内容3開始日付 As DateTime
    Public 給付制限_内容3終了日付 As DateTime

    ''' <summary>
    ''' Facility kinds print from their fourth character on; names wrap at ten characters into two
    ''' lines.
    ''' </summary>
    Public 介護保険施設_1種類 As String
    Public 介護保険施設_1名称 As String
    Public 介護保険施設_1入所年月日 As DateTime
    Public 介護保険施設_1退所年月日 As DateTime

    Public 介護保険施設_2種類 As String
    Public 介護保険施設_2名称 As String
    Public 介護保険施設_2入所年月日 As DateTime
    Public 介護保険施設_2退所年月日 As DateTime

    ''' <summary>
    ''' Printed instead of the support-provider slots when the care level contains "要支援": looked up
    ''' by primary key and shown with its service-kind-46 name.
    ''' </summary>
    Public 地域包括支援センター事業者番号 As String
    Public 地域包括支援センター担当者専門員番号 As String

    Public 認知症 As String
    Public 認定審査会の意見 As String


    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function

    ''' <summary>
    ''' Declared Shadows rather than Overrides, so this summary runs only when the call goes through
    ''' a variable typed as this class; through a base or Object reference the inherited ToString
    ''' runs. The user's name comes from mCashManager's cache keyed by FK_利用者, and dates are
    ''' formatted in the Japanese era.
    ''' </summary>
    Public Shadows Function ToString() As String
        Dim wStr As String = ""
        wStr &= mCashManager.Get利用者情報(Me.FK_利用者).simei & "(" & Me.FK_利用者 & ") "
        wStr &= "保:" & 保険者番号 & " 被保:" & 被保険者番号 & " " & 認定申請_状態 & " " & 要介護状態区分等
        wStr &= "支援:" & Me.支援事業者_番号1 & " 届出:" & fc.d日付関係.和暦YMD(Me.支援事業者_名称1_届出年月日, False) & " 包括:" & Me.地域包括支援センター事業者番号
        wStr &= " 期間:" & fc.d日付関係.和暦YMD(Me.認定の有効期間_開始, False) & " ～ " & fc.d日付関係.和暦YMD(Me.認定の有効期間_終了, False)
        wStr &= " <表示>:" & fc.d日付関係.和暦YMD(Me.表示_有効期間_開始, False) & " ～ " & fc.d日付関係.和暦YMD(Me.表示_有効期間_終了, False)
        Return wStr
    End Function

    ''' <summary>
    ''' 被保険者の期間（開始日）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property _被保険者証記載期間_開始日() As DateTime
        Get
            ' Fallback chain for the printed start: different-insurer start, then displayed start,
            ' then certified start; each step is taken only when mAdo.isNullDate reports the
            ' previous one empty, so the result can itself still be a null date.
            Dim wDate As DateTime = Me.保険者番号が異なるときの_認定の有効期間_開始日
            If mAdo.isNullDate(wDate) Then
                wDate = Me.表示_有効期間_開始
                If mAdo.isNullDate(wDate) Then
                    wDate = Me.認定の有効期間_開始
                End If
            End If
            Return wDate
        End Get
    End Property

    ''' <summary>
    ''' 被保険者の期間（終了日）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property _被保険者証記載期間_終了日() As DateTime
        Get
            ' Same three-step fallback as the start property, applied to end dates; faces one and
            ' two both print it.
            Dim wDate As DateTime = Me.保険者番号が異なるときの_認定の有効期間_終了日
            If mAdo.isNullDate(wDate) Then
                wDate = Me.表示_有効期間_終了
                If mAdo.isNullDate(wDate) Then
                    wDate = Me.認定の有効期間_終了
                End If
            End If
            Return wDate
        End Get
    End Property


    ''' <summary>
    ''' Defaults to False, so Is保存時に新規追加確認必要 reports that an insert needs confirmation unless a
    ''' caller sets Is新規追加_不可 first.
    ''' </summary>
    Private mIs新規追加_不可 As Boolean = False

    Public Property Is新規追加_不可() As Boolean
        Get

            Return mIs新規追加_不可
        End Get

        Set(value As Boolean)
            mIs新規追加_不可 = value
        End Set
    End Property

    ''' <summary>
    ''' The parameterless form binds to the certificate table with no item list; remake保険証データ uses
    ''' it to create each reloaded row.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "M_利用者情報_被保険者証")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' The key and the two period pairs that SaveData_Lock直後 and remake保険証データ alter are passed
        ' to the base class's ModifyList straight after base construction.
        Me.ModifyList("PK_被保険者証")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("認定の有効期間_開始")
        Me.ModifyList("認定の有効期間_終了")
        Me.ModifyList("保険者番号が異なるときの_認定の有効期間_開始日")
        Me.ModifyList("保険者番号が異なるときの_認定の有効期間_終了日")
    End Sub

    Public Overrides Sub ClearData()
        MyBase.ClearData()
    End Sub

    ''' <summary>
    ''' Returns True unless Is新規追加_不可 is set; oMsgInf is left untouched.
    ''' </summary>
    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        Return Not Is新規追加_不可
    End Function

    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' The key parts come from the globally selected user, not from this object's FK_利用者, so
        ' that selection must point at the right user before a new certificate is saved.
        Dim wKey As String = mFirstCare_共通情報.Selected利用者Key
        Dim wKaisi As DateTime = Me.認定の有効期間_開始
        Dim wSyuury As DateTime = Me.認定の有効期間_終了
        If isNew Then
            ' If either certified date is null, both parts switch to the displayed dates, so the
            ' key never mixes a certified start with a displayed end.
            If mAdo.isNullDate(wKaisi) Or mAdo.isNullDate(wSyuury) Then
                wKaisi = Me.表示_有効期間_開始
                wSyuury = Me.表示_有効期間_終了
            End If

            ' Example: user key K, insurer number H and insured number N give
            ' "K_H_N_<start>_<end>", with both dates in the 西暦YMD format. Rows that are not new
            ' keep PK and FK unchanged.
            Me.PK_被保険者証 = String.Format("{0}_{1}_{2}_{3}_{4}", wKey, _
                                                  Me.保険者番号, Me.被保険者番号, _
                                                  fc.d日付関係.西暦YMD(wKaisi), fc.d日付関係.西暦YMD(wSyuury))
            Me.FK_利用者 = wKey
        End If

        ' Returns True on every path; nothing in this hook rejects the save.
        Return True
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        ' When a new-row save fails, 更新キー is cleared so the object does not keep whatever update
        ' key the failed attempt left on it.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then
            If isNew Then
                Me.更新キー = ""
            End If
            Return False
        End If

        ' remake runs only after the base write succeeds. A False from it, which comes from a
        ' care-level conflict not overridden with Shift, makes the whole save report failure, with
        ' the same key clearing for new rows.
        If Not remake保険証データ(adoObj) Then
            If isNew Then
                Me.更新キー = ""
            End If
            Return False
        End If
        ' The user's cached management info is refreshed only when both steps succeed.
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)
        Return True
    End Function

    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean

        ' After a successful delete the remaining certificates are re-chained by remake; its
        ' conflict check runs only for a loaded row whose 更新キー equals this object's.
        If Not MyBase.DeleteData_Ado(adoObj) Then
            Return False
        End If

        If Not remake保険証データ(adoObj) Then
            Return False
        End If
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)

        Return True
    End Function


    ''' <summary>
    ''' Reloads all rows of FK_利用者, sorts them newest first and walks them adjusting certified end
    ''' dates. The row matching this object's 更新キー is checked against the plan and actual tables,
    ''' changed dates are written back, and different-insurer periods are propagated. Returns True
    ''' when there are no rows, and False only when a conflict is reported and Shift is not held.
    ''' </summary>
    Private Function remake保険証データ(ByVal adoObj As cAdo) As Boolean
        Dim wErrFlag As Boolean = False

        ' Single quotes in the key are doubled before it goes into the SQL text; the same escaping
        ' is repeated for the schedule queries and the update pass.
        Dim wSelectWhere As String = String.Format("[FK_利用者] = '{0}'", Replace(FK_利用者, "'", "''"))

        Dim wIsたぶん表示変わってる As Boolean = False
        Dim wArray = New List(Of cデータ_利用者_被保)

        With adoObj
            ' Each row is loaded into a fresh instance made with the parameterless constructor, so
            ' the list holds objects separate from Me.
            .GetRs_SelectAll(Me.SQL_TblName, wSelectWhere, "")
            While Not .EOF
                Dim wData As New cデータ_利用者_被保
                wData.LoadData_Ado(adoObj)
                wArray.Add(wData)
                .MoveNext()
            End While

            ' No rows for this user: nothing to chain or check, so success is reported.
            If wArray.Count = 0 Then
                Return True
            End If
        End With

        ' After sorting, index 0 has the latest effective start (certified start, else displayed
        ' start); equal starts are ordered by later end first.
        wArray.Sort(New cソート_保険証_開始期間が大きい順)


        ' wT carries "the day before the newer neighbour's start". Example: a newer certificate
        ' starting on the 10th gives wT = the 9th of that month.
        Dim wK As DateTime = Nothing
        Dim wS As DateTime = Nothing
        Dim wT As DateTime = Nothing
        Dim xiIndex As Int32
        For xiIndex = 0 To wArray.Count - 1

            ' wK and wS are the effective start and end of the current row. Falling back to a
            ' displayed date also raises the write-back flag, so the update pass runs even if no
            ' end date moves.
            wK = wArray(xiIndex).認定の有効期間_開始
            If mAdo.isNullDate(wK) Then
                wK = wArray(xiIndex).表示_有効期間_開始
                wIsたぶん表示変わってる = True
            End If
            wS = wArray(xiIndex).認定の有効期間_終了
            If mAdo.isNullDate(wS) Then
                wS = wArray(xiIndex).表示_有効期間_終了
                wIsたぶん表示変わってる = True
            End If

            If xiIndex = 0 Then
                ' DateSerial turns day 0 into the last day of the previous month, so a start on
                ' the 1st yields the previous month's final day. For the newest row only, the
                ' certified end is stretched to the displayed end when that is later.
                wT = DateSerial(fc.d日付関係.西暦Y_Int(wK), fc.d日付関係.西暦M_Int(wK), fc.d日付関係.日付D_Int(wK) - 1)
                '先頭
                If (wS < wArray(xiIndex).表示_有効期間_終了) Then
                    '表示が長い
                    wArray(xiIndex).認定の有効期間_終了 = wArray(xiIndex).表示_有効期間_終了
                    wIsたぶん表示変わってる = True
                End If

            Else
                ' Gap: an older row ending before wT gets its certified end pushed to wT, but only
                ' if its displayed end reaches at least wT. Example: the newer row starts on the
                ' 1st and the older ends on the 20th with its displayed end on the month's last
                ' day, so the end becomes that last day. Overlap: an older row ending after wT is
                ' cut back to wT unconditionally.
                If wS < wT Then
                    If (wT <= wArray(xiIndex).表示_有効期間_終了) Then
                        wArray(xiIndex).認定の有効期間_終了 = wT

                        wIsたぶん表示変わってる = True
                    End If

                ElseIf (wT < wS) Then
                    'こっちが古い。
                    wArray(xiIndex).認定の有効期間_終了 = wT
                    wIsたぶん表示変わってる = True
                End If
                ' wT is recomputed from this row's start only after the comparison, so the next,
                ' older row is measured against this one; an end already equal to wT is left
                ' alone.
                wT = DateSerial(fc.d日付関係.西暦Y_Int(wK), fc.d日付関係.西暦M_Int(wK), fc.d日付関係.日付D_Int(wK) - 1)
            End If


            ' Only care levels exactly "要支援１" or "要支援２" (full-width digits) set this flag; the
            ' conflict check treats such certificates as preventive-care ones.
            Dim wはじめから居た人 As Boolean = False
            Select Case wArray(xiIndex).要介護状態区分等
                Case "要支援１", "要支援２"
                    wはじめから居た人 = True
            End Select

            ' The conflict check runs only for the loaded row whose 更新キー equals this object's;
            ' every other row is only re-chained.
            If 更新キー = wArray(xiIndex).更新キー Then
                Dim wHoukatuMsg As String = ""
                Dim wTargetTbl() As String = {"T_予定管理_居宅週間", "T_予定管理_居宅月間", _
                                              "T_実績管理_居宅_月間"}

                Dim wIs予定実績判定対象 As Boolean = False
                Dim wIs予定実績が変わるもの存在 As Boolean = False
                Dim wIs予定月間で制限かかり日がある As Boolean = False

                Dim wDispString As String = ""
                Dim wEr件数 As Integer = 0

                Dim wDateTimeX As DateTime = Nothing
                Dim wDateTimeY As DateTime = Nothing
                Dim wTmpStr As String = ""
                Dim wErList As New List(Of String)
                Dim wErCount As Integer = 0
                ' Only slots 61, 65 and 66 are created, and Add is reached only for those three
                ' codes, so no other slot is ever touched.
                Dim wSakuseiSouryou(100) As cSqlString
                Dim wErSakuseiSouryou(100) As cSqlString
                wSakuseiSouryou(61) = New cSqlString
                wSakuseiSouryou(65) = New cSqlString
                wSakuseiSouryou(66) = New cSqlString

                wErSakuseiSouryou(61) = New cSqlString
                wErSakuseiSouryou(65) = New cSqlString
                wErSakuseiSouryou(66) = New cSqlString

                For Each wTableName As String In wTargetTbl
                    ' Range start is the certified start, else the displayed start, at midnight.
                    ' Range end is the end date at 23:59:59 so services on the last day fall
                    ' inside the Between; the certified end used here is the one possibly adjusted
                    ' by the chaining above.
                    wDateTimeX = CDate(fc.d日付関係.西暦YMD(wArray(xiIndex).認定の有効期間_開始))
                    If mAdo.isNullDate(wArray(xiIndex).認定の有効期間_開始) Then
                        wDateTimeX = CDate(fc.d日付関係.西暦YMD(wArray(xiIndex).表示_有効期間_開始))
                    End If
                    wDateTimeY = CDate(fc.d日付関係.西暦YMD(wArray(xiIndex).認定の有効期間_終了) & " 23:59:59")
                    If mAdo.isNullDate(wArray(xiIndex).認定の有効期間_終了) Then
                        wDateTimeY = CDate(fc.d日付関係.西暦YMD(wArray(xiIndex).表示_有効期間_終了) & " 23:59:59")
                    End If

                    Dim wA開始月曜Art As Integer = 0
                    Dim wA終了月曜Art As Integer = 0
                    ' Year-month of a period that starts after the 1st or ends before the month's
                    ' last day, and 0 when that month is whole. Example: a start on the 15th gives
                    ' that month's year-month, while an end on the month's last day gives 0.
                    If 1 <> fc.d日付関係.日付D_Int(wDateTimeX) Then
                        wA開始月曜Art = fc.d日付関係.西暦YM_Int(wDateTimeX)
                    End If
                    If fc.d日付関係.日付D_Int(fc.d日付関係.月末(wDateTimeY)) <> fc.d日付関係.日付D_Int(wDateTimeY) Then
                        wA終了月曜Art = fc.d日付関係.西暦YM_Int(wDateTimeY)
                    End If


                    Dim w自分の開始月間 As String = String.Format("{0}_{1}_0", FK_利用者, fc.d日付関係.西暦YM_Int(wArray(xiIndex).認定の有効期間_開始))
                    Dim w自分の終了月間 As String = String.Format("{0}_{1}_9", FK_利用者, fc.d日付関係.西暦YM_Int(wArray(xiIndex).認定の有効期間_終了))

                    Dim wDispName As String = "月間スケジュール"
                    If "T_実績管理_居宅_月間" = wTableName Then
                        wDispName = "スケジュール実績"
                    End If

                    If Not mAdo.isNullDate(wDateTimeX) Then '無いはないのだろうけど

                        ' Rows of this user in the current table whose サービス開始日時 lies in the range,
                        ' ordered by start time then service kind; the dates enter the SQL through
                        ' DateTime's string conversion.
                        adoObj.GetRs_SelectAll(wTableName, _
                                               String.Format("[FK_利用者] = '{0}' And [サービス開始日時] Between '{1}' And '{2}'", Replace(FK_利用者, "'", "''"), wDateTimeX, wDateTimeY), _
                                               "[サービス開始日時], [対象_サービス種類]")
                        With adoObj
                            While Not .EOF
                                ' fc.ToInt parses the service-kind column; rows of kind 99 skip
                                ' every check.
                                Dim wSubaki As Int32 = fc.ToInt(.GetString("対象_サービス種類"), False)
                                ' A preventive kind on a non-support certificate, or a
                                ' non-preventive kind on a support certificate, falls through to
                                ' the conflict record; the first ElseIf has an empty body for
                                ' exactly that. Consistent pairs jump to Ker.
                                If wSubaki = 99 Then
                                    'スケジュールで作成の場合は、パス
                                    GoTo nextRec
                                ElseIf c請求_基本.Is予防サービス種類(wSubaki) AndAlso Not wはじめから居た人 Then
                                ElseIf c請求_基本.Is予防サービス種類(wSubaki) OrElse Not wはじめから居た人 Then
                                    GoTo Ker
                                End If

                                wHoukatuMsg = "●不一致のスケジュール：" & .GetString("対象_サービス種類") _
                                          & vbCr & "　　　　　　【" _
                                          & fc.d日付関係.和暦YMD(.GetDate("サービス開始日時"), False) & "】 区分：" & wDispString

                                ' A conflict sets the flag that blocks the save and adds one line
                                ' per row for the text file, labelled by table ("月間スケジュール" or
                                ' "スケジュール実績"); wHoukatuMsg is reassigned, so the dialog shows only
                                ' the latest conflict.
                                wIs予定実績判定対象 = True

                                wErList.Add(wDispName & "：●介護給付と介護予防の矛盾:" _
                                            & .GetString("対象_サービス種類") _
                                            & "【" & fc.d日付関係.和暦YMD(.GetDate("サービス開始日時"), False) & "】" _
                                            & " 被保険者証の区分：" & wArray(xiIndex).要介護状態区分等)
                                GoTo nextRec

Ker:
                                ' On support certificates only, rows of kinds 61, 65 and 66 whose
                                ' service month is a partial start or end month have their plan or
                                ' actual key gathered; every other row goes straight to the next
                                ' record.
                                If wはじめから居た人 Then
                                    If wSubaki = 61 Or wSubaki = 65 Or wSubaki = 66 Then

                                    Else
                                        GoTo nextRec
                                    End If


                                    If wA開始月曜Art = fc.d日付関係.西暦YM_Int(.GetDate("サービス開始日時")) _
                                        Or wA終了月曜Art = fc.d日付関係.西暦YM_Int(.GetDate("サービス開始日時")) Then
                                        If "月間スケジュール" = wDispName Then
                                            wSakuseiSouryou(wSubaki).Add(.GetString("FK_プラン_メイン"), True, "", ",", "")
                                        Else
                                            wErSakuseiSouryou(wSubaki).Add(.GetString("FK_実績_メイン"), True, "", ",", "")
                                        End If
                                    End If
                                End If
' Every path through the loop body, including the skips, ends here and advances the recordset.
nextRec:
                                .MoveNext()

                            End While
                        End With

                    End If
                Next

                ' No conflict in any of the three tables: the dialog is skipped and the loop goes
                ' on with the next certificate.
                If Not wIs予定実績判定対象 AndAlso Not wIs予定実績が変わるもの存在 AndAlso Not wIs予定月間で制限かかり日がある Then
                    GoTo OK
                End If


                If 0 < wEr件数 Then
                    wHoukatuMsg &= vbCr & "　　　　　　　" & "他 " & Format(wEr件数, "#,##0") & " 件"
                End If

                ' The dialog text names the saved certificate's displayed period and care level,
                ' followed by the latest conflict.
                wTmpStr = "保険証の要介護度と異なるスケジュールが存在する" & _
                    CStr(IIf(wIs予定実績が変わるもの存在, "か、" & vbCr & "介護予防で月単位のスケジュールが存在する", "")) & _
                          "ため、" & _
                         vbCr & "被保険者証を保存できません。" & _
                         vbCr & "「ＯＫ」で、エラー内容をテキスト出力します。" & _
                         vbCr & vbCr & "●被保険者証【" & _
                         fc.d日付関係.和暦YMD(wArray(xiIndex).表示_有効期間_開始, False) & " ～ " & fc.d日付関係.和暦YMD(wArray(xiIndex).表示_有効期間_終了, False) & _
                         "】区分：" & wArray(xiIndex).要介護状態区分等 & vbCr & wHoukatuMsg
                MsgBox(wTmpStr)
                ' The full conflict list overwrites エラー保険証リスト.txt next to the executable, and the
                ' file is then opened in Notepad.
                Dim wSw As New IO.StreamWriter(fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("エラー保険証リスト.txt"), False)
                Try
                    For Each s As String In wErList
                        wSw.WriteLine(s)
                    Next
                    wSw.Flush()
                Finally
                    If wSw IsNot Nothing Then
                        wSw.Dispose()
                    End If
                End Try
                fc.aシステム関係.プログラムの起動("notepad.exe """ & fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成("エラー保険証リスト.txt") & """", False, AppWinStyle.NormalFocus)
                ' If Shift is held when this check runs, the save goes on despite the conflicts.
                ' Otherwise remake returns False before the write-back below, so no chained end
                ' dates are stored and no later certificate is visited.
                If Not My.Computer.Keyboard.ShiftKeyDown Then

                    Return False
                End If
OK:
            End If
        Next

        ' Opens the user's rows for update and copies both certified dates from the in-memory
        ' list, matched by 更新キー; a row with no match in the list is left as it is.
        If wIsたぶん表示変わってる Then
            adoObj.GetRs_Update(SQL_TblName, String.Format("[FK_利用者] = '{0}'", Replace(FK_利用者, "'", "''")))
            While Not adoObj.EOF
                For xiIndex = 0 To wArray.Count - 1
                    If wArray(xiIndex).更新キー = adoObj.GetString("更新キー") Then
                        adoObj.SetDate("認定の有効期間_開始", wArray(xiIndex).認定の有効期間_開始)
                        adoObj.SetDate("認定の有効期間_終了", wArray(xiIndex).認定の有効期間_終了)
                        adoObj.Update()
                        Exit For
                    End If
                Next
                adoObj.MoveNext()
            End While
        End If

        ' Propagation: a certificate d with a different-insurer period passes it to every other
        ' certificate e whose displayed period equals it exactly and which has none of its own.
        For Each d As cデータ_利用者_被保 In wArray
            If mAdo.isNullDate(d.保険者番号が異なるときの_認定の有効期間_開始日) Then
                Continue For
            End If

            For Each e As cデータ_利用者_被保 In wArray
                If d.更新キー = e.更新キー Then
                    Continue For
                End If

                '元データと次のデータが同じ設定期間であり、
                If d.保険者番号が異なるときの_認定の有効期間_開始日 = e.表示_有効期間_開始 AndAlso d.保険者番号が異なるときの_認定の有効期間_終了日 = e.表示_有効期間_終了 AndAlso _
                        mAdo.isNullDate(e.保険者番号が異なるときの_認定の有効期間_開始日) Then
                    '次のデータに「保険者番号が異なるときの_認定の有効期間」がなければ、新しい更新に移動

                    For Each wRow As cAdo In New SelectUpdate("M_利用者情報_被保険者証", String.Format("[更新キー] = '{0}'", Replace(e.更新キー, "'", "''")), adoObj)
                        ' Only e's database row changes; the in-memory e keeps its null, so the
                        ' outer loop still skips e as a source on its own turn.
                        wRow.SetDate("保険者番号が異なるときの_認定の有効期間_開始日", d.保険者番号が異なるときの_認定の有効期間_開始日)
                        wRow.SetDate("保険者番号が異なるときの_認定の有効期間_終了日", d.保険者番号が異なるときの_認定の有効期間_終了日)
                        wRow.Update()
                    Next
                End If
            Next
        Next
        ' Reached only when no blocking conflict stopped the walk, whether or not any row was
        ' rewritten.
        Return True
    End Function

    ''' <summary>
    ''' Resets the shared page list, so the preview holds only this certificate's single page of
    ''' cells.
    ''' </summary>
    Public Sub Print被保険者証()
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        '２プレビュー表示
        Dim wPreview As c印刷プレビュー
        '------------------------------
        ' 用紙定義
        '------------------------------
        Dim wLeft As Int32 = 150
        ' Layout is 2499 wide by 1400 high at (150, 200), split into three panes of CInt(2499 / 3)
        ' = 833.
        Dim wTop As Int32 = 200
        Const consWidth As Int32 = 2499
        Const consHeight As Int32 = 1400

        '初期化
        Dim wCellList As New List(Of c印刷_Cell)
        Dim wRect As New c印刷_Cell(wCellList, False, wLeft, wTop, consWidth, consHeight, System.Drawing.Color.White)

        Dim wCell, wCellX As c印刷_Cell
        ' The first copy is narrowed to a third and two copies are placed to its right, giving
        ' three pane frames side by side.
        wCell = wRect.CellCopy(wCellList, en.印刷セル_コピー方向.同位置)
        wCell.width = CInt(consWidth / 3)

        wCellX = wCell.CellCopy(wCellList, en.印刷セル_コピー方向.右)
        wCellX = wCellX.CellCopy(wCellList, en.印刷セル_コピー方向.右)

        '上の表記
        With wRect.CellCopy(wCellList, en.印刷セル_コピー方向.同位置)
            ' The "（表面）" label sits in a 50-high strip above the sheet, starting 50 past the first
            ' pane.
            .top = .top - 50
            .height = 50
            .left = .left + (CInt(consWidth / 3) + 50)
            .Text1 = "（表面）"
            .FontName = "ＭＳ ゴシック"
            .FontBold = True
            .Fontsize = 12
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
        End With

        ' Face lefts are 150, 983 and 1816, each 833 wide and full height.
        print被保険者証_一面(wCellList, wLeft + CInt(consWidth / 3) * 0, CInt(consWidth / 3), wTop, consHeight)
        print被保険者証_二面(wCellList, wLeft + CInt(consWidth / 3) * 1, CInt(consWidth / 3), wTop, consHeight)
        print被保険者証_三面(wCellList, wLeft + CInt(consWidth / 3) * 2, CInt(consWidth / 3), wTop, consHeight)


        '太枠で囲む
        wRect = wRect.CellCopy(wCellList, en.印刷セル_コピー方向.同位置)
        ' A last copy of the outer rectangle with FrameBold 12 is added after all pane cells.
        wRect.FrameBold = 12

        '------------------------------
        '　印刷＆プレビュー表示
        '------------------------------
        m印刷処理.PrintDataListOfList.Add(wCellList)

        Dim idou As en.印刷_方向
        idou = en.印刷_方向.よこ
        wPreview = New c印刷プレビュー(idou, "被保険者証印刷")

        ' Landscape preview over page indexes 0 to Count - 1, which after the reset is the single
        ' page just added.
        wPreview.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    End Sub

    ''' <summary>
    ''' Fills face one top to bottom: title, expiry, a tall "被保険者" block with number, address,
    ''' furigana, name, birth date and sex, then the issue date and the insurer-number boxes with
    ''' the insurer's name. Personal values pass through ConvertSecretString with the print-security
    ''' setting before printing.
    ''' </summary>
    Private Sub print被保険者証_一面(ByVal pdList As List(Of c印刷_Cell), ByVal ileft As Int32, ByVal width As Int32, ByVal top As Int32, ByVal height As Int32)
        ' print面別_背景枠 takes ileft, top, width and height ByRef, so afterwards they hold the inset
        ' frame: for pane one left 170, top 250, width 793 and height 1360.
        print面別_背景枠(pdList, "（一）", ileft, top, width, height)
        Dim wTop As Int32 = top
        Dim wY As Int32
        Dim wX As Int32
        Dim wStr As String

        wY = 0
        wX = 0
        Dim wKanjiLeft As Integer = 300
        Dim wBackRec As New c印刷_Cell(pdList, ileft, wTop, width, 100, Color.White, "", en.印刷_枠指定.あり)
        wBackRec.FrameBold = 4
        With wBackRec
            Dim wRec As c印刷_Cell = wBackRec.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            wY = 60
            wX = 50
            With wRec
                .left = .left + wX
                .width = .width - wX * 2
                .top = .top + CInt((.height - wY) / 2)
                .height = wY
                .FontSet(12, "ＭＳ ゴシック", False)
                .Text1 = "介 護 保 険 被 保 険 者 証"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .FrameBold = 4
            End With
            wRec = wBackRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec
                wY = 70
                .width = wKanjiLeft
                .height = wY
            End With

            ' Cells named _Tate are framed boxes on the label column and _Yoko ones hold text;
            ' later rows are placed by copying these anchors down or right.
            Dim wRec_有効期限_Tate As c印刷_Cell = wRec
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .top = .top + (.height - 20)
                .height = 0
                .FontSet(9, "ＭＳ ゴシック", False)
                .Text1 = "有効期限"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            End With
            Dim wRec_有効期限_Yoko As c印刷_Cell = wRec
            wRec = wRec_有効期限_Tate.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = width - wKanjiLeft
            End With
            Dim wRec_期限日付_Tate As c印刷_Cell = wRec

            wRec = wRec_有効期限_Yoko.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wRec_期限日付_Tate.width
                ' The expiry shows _被保険者証記載期間_終了日: the different-insurer end if set, else the
                ' displayed end, else the certified end.
                .Text1 = "　" & fc.d日付関係.__和暦YMD_MyDate内部用(Me._被保険者証記載期間_終了日, "")
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .FontSet(10, "ＭＳ ゴシック", False)
            End With

            wX = 60
            wY = 630
            ' The 630-high left strip spans the number, address, furigana, name and birth-date
            ' rows; its four characters are stacked in cells of 630 / 5 = 126.
            wRec = wRec_有効期限_Tate.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec
                .width = wX
                .height = wY
            End With
            Dim wRec_被 As c印刷_Cell = wRec
            wRec = wRec_被.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .Text1 = "被"
                .left = .left - 10
                .top = .top + 50
                .height = CInt(wY / 5)

                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .FontSet(9, "ＭＳ ゴシック", False)
            End With
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = "保"
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = "険"
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = "者"

            wY = 80
            wRec = wRec_被.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wKanjiLeft - .width
                .height = wY
            End With
            Dim wRec_Top As c印刷_Cell = wRec
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .top = .top + (.height - 20)
                .height = 0
                .FontSet(9, "ＭＳ ゴシック", False)
                .Text1 = " 番　　号"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
            End With
            Dim wRec_Numbers_Tate As c印刷_Cell = wRec
            wRec = wRec_期限日付_Tate.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec
                .height = wY
            End With

            Dim wRec_Numbers_Yoko As c印刷_Cell = wRec_Numbers_Tate.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec_Numbers_Yoko
                .FontSet(12, "ＭＳ ゴシック", False)
                ' The insured number passes through ConvertSecretString with the setting from
                ' PropRes.IsDlgPrintSecretType.
                .Text1 = " " & m印刷処理.ConvertSecretString(CType(PropRes.IsDlgPrintSecretType, en.印刷_セキュリティ考慮), 被保険者番号, 0)
            End With

            ' The address row is four times the 80-high number row, i.e. 320.
            wY = wY * 4
            wRec = wRec_Top.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec
                .height = wY
            End With

            Dim wRec_住所_Tate As c印刷_Cell = wRec
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wRec_期限日付_Tate.width
            End With

            wRec = wRec_Numbers_Tate.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec
                .height = wY
                .Text1 = " 住　　所"
            End With
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wRec_期限日付_Tate.width
            End With

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .height = 30
                .top = .top + 50
                ' The postal-code line is filled only when the code is non-empty.
                If "" <> Me.住所_郵便番号 Then
                    .Text1 = " 〒" & m印刷処理.ConvertSecretString(CType(PropRes.IsDlgPrintSecretType, en.印刷_セキュリティ考慮), Me.住所_郵便番号, 0)
                End If
            End With

            ' The address parts are joined and wrapped at 13 characters per line; the code reads
            ' the lines from index 1.
            Dim wAddress() As String = _
                fc.s文字関係.MakeSentence(Me.住所_都道府県 & Me.住所_市区町村 & Me.住所_その他 & Me.住所_その他2, 13, vbCrLf, False, False)
            ' ReDim Preserve to indexes 0–6 pads short results with Nothing and cuts long ones, so
            ' indexes 1–5 print and a non-empty index 6 marks overflow. Example: 70 characters
            ' give six 13-character lines, so the fifth printed line ends with "…".
            ReDim Preserve wAddress(6)
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .top = .top + 20
                .height = .height + 10
            End With

            For i As Integer = 1 To wAddress.Length - 1 - 1
                wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
                wRec.Text1 = " " & m印刷処理.ConvertSecretString(CType(PropRes.IsDlgPrintSecretType, en.印刷_セキュリティ考慮), wAddress(i), 0)
            Next

            If "" <> wAddress(wAddress.Length - 1) Then
                wRec.Text1 = wRec.Text1 & "…"
            End If

            wY = 60
            wRec = wRec_住所_Tate.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec
                .height = wY
            End With

            Dim wRec_フリガナ_Tate As c印刷_Cell = wRec
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wRec_期限日付_Tate.width
            End With

            ' User name, kana, birth date and sex come from mCashManager's cache for FK_利用者.
            Dim wData_利用者 As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)

            wRec = wRec_フリガナ_Tate.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .Text1 = " ﾌﾘｶﾞﾅ"
            End With
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .Text1 = " " & m印刷処理.ConvertSecretString(CType(PropRes.IsDlgPrintSecretType, en.印刷_セキュリティ考慮), wData_利用者.simeiKana, 0)
                .FontSet(10, "ＭＳ ゴシック", False)
            End With

            wY = 100
            wRec = wRec_フリガナ_Tate.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec
                .height = wY
            End With

            Dim wRec_氏名_Tate As c印刷_Cell = wRec
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wRec_期限日付_Tate.width
            End With

            wRec = wRec_氏名_Tate.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .Text1 = " 氏　　名"
            End With
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .Text1 = " " & m印刷処理.ConvertSecretString(CType(PropRes.IsDlgPrintSecretType, en.印刷_セキュリティ考慮), wData_利用者.simei, 0)
                .FontSet(10, "ＭＳ ゴシック", False)
            End With
            wStr = fc.d日付関係.__和暦YMD_MyDate内部用(wData_利用者.birth, "")

            Dim wGaijiLeft As Integer = 48
            Dim wGaijiTop As Integer = 26

            wRec = wRec_氏名_Tate.CellCopy(pdList, en.印刷セル_コピー方向.下)
            ' The birth-date row stretches down to the bottom of the "被保険者" strip.
            wY = wRec_被.top + wRec_被.height - wRec.top
            With wRec
                .height = wY
            End With

            Dim wRec_生年月日_Tate As c印刷_Cell = wRec
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wRec_期限日付_Tate.width
            End With

            wRec = wRec_生年月日_Tate.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .top = .top + (.height - 20)
                .height = 0
                .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
                .Text1 = " 生年月日"
            End With

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .Text1 = m印刷処理.ConvertSecretString(CType(PropRes.IsDlgPrintSecretType, en.印刷_セキュリティ考慮), fc.d日付関係.__和暦YMD_MyDate内部用(wData_利用者.birth, ""), 0)
                .FontSet(10, "ＭＳ ゴシック", False)
            End With

            wRec = wRec_生年月日_Tate.CellCopy(pdList, en.印刷セル_コピー方向.右)
            Dim wRec_性別_Tate As c印刷_Cell
            With wRec
                ' The sex box is 56 wide and placed 150 in from the right edge of the value
                ' column.
                .left = wRec_期限日付_Tate.left + wRec_期限日付_Tate.width - 150
                .width = 56
            End With
            wRec_性別_Tate = wRec

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .left = .left + 8
                .top = .top + 4
                .height = CInt(.height / 2) - 4
                .Text1 = "性"
            End With
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = "別"
            wRec = wRec_性別_Tate.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .NoFrame = True
                ' Only the first character of the stored sex text prints, and nothing prints when
                ' it is blank.
                .Text1 = " " & Mid(wData_利用者.seibetu, 1, 1)
                .FontSet(10, "ＭＳ ゴシック", False)
            End With

            wRec = wRec_有効期限_Tate.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec
                .top = wRec_被.top + wRec_被.height
            End With
            Dim wRec_交付年月日_Tate As c印刷_Cell = wRec

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wRec_期限日付_Tate.width
            End With

            wRec = wRec_有効期限_Yoko.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .top = wRec_交付年月日_Tate.top + wRec_交付年月日_Tate.height - 20
                .Text1 = " 交付年月日"
                .FontSet(8, "ＭＳ ゴシック", False)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            End With

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .FontSet(10, "ＭＳ ゴシック", False)
                .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(Me.交付年月日, "")
                ' When characters 2–3 of the formatted issue date are two full-width spaces (blank
                ' era), they are replaced: " 平成" plus the text from character 4.
                If "　　" = Mid(.Text1, 2, 2) Then
                    .Text1 = " 平成" & Mid(.Text1, 4)
                End If
            End With

            wRec = wRec_交付年月日_Tate.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec
                .height = height - .top
            End With

            Dim wRec_保険者_Tate As c印刷_Cell = wRec
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wRec_期限日付_Tate.width
            End With

            wRec = wRec_保険者_Tate.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .top = .top + 20
                .height = 40
                .Text1 = " 保険者番"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = " 号並びに"
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = " 保険者の"
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = " 名称及び"
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = " 印"

            wRec = wRec_保険者_Tate.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .NoFrame = True
                .left = .left - 0
                .width = 60
                .height = 70
                .top = .top + 60
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End With

            '保険者番号
            Dim wH保険者番号 As String
            ' The insurer number, after ConvertSecretString, is spread one character per box
            ' across six 60-wide boxes; Mid returns "" past the end, so a shorter number leaves
            ' the trailing boxes empty.
            wH保険者番号 = m印刷処理.ConvertSecretString(CType(PropRes.IsDlgPrintSecretType, en.印刷_セキュリティ考慮), 保険者番号, 0)
            Dim wRec_Top保険者番号 As c印刷_Cell = wRec
            For xi As Integer = 0 To 6 - 1
                wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
                With wRec
                    .NoFrame = False
                    .Text1 = Mid(wH保険者番号, xi + 1, 1)
                    If 0 = xi Then
                        wRec_Top保険者番号 = wRec
                    End If
                    .FontSet(12, "ＭＳ ゴシック", False)
                End With
            Next

            ' An extra frame of weight 20 spans boxes three to five: left moved by two box widths,
            ' three widths wide.
            wRec = wRec_Top保険者番号.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .left = .left + .width * 2
                .width = .width * 3
                .FrameBold = 20
            End With

            ' The insurer's name comes from mCashManager by 保険者番号.
            Dim wData_保険者 As cデータ_保険者 = mCashManager.Get保険者情報(保険者番号)

            wRec = wRec_Top保険者番号.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec
                .NoFrame = True
                .top = .top + 10
                .Text1 = m印刷処理.ConvertSecretString(CType(PropRes.IsDlgPrintSecretType, en.印刷_セキュリティ考慮), wData_保険者.保険者名, 0)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .FontSet(10, "ＭＳ ゴシック", False)
            End With

        End With
    End Sub

    ''' <summary>
    ''' Face two shows care level, certification date, period, monthly limit, per-kind limits and
    ''' the review committee's opinion, with a 300-wide label column.
    ''' </summary>
    Private Sub print被保険者証_二面(ByVal pdList As List(Of c印刷_Cell), ByVal ileft As Int32, ByVal width As Int32, ByVal top As Int32, ByVal height As Int32)
        print面別_背景枠(pdList, "（二）", ileft, top, width, height)
        Dim wTop As Int32 = top
        Dim wY As Int32
        Dim wX As Int32

        wY = 0
        wX = 0
        Dim wKanjiLeft As Integer = 300
        Dim wBackRec As New c印刷_Cell(pdList, ileft, wTop, wKanjiLeft, 50, Color.White, " 要介護状態区分等", en.印刷_枠指定.あり)
        wBackRec.FrameBold = 4
        wBackRec.FontSet(8, "ＭＳ ゴシック", False)
        With wBackRec
            Dim wRec As c印刷_Cell
            Dim wRec_要介護状態値_Yoko As c印刷_Cell = wBackRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec_要介護状態値_Yoko
                .width = width - wKanjiLeft
                .FontSet(9, "ＭＳ ゴシック", False)
                .Text1 = " " & Me.要介護状態区分等
            End With

            Dim wRec_認定年月日_Tate As c印刷_Cell = wBackRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec_認定年月日_Tate
                .height = 60
                .Text1 = " 認定年月日"
                .FontSet(9, "ＭＳ ゴシック", False)
            End With

            wRec = wRec_認定年月日_Tate.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wRec_要介護状態値_Yoko.width
                ' Same blank-era fill-in as the issue date on face one.
                .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(Me.認定年月日, "")
                If "　　" = Mid(.Text1, 2, 2) Then
                    .Text1 = " 平成" & Mid(.Text1, 4)
                End If
            End With

            Dim wRec_認定有効期間_Tate As c印刷_Cell = wRec_認定年月日_Tate.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec_認定有効期間_Tate
                .Text1 = " 認定の有効期間"
            End With

            wRec = wRec_認定有効期間_Tate.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wRec_要介護状態値_Yoko.width

                Dim wStr開始 As String = fc.d日付関係.__和暦YMD_MyDate内部用(Me._被保険者証記載期間_開始日, "")
                wStr開始 = Mid(wStr開始, 1, 3) & Mid(wStr開始, 5)
                Dim wStr終了 As String = fc.d日付関係.__和暦YMD_MyDate内部用(Me._被保険者証記載期間_終了日, "")
                wStr終了 = Mid(wStr終了, 1, 3) & Mid(wStr終了, 5)

                ' The printed period uses __和暦HYYdotMMdotDD_内部用 on the same fallback dates as the
                ' expiry on face one.
                wStr開始 = " " & fc.d日付関係.__和暦HYYdotMMdotDD_内部用(Me._被保険者証記載期間_開始日)
                wStr終了 = fc.d日付関係.__和暦HYYdotMMdotDD_内部用(Me._被保険者証記載期間_終了日)
                .FontSet(10, "ＭＳ ゴシック", False)
                .Text1 = wStr開始 & " ～ " & wStr終了
            End With

            Dim wRec_訪問通所_Tate As c印刷_Cell = wRec_認定有効期間_Tate.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec_訪問通所_Tate
                .height = 260
            End With

            wRec = wRec_訪問通所_Tate.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .height = 80
                .top = .top + 50
                .Text1 = " 訪問通所（通院）"
                .FontSet(9, "ＭＳ ゴシック", False)
            End With

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = " サービス"

            wY = 100
            wRec = wRec_訪問通所_Tate.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wRec_要介護状態値_Yoko.width
                .height = wY
                .Text1 = "区 分 支 給 限 度 額"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .FontSet(11, "ＭＳ ゴシック", False)
            End With

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec
                .height = wRec_訪問通所_Tate.height - wY
            End With

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .height = 80
                Dim wStr開始 As String = " " & fc.d日付関係.__和暦HYYdotMMdotDD_内部用(Me._被保険者証記載期間_開始日)
                Dim wStr終了 As String = fc.d日付関係.__和暦HYYdotMMdotDD_内部用(Me._被保険者証記載期間_終了日)
                .Text1 = wStr開始 & " ～ " & wStr終了
                .FontSet(10, "ＭＳ ゴシック", False)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec
                .Text1 = " １月当たり　　　　　単位"
                .FontSet(10, "ＭＳ ゴシック", False)
            End With

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                ' The limit is looked up for today's year-month and the certificate's care level,
                ' not for the certificate period, and printed with thousands separators 220 units
                ' in.
                .left = .left + 220
                '●今日の要介護度についての最高支給限度額
                .Text1 = Format(c請求_基本.Get月内_最高支給限度額(fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()), 要介護状態区分等) _
                                   , "##,##0")
                .FontSet(12, "ＭＳ ゴシック", False)
            End With

            wRec = wRec_訪問通所_Tate.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.height = 240

            Dim wRec_共通 As c印刷_Cell = wRec
            wRec = wRec_共通.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .height = 100
                .Text1 = "（うち種類支給"
                .Text2 = "限度基準額"
            End With

            wRec = wRec_共通.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wRec_要介護状態値_Yoko.width - 220
                .height = 60
                .Text1 = "サービスの種類"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .FontSet(6, "ＭＳ ゴシック", False)
            End With

            Dim wRec_サービス_Tate As c印刷_Cell = wRec
            wRec = wRec_サービス_Tate.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wRec_要介護状態値_Yoko.width - wRec_サービス_Tate.width
                .Text1 = "種類支給限度基準額"
            End With

            Dim wRec_種別 As c印刷_Cell = wRec

            ' Three service slots as parallel arrays; each pair fills one row under the header.
            Dim wA() As String = {区分_訪問通所_サービス種類1, 区分_訪問通所_サービス種類2, 区分_訪問通所_サービス種類3}
            Dim wN() As Int32 = {区分_訪問通所_サービス種類1限度額, 区分_訪問通所_サービス種類2限度額, 区分_訪問通所_サービス種類3限度額}

            For wII As Integer = 0 To wA.Length - 1

                wRec = wRec_サービス_Tate.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With wRec
                    .Text1 = wA(wII)
                    ' Text up to and including the first "." is dropped.
                    If 0 < InStr(.Text1, ".") Then
                        .Text1 = Mid(.Text1, InStr(.Text1, ".") + 1)
                    End If
                    .Text1 = Replace(.Text1, "介護予防", "予防")
                End With
                wRec_サービス_Tate = wRec

                wRec = wRec_種別.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With wRec
                    ' A zero or negative limit leaves the cell blank.
                    If wN(wII) > 0 Then
                        .Text1 = Format(wN(wII), "##,##0") & " 単位"
                    End If
                End With
                wRec_種別 = wRec
            Next

            wRec = wRec_共通.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec
                .height = height - .top
            End With

            Dim wRec_認定審査会_Tate As c印刷_Cell = wRec
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = wRec_要介護状態値_Yoko.width
            End With

            wRec = wRec_認定審査会_Tate.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .height = 80
                .top = .top + 50
                .Text1 = " 認定審査会"
            End With
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = " の意見及び"
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = " サービスの"
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = " 種類の指定"

            Dim wSen() As String = fc.s文字関係.MakeSentence(Me.認定審査会の意見, 14, vbCrLf, False, False)

            wRec = wRec_認定審査会_Tate.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .NoFrame = True
                .width = 400
                .height = 50
                .top = .top + 10
                .Text1 = wSen(1)
            End With

            For xi As Integer = 2 To System.Math.Min(8, wSen.Length - 1)
                wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
                wRec.Text1 = wSen(xi)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Face three shows three benefit-restriction rows with periods, three support-provider rows,
    ''' and two facility entries, with a 270-wide label column.
    ''' </summary>
    Private Sub print被保険者証_三面(ByVal pdList As List(Of c印刷_Cell), ByVal ileft As Int32, ByVal width As Int32, ByVal top As Int32, ByVal height As Int32)
        print面別_背景枠(pdList, "（三）", ileft, top, width, height)
        Dim wTop As Int32 = top
        Dim wY As Int32
        Dim wX As Int32

        wY = 0
        wX = 0
        Dim wKanjiLeft As Integer = 270
        Dim wBackRec As New c印刷_Cell(pdList, ileft, wTop, wKanjiLeft, 350, Color.White, "", en.印刷_枠指定.あり)
        wBackRec.FrameBold = 4
        With wBackRec
            Dim wRec As c印刷_Cell
            Dim Rect給付制限_Tate As c印刷_Cell = wBackRec.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With Rect給付制限_Tate
                .NoFrame = True
                .top = .top + 10
                .height = 50
                .Text1 = " 給付制限"
            End With

            Dim wRec_内容 As c印刷_Cell = wBackRec.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec_内容
                .width = 170
                .height = 60
                .Text1 = "内容"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End With

            Dim wRec_期間 As c印刷_Cell = wRec_内容.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec_期間
                .top = .top
                .left = .left
                .width = width - (.left - ileft)
                .Text1 = "期　間"
            End With

            Dim wRec内容 As c印刷_Cell = wRec_内容.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec内容
                ' The 350-high restriction block, less its header row, is split into three equal
                ' rows rounded by CInt.
                .height = CInt((wBackRec.height - wRec_期間.height) / 3)
                Dim wPartwork As String() = make制限内容(給付制限_内容1, 給付制限_区分1, 給付制限_給付率1)
                .Text1 = wPartwork(1)
                .Text2 = wPartwork(2)
                .Text3 = wPartwork(3)
            End With

            Dim wRec期間開始 As c印刷_Cell = wRec内容.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec期間開始
                .width = wRec_期間.width
            End With

            Dim wRec期間開始_開始 As c印刷_Cell = wRec期間開始.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec期間開始_開始
                .NoFrame = True
                .height = CInt(wRec期間開始.height / 2)
                .Text1 = " 開始 "
                .FontSet(8, "ＭＳ ゴシック", False)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With
            Dim wRec期間開始_終了 As c印刷_Cell = wRec期間開始_開始.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec期間開始_終了
                ' add年号_平成 fills a blank era in the date text; the result is trimmed and given one
                ' trailing space for right alignment.
                .Text1 = Trim(add年号_平成(fc.d日付関係.__和暦YMD_MyDate内部用(Me.給付制限_内容1開始日付, ""), "平成")) & " "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .FontSet(8, "ＭＳ ゴシック", False)
            End With
            wRec期間開始_開始 = wRec期間開始_開始.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec期間開始_開始.Text1 = " 終了 "
            wRec期間開始_終了 = wRec期間開始_終了.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec期間開始_終了.Text1 = Trim(add年号_平成(fc.d日付関係.__和暦YMD_MyDate内部用(Me.給付制限_内容1終了日付, ""), "平成")) & " "

            wRec内容 = wRec内容.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec内容
                Dim wPartwork As String() = make制限内容(給付制限_内容2, 給付制限_区分2, 給付制限_給付率2)
                .Text1 = wPartwork(1)
                .Text2 = wPartwork(2)
                .Text3 = wPartwork(3)
            End With

            wRec期間開始 = wRec期間開始.CellCopy(pdList, en.印刷セル_コピー方向.下)

            wRec期間開始_開始 = wRec期間開始.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec期間開始_開始
                .NoFrame = True
                .height = CInt(wRec期間開始.height / 2)
                .Text1 = " 開始 "
                .FontSet(8, "ＭＳ ゴシック", False)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With

            wRec期間開始_終了 = wRec期間開始_開始.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec期間開始_終了
                .Text1 = Trim(add年号_平成(fc.d日付関係.__和暦YMD_MyDate内部用(Me.給付制限_内容2開始日付, ""), "平成")) & " "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .FontSet(8, "ＭＳ ゴシック", False)
            End With

            wRec期間開始_開始 = wRec期間開始_開始.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec期間開始_開始.Text1 = " 終了 "
            wRec期間開始_終了 = wRec期間開始_終了.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec期間開始_終了.Text1 = Trim(add年号_平成(fc.d日付関係.__和暦YMD_MyDate内部用(Me.給付制限_内容2終了日付, ""), "平成")) & " "

            wRec内容 = wRec内容.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec内容
                Dim wPartwork As String() = make制限内容(給付制限_内容3, 給付制限_区分3, 給付制限_給付率3)
                .Text1 = wPartwork(1)
                .Text2 = wPartwork(2)
                .Text3 = wPartwork(3)
            End With

            wRec期間開始 = wRec期間開始.CellCopy(pdList, en.印刷セル_コピー方向.下)

            wRec期間開始_開始 = wRec期間開始.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec期間開始_開始
                .NoFrame = True
                .height = CInt(wRec期間開始.height / 2)
                .Text1 = " 開始 "
                .FontSet(8, "ＭＳ ゴシック", False)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With

            wRec期間開始_終了 = wRec期間開始_開始.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec期間開始_終了
                .Text1 = Trim(add年号_平成(fc.d日付関係.__和暦YMD_MyDate内部用(Me.給付制限_内容3開始日付, ""), "平成")) & " "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .FontSet(8, "ＭＳ ゴシック", False)
            End With
            wRec期間開始_開始 = wRec期間開始_開始.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec期間開始_開始.Text1 = " 終了 "
            wRec期間開始_終了 = wRec期間開始_終了.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec期間開始_終了.Text1 = Trim(add年号_平成(fc.d日付関係.__和暦YMD_MyDate内部用(Me.給付制限_内容3終了日付, ""), "平成")) & " "

            '居宅サービス計画作成の届け出者の届出に係る居宅介護支援事業者又は　地域包括支援事業所の指定番号及び名称

            Dim wTaka() As String = New String(3) {}
            Dim wD() As String = New String(3) {}

            ' Care levels containing "要支援" print only the 包括 centre in the first row, leaving rows
            ' two and three and every date label empty. Other levels print up to three providers;
            ' for an empty provider number make支援事業所情報 returns "", but the "届出年月日" label still
            ' prints.
            If 0 < InStr(Me.要介護状態区分等, "要支援") Then
                '包括と指定だけ
                wTaka(3) = ""
                wTaka(2) = ""

                '包括
                wTaka(1) = make支援事業所情報(46, "", True)
                wD(1) = ""
            Else
                wTaka(3) = make支援事業所情報(43, 支援事業者_番号3, False)
                wD(3) = "届出年月日" & fc.d日付関係.__和暦YMD_MyDate内部用(Me.支援事業者_名称3_届出年月日, "")
                wTaka(2) = make支援事業所情報(43, 支援事業者_番号2, False)
                wD(2) = "届出年月日" & fc.d日付関係.__和暦YMD_MyDate内部用(Me.支援事業者_名称2_届出年月日, "")
                wTaka(1) = make支援事業所情報(43, 支援事業者_番号1, False)
                wD(1) = "届出年月日" & fc.d日付関係.__和暦YMD_MyDate内部用(Me.支援事業者_名称1_届出年月日, "")
            End If

            ' 450 high, split into three provider rows of 150.
            Dim wRec_キョ介保_Tate As c印刷_Cell = wBackRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec_キョ介保_Tate
                .height = 450
            End With

            wRec = wRec_キョ介保_Tate.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .top = .top + 20
                .height = 60
                .Text1 = "居宅介護支援事業者及"
                .FontSet(7, "ＭＳ ゴシック", False)
            End With
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = "びその事業所の名称"

            Dim wRec_居宅 As c印刷_Cell = wRec_キョ介保_Tate.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec_居宅
                .width = width - (.left - ileft)
                .height = CInt(wRec_キョ介保_Tate.height / 3)
            End With
            Dim wKyoFrameX As String()

            wRec = wRec_居宅.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .top = .top - 20
                '番号付き名称を折り返し
                wKyoFrameX = fc.s文字関係.MakeSentence(wTaka(1), 16, vbCrLf, False, False)
                ' Each provider text is wrapped at 16 characters and resized to index 2, so two
                ' lines print and the rest is dropped.
                ReDim Preserve wKyoFrameX(2)
                .Text1 = " " & wKyoFrameX(1)
                .Text2 = " " & wKyoFrameX(2)
            End With
            wRec = wRec_居宅.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .top = .top + (.height - 20)
                .height = 0
                .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = wD(1)
            End With

            wRec_居宅 = wRec_居宅.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec = wRec_居宅.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .top = .top - 20
                '番号付き名称を折り返し
                wKyoFrameX = fc.s文字関係.MakeSentence(wTaka(2), 16, vbCrLf, False, False)
                ReDim Preserve wKyoFrameX(2)
                .Text1 = " " & wKyoFrameX(1)
                .Text2 = " " & wKyoFrameX(2)
            End With
            wRec = wRec_居宅.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .top = .top + (.height - 20)
                .height = 0
                .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = wD(2)
            End With

            wRec_居宅 = wRec_居宅.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec = wRec_居宅.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .top = .top - 20
                '番号付き名称を折り返し
                wKyoFrameX = fc.s文字関係.MakeSentence(wTaka(3), 16, vbCrLf, False, False)
                ReDim Preserve wKyoFrameX(2)
                .Text1 = " " & wKyoFrameX(1)
                .Text2 = " " & wKyoFrameX(2)
            End With
            wRec = wRec_居宅.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .top = .top + (.height - 20)
                .height = 0
                .TextAlignV = en.印刷セル_テキスト印刷位置.上寄せ
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = wD(3)
            End With

            Dim wRec介護保険施設_Tate As c印刷_Cell = wRec_キョ介保_Tate.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec介護保険施設_Tate
                .height = height - .top
                .width = 44
            End With
            wRec = wRec介護保険施設_Tate.CellCopy(pdList, en.印刷セル_コピー方向.同位置)

            With wRec
                .NoFrame = True
                .top = .top + 20
                .height = 40
                .Text1 = "介"
            End With

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = "護"
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = "保"
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = "険"
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = "施"
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = "設"
            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec.Text1 = "等"

            Dim wRec_施設1 As c印刷_Cell = wRec介護保険施設_Tate.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec_施設1
                ' A quarter of the facility block per row gives kind and name rows for each of the
                ' two facilities.
                .height = CInt(.height / 4)
                .width = 40
            End With
            wRec = wRec_施設1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .Text1 = "種"
                .Text2 = "類"
            End With

            Dim wRec種類1 As c印刷_Cell = wRec_施設1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec種類1
                .width = 350
                ' Mid from character 4 drops the first three characters of the stored kind.
                .Text1 = Mid(Me.介護保険施設_1種類, 4)
            End With

            wRec = wRec種類1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = width - (.left - ileft)
                .Text1 = "入所等"
                .Text2 = "年月日"
                .FontSet(8, "ＭＳ ゴシック", False)
            End With

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .Text1 = add年号_平成(fc.d日付関係.__和暦YMD_MyDate内部用(Me.介護保険施設_1入所年月日, ""), "平成")
                .Text1 = .Text1 & " "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .FontSet(8, "ＭＳ ゴシック", False)
            End With

            wRec_施設1 = wRec_施設1.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec = wRec_施設1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .Text1 = "名"
                .Text2 = "称"
            End With

            wRec種類1 = wRec種類1.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec種類1
                Dim wKfx As String() = fc.s文字関係.MakeSentence(Me.介護保険施設_1名称, 10, vbCrLf, False, False)
                ReDim Preserve wKfx(2)
                .Text1 = wKfx(1)
                .Text2 = wKfx(2)
            End With

            wRec = wRec種類1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = width - (.left - ileft)
                .Text1 = "退所等"
                .Text2 = "年月日"
                .FontSet(8, "ＭＳ ゴシック", False)
            End With

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .Text1 = add年号_平成(fc.d日付関係.__和暦YMD_MyDate内部用(Me.介護保険施設_1退所年月日, ""), "平成")
                .Text1 = .Text1 & " "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .FontSet(8, "ＭＳ ゴシック", False)
            End With

            wRec_施設1 = wRec_施設1.CellCopy(pdList, en.印刷セル_コピー方向.下)
            wRec = wRec_施設1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .Text1 = "種"
                .Text2 = "類"
            End With

            wRec種類1 = wRec種類1.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec種類1
                .Text1 = Mid(Me.介護保険施設_2種類, 4)
            End With

            wRec = wRec種類1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .width = width - (.left - ileft)
                .Text1 = "入所等"
                .Text2 = "年月日"
                .FontSet(8, "ＭＳ ゴシック", False)
            End With

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .Text1 = add年号_平成(fc.d日付関係.__和暦YMD_MyDate内部用(Me.介護保険施設_2入所年月日, ""), "平成")
                .Text1 = .Text1 & " "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .FontSet(8, "ＭＳ ゴシック", False)
            End With

            wRec_施設1 = wRec_施設1.CellCopy(pdList, en.印刷セル_コピー方向.下)
            ' The last name row stretches to the pane's height value.
            wRec_施設1.height = height - wRec_施設1.top

            wRec = wRec_施設1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .Text1 = "名"
                .Text2 = "称"
            End With

            wRec種類1 = wRec種類1.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With wRec種類1
                .height = height - .top
                Dim wKfx As String() = fc.s文字関係.MakeSentence(Me.介護保険施設_2名称, 10, vbCrLf, False, False)
                ReDim Preserve wKfx(2)
                .Text1 = wKfx(1)
                .Text2 = wKfx(2)
            End With

            wRec = wRec種類1.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With wRec
                .height = height - .top
                .width = width - (.left - ileft)
                .Text1 = "退所等"
                .Text2 = "年月日"
                .FontSet(8, "ＭＳ ゴシック", False)
            End With

            wRec = wRec.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With wRec
                .NoFrame = True
                .Text1 = add年号_平成(fc.d日付関係.__和暦YMD_MyDate内部用(Me.介護保険施設_2退所年月日, ""), "平成")
                .Text1 = .Text1 & " "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .FontSet(8, "ＭＳ ゴシック", False)
            End With

        End With
    End Sub

    ''' <summary>
    ''' Draws the pane label ("（一）" and so on) right-aligned in a frameless 40-high strip across the
    ''' pane. It then insets the caller's variables: left +20, top +50, width −40, height −40.
    ''' </summary>
    Private Sub print面別_背景枠(ByVal pdList As List(Of c印刷_Cell), ByVal 面文字 As String, ByRef left As Int32, ByRef top As Int32, ByRef width As Int32, ByRef height As Int32)
        '右寄せ用白紙
        Dim wBackRec As New c印刷_Cell(pdList, left, top, width, 40, Color.White, _
                                       面文字 & "　　　　　　　", en.印刷_枠指定.なし)
        wBackRec.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

        left = left + 20
        top = top + 50
        width = width - 40
        height = height - 40
    End Sub

    ''' <summary>
    ''' Inserts an era name into a formatted date whose era part is blank. Checking starts at
    ''' position 2 when the text begins with a half-width space, else at 1; two full-width spaces
    ''' there are replaced by i年号. Example: a space, two full-width spaces and the rest give " 平成"
    ''' plus the rest. Other strings, including "", come back unchanged.
    ''' </summary>
    Private Function add年号_平成(ByVal i年月日Str As String, Optional ByVal i年号 As String = "平成") As String
        Dim s As Int32 = 2
        If " " <> Mid(i年月日Str, 1, 1) Then
            s = 1
        End If

        If "　　" = Mid(i年月日Str, s, 2) Then
            If 1 = s Then
                Return i年号 & Mid(i年月日Str, s + 2)
            Else
                Return " " & i年号 & Mid(i年月日Str, s + 2)
            End If
        Else
            Return i年月日Str
        End If
    End Function

    ''' <summary>
    ''' Text for one restriction cell. 内容 is used first; if it is empty, 区分 is used unless it is
    ''' empty or contains "なし". A rate above zero is appended as "(n%)" only when 区分 contains "減額",
    ''' even after a non-empty 内容. Example: 内容 "", 区分 "給付額減額", rate 70 gives "給付額減額(70%)".
    ''' </summary>
    Private Function make制限内容(ByVal i内容 As String, ByVal i区分 As String, ByVal i率 As Integer) As String()
        Dim wSentence As String = i内容
        If "" = wSentence Then
            If "" <> i区分 AndAlso 0 = InStr(i区分, "なし") Then
                wSentence = i区分
            End If
        End If
        If 0 < i率 AndAlso 0 < InStr(i区分, "減額") Then
            wSentence = wSentence & "(" & i率 & "%)"
        End If

        ' Wrapped at 5 characters and resized to indexes 0–4; callers print indexes 1–3, so any
        ' fourth line is not shown.
        Dim wRet() As String = fc.s文字関係.MakeSentence(wSentence, 5, vbCrLf, False, False)
        ReDim Preserve wRet(4)

        Return wRet

    End Function

    ''' <summary>
    ''' Builds "&lt;number&gt; &lt;name&gt;" for a provider row. Kind 43 with an empty number yields
    ''' "". Kind 46 with the flag set reads the 包括 centre by 地域包括支援センター事業者番号 and returns that
    ''' centre's own number and its kind-46 name.
    ''' </summary>
    Private Function make支援事業所情報(ByVal iサービス種類 As Integer, _
                                   ByVal i事業所番号10桁 As String, _
                                    ByVal is受託なので包括情報と入れ替える As Boolean) As String

        If 43 = iサービス種類 AndAlso "" = i事業所番号10桁 Then
            Return ""
        End If


        Dim w事業所番号8桁 As String = ""
        Dim w事業所名 As String = ""
        If 46 = iサービス種類 AndAlso is受託なので包括情報と入れ替える = True Then
            Dim wCashJigyosyo As cCashJigyosyo = _
                mCashManager.Get_サービス事業所情報_PK_Key(Me.地域包括支援センター事業者番号)
            Return wCashJigyosyo.事業所番号 & " " & wCashJigyosyo.GetKobetuMeisyo(iサービス種類)
        End If


        ' The number is looked up as the given kind, then as 73, then as 75, stopping once the
        ' 8-digit number is filled. The result uses the input number and whatever name was found,
        ' possibly an empty one.
        mCashManager.Get_サービス事業所情報_JigyosyoNo(iサービス種類, _
                                                    i事業所番号10桁, _
                                                    w事業所番号8桁, _
                                                    w事業所名, _
                                                    False, "", "")
        If "" = w事業所番号8桁 Then
            mCashManager.Get_サービス事業所情報_JigyosyoNo(73, _
                                                        i事業所番号10桁, _
                                                        w事業所番号8桁, _
                                                        w事業所名, _
                                                        False, "", "")
            If "" = w事業所番号8桁 Then
                mCashManager.Get_サービス事業所情報_JigyosyoNo(75, _
                                                        i事業所番号10桁, _
                                                        w事業所番号8桁, _
                                                        w事業所名, _
                                                        False, "", "")
            End If
        End If

        Return i事業所番号10桁 & " " & w事業所名

    End Function


    ''' <summary>
    ''' Comparer: Nothing sorts first; otherwise the later effective start comes first, then the
    ''' later effective end, with 0 on full ties. The effective dates use the same
    ''' certified-then-displayed fallback as remake保険証データ's walk, so its neighbour logic sees the
    ''' same order.
    ''' </summary>
    Private Class cソート_保険証_開始期間が大きい順
        Implements System.Collections.Generic.IComparer(Of cデータ_利用者_被保)

        Public Function Compare(ByVal o1 As cデータ_利用者_被保, ByVal o2 As cデータ_利用者_被保) As Integer Implements System.Collections.Generic.IComparer(Of cデータ_利用者_被保).Compare

            If o1 Is Nothing Then
                If o2 Is Nothing Then
                    Return 0
                Else
                    Return -1
                End If
            Else
                If o2 Is Nothing Then
                    If o1 Is Nothing Then
                        Return 0
                    Else
                        Return 1
                    End If
                Else
                    Dim wKaishi1 As DateTime = o1.認定の有効期間_開始
                    If mAdo.isNullDate(wKaishi1) Then
                        wKaishi1 = o1.表示_有効期間_開始
                    End If
                    Dim wKaishi2 As DateTime = o2.認定の有効期間_開始
                    If mAdo.isNullDate(wKaishi2) Then
                        wKaishi2 = o2.表示_有効期間_開始
                    End If

                    If wKaishi1 > wKaishi2 Then
                        Return -1
                    ElseIf wKaishi1 < wKaishi2 Then
                        Return 1
                    End If

                    wKaishi1 = o1.認定の有効期間_終了
                    If mAdo.isNullDate(wKaishi1) Then
                        wKaishi1 = o1.表示_有効期間_終了
                    End If
                    wKaishi2 = o2.認定の有効期間_終了
                    If mAdo.isNullDate(wKaishi2) Then
                        wKaishi2 = o2.表示_有効期間_終了
                    End If

                    If wKaishi1 > wKaishi2 Then
                        Return -1
                    ElseIf wKaishi1 < wKaishi2 Then
                        Return 1
                    Else
                        Return 0
                    End If

                End If
            End If
        End Function
    End Class
End Class

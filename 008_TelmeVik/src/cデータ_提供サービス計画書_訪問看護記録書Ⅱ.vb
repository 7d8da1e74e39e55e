' Holds one visiting-nurse record II entry as public fields, which the base data class loads and
' saves by table name. Around those saves the class refreshes the user name, numbers new entries
' and deletes the linked vital row. GetCombodata labels the entry for a list. Printing starts at
' Print記録書Ⅱ, which calls s_InitShizisyo first so the visit counters can match earlier visits
' against the user's instructions, then builds the header and vitals grid, the tick list read from
' the 実施項目 fields by reflection, and a run of headed text sections. Page breaking runs on shared
' state: Int1ページ目書き込み行 counts the rows used on the current page against a 60-row first page and
' 66-row later pages, and each helper that breaks a page pushes the finished cell list to
' m印刷処理.PrintDataListOfList and the block list before starting a new one. When every section is
' placed, s_PrintHeader stamps each finished page and then the still-open page.
Imports System.Reflection

Partial Public Class cデータ_提供サービス計画書_訪問看護記録書Ⅱ
    Inherits cデータ_基本
    Implements Iデータ_提供サービス計画_訪問看護指示書以降

    ''' <summary>
    ''' Primary key of the entry; SaveData_Lock直後 fills it on a new insert through Get最大_計画基準番号_改
    ''' over this column, before 記録書Ⅱ番号 is numbered.
    ''' </summary>
    Public PK_記録書Ⅱ基準 As Integer
    ''' <summary>
    ''' Exposes PK_記録書Ⅱ基準 under the interface member, so code working through
    ''' Iデータ_提供サービス計画_訪問看護指示書以降 reaches the key without knowing this class.
    ''' </summary>
    Public ReadOnly Property Pk_key() As Integer Implements Iデータ_提供サービス計画_訪問看護指示書以降.Pk_key
        Get
            Pk_key = PK_記録書Ⅱ基準
        End Get
    End Property
    Public Property _pBase基本情報() As cデータ_提供サービス計画書_基本

    ''指示書系データ(提供 or 給付)、計画基準でリンク
    Public FK_指示書基準 As Integer
    ''' <summary>
    ''' Instruction the caller attaches before a new save. SaveData_Ado copies its key and number
    ''' into FK_指示書基準 and 指示書番号 and then sets it to Nothing. SaveData_Lock直後 builds its
    ''' per-instruction numbering filter only while it is still set.
    ''' </summary>
    Public Property _pBase指示書情報() As cデータ_提供サービス計画書_訪問看護指示書


    ''' <summary>
    ''' Copied from _pBase指示書情報 on a new save. The combo label takes the instruction number from the
    ''' instruction list instead, and the print header takes it from the caller's argument.
    ''' </summary>
    Public 指示書番号 As Integer
    Public 精神_施設名 As String
    ''' <summary>
    ''' Overwritten with the selected user's key on every save; load, save and the print header all
    ''' look up the display name by it.
    ''' </summary>
    Public FK_利用者 As String
    ''' <summary>
    ''' Refilled from the user cache on load and on save, so a value set by hand is replaced. The
    ''' print header looks the name up again instead of reading this field.
    ''' </summary>
    Public 利用者_氏名 As String
    ''' <summary>
    ''' Sequence number that SaveData_Lock直後 sets on a new insert, scoped by user and instruction;
    ''' printed with at least three digits, so 7 shows as 007.
    ''' </summary>
    Public 記録書Ⅱ番号 As Integer

    ''' <summary>
    ''' Printed in the top-right header as 作成日 in Japanese era form; a null date prints the label
    ''' alone.
    ''' </summary>
    Public 作成日 As Date

    ''' <summary>
    ''' Handed to the shared top-right header helper of Abstract提供サービス計画書_印刷_訪問看護, which places it
    ''' next to the 作成者 label.
    ''' </summary>
    Public 作成者 As String
    ''' <summary>
    ''' Laid into the visitor cell of the first printed row by the same fitting helper used for the
    ''' patient name.
    ''' </summary>
    Public 訪問者 As String

    Public 対象年月 As Date
    Public 保険区分 As String

    ''' <summary>
    ''' When True, the insurance cell gets （精神） appended, and the visit-date cell narrows to 840 so
    ''' that the 施設名 label and value fit on the same row.
    ''' </summary>
    Public Is精神 As Boolean
    ''' <summary>
    ''' Prints ■ before 緊急訪問看護加算 when True, □ otherwise.
    ''' </summary>
    Public Is緊急訪問 As Boolean
    ''' <summary>
    ''' When True, the long-visit line prints ■ followed by the stay minutes from _TaizaiZikan;
    ''' 10:00 to 11:30, for example, prints 90分.
    ''' </summary>
    Public Is長時間訪問 As Boolean

    ''' <summary>
    ''' Visit date. The visit counters treat the Date default (Nothing) as no date, while the
    ''' printed cells test it with mAdo.isNullDate.
    ''' </summary>
    Public 訪問日時 As Date
    ''' <summary>
    ''' Times are kept as text. The visit counters compare start times as strings, so they rank
    ''' correctly only in one fixed-width form such as 09:30, and _TaizaiZikan parses both times
    ''' with CDate.
    ''' </summary>
    Public 訪問日時_開始時刻 As String
    Public 訪問日時_終了時刻 As String

    ''' <summary>
    ''' Next visit date. Its two times print as stored only when IsDate accepts them; otherwise a
    ''' blank 「  ：  」 placeholder prints.
    ''' </summary>
    Public 次回訪問予定日 As Date
    Public 次回訪問予定日_開始時刻 As String
    Public 次回訪問予定日_終了時刻 As String
    ''' <summary>
    ''' Printed as the last text section, wrapped at 49 characters. A page break is forced first if
    ''' fewer than 2 rows remain.
    ''' </summary>
    Public 次回用意するもの As String

    ''' <summary>
    ''' Each Boolean field whose name contains 実施項目 becomes one printed tick. Its key is the field
    ''' name after the first five characters, and the ticks follow the order in which GetFields
    ''' returns the fields.
    ''' </summary>
    Public 実施項目_バイタルサイン As Boolean
    Public 実施項目_SPO2 As Boolean
    Public 実施項目_水分補給 As Boolean
    Public 実施項目_食事介助 As Boolean
    Public 実施項目_栄養指導 As Boolean
    Public 実施項目_入浴介助 As Boolean
    Public 実施項目_清拭 As Boolean
    ''' <summary>
    ''' A String, so the Boolean type test keeps it out of the tick list. When 清拭 is ticked, its
    ''' first two characters print in brackets after the label.
    ''' </summary>
    Public 実施項目_清拭_分類 As String
    Public aq As Boolean
    Public ar As Boolean
    Public at As Boolean
    Public 実施項目_座薬注入 As Boolean
    Public 実施項目_ストーマ管理 As Boolean
    Public au As Boolean
    Public av As Boolean
    Public aw As Boolean
    Public ax As Boolean
    Public 実施項目_口腔ケア As Boolean
    Public 実施項目_睡眠指導 As Boolean
    Public ay As Boolean
    Public az As Boolean
    Public 実施項目_環境整備 As Boolean
    Public 実施項目_湿布貼用 As Boolean
    Public ba As Boolean
    Public 実施項目_留置カテーテル管理 As Boolean
    Public 実施項目_軟膏塗布 As Boolean
    Public 実施項目_IVHポート As Boolean
    Public 実施項目_HOT管理 As Boolean
    Public 実施項目_気切部処置 As Boolean
    Public 実施項目_胃瘻部管理 As Boolean
    Public 実施項目_BSチェック As Boolean
    Public bb As Boolean
    Public 実施項目_吸引 As Boolean
    ''' <summary>
    ''' Like 実施項目_清拭_分類: when 吸引 is ticked, its first two characters print in brackets after that
    ''' label.
    ''' </summary>
    Public 実施項目_吸引_分類 As String
    Public 実施項目_呼吸器管理 As Boolean
    Public bc As Boolean
    Public 実施項目_疼痛管理 As Boolean
    Public 実施項目_リハビリ As Boolean
    Public 実施項目_呼吸リハビリ As Boolean
    Public 実施項目_介護指導 As Boolean
    Public bd As Boolean
    Public 実施項目_ターミナルケア As Boolean
    ' The ticks the panel binds as 実施項目_…・… (・ spelled _中黒, as Convertフィールド名 reads it); the print lists them with the others.
    Public 実施項目_服薬介助_中黒管理 As Boolean
    Public 実施項目_創_中黒褥瘡処置 As Boolean
    Public 実施項目_点滴_中黒注射 As Boolean
    Public 実施項目_会話_中黒相談_中黒助言 As Boolean
    Public 実施項目_足浴_中黒手浴 As Boolean
    Public 実施項目_陰部_中黒臀部洗浄 As Boolean
    Public 実施項目_爪切り_中黒髭剃り As Boolean
    Public 実施項目_洗髪_中黒散髪 As Boolean
    Public 実施項目_寝衣_中黒寝具交換 As Boolean
    Public 実施項目_排尿_中黒排便介助 As Boolean
    Public 実施項目_導尿_中黒膀胱洗浄 As Boolean
    Public 実施項目_浣腸_中黒摘便 As Boolean
    Public 実施項目_膀胱瘻_中黒腎臓瘻 As Boolean
    ''' <summary>
    ''' The その他 ticks print only when ticked. A ticked one shows the matching _テキスト field in place
    ''' of its label.
    ''' </summary>
    Public 実施項目_その他１ As Boolean
    Public 実施項目_その他２ As Boolean
    Public 実施項目_その他３ As Boolean
    Public 実施項目_その他４ As Boolean
    Public 実施項目_その他１_テキスト As String
    Public 実施項目_その他２_テキスト As String
    Public 実施項目_その他３_テキスト As String
    Public 実施項目_その他４_テキスト As String

    ''' <summary>
    ''' Each observation text prints as its own headed section; the body is wrapped at 40 characters
    ''' in the column right of a 500-wide heading.
    ''' </summary>
    Public 観察事項_食事水分 As String
    Public 観察事項_排泄 As String
    Public 観察事項_皮膚の状態 As String
    Public 観察事項_精神状態 As String
    Public 観察事項_睡眠休養 As String
    Public 看護_リハビリテーション内容 As String

    ''' <summary>
    ''' Pain score. Its circle is drawn over the 0–10 scale at left 500 + value × 80 + 5; a value of
    ''' 0 draws no circle, so 0 is never marked.
    ''' </summary>
    Public ペインスケール_値 As Integer
    Public 記録事項_緩和ケア As String
    Public 記録事項_フェイス As String '完全体一致_値とテキストが一致していること!!! "フェイス0"～"フェイス5"

    ''' <summary>
    ''' The problem texts print under the 問題点及びニード header as separate sections, each body wrapped at
    ''' 49 characters beside a 200-wide heading.
    ''' </summary>
    Public 記録事項_問題点_食事状況 As String
    Public 記録事項_問題点_睡眠状況 As String
    Public 記録事項_問題点_服薬状況 As String
    Public 記録事項_問題点_その他 As String
    ''' <summary>
    ''' Printed in the vertical layout, with a one-line heading above a full-width body wrapped at
    ''' 55 characters.
    ''' </summary>
    Public 記録事項_介護者の状況 As String

    ''' <summary>
    ''' Treatment text beside the body diagram. Wrapped at 35 characters, its line count also sets
    ''' the diagram frame height, never fewer than 15 rows.
    ''' </summary>
    Public 記録事項_人体図部分_処置内容 As String
    ''' <summary>
    ''' Both contact texts wrap at 49 characters with 2 as the row argument, and the print forces a
    ''' page break first if fewer than 2 rows remain.
    ''' </summary>
    Public 主治医への連絡 As String
    Public ケアマネへの連絡 As String

    ''' <summary>
    ''' Key of the linked vital record. _MyVital reads that record for the printed vitals and memo,
    ''' and DeleteData_Ado removes the matching T_日常業務_バイタル row along with this entry.
    ''' </summary>
    Public FK_バイタル As String

    ''' <summary>
    ''' Looks up the instruction whose PK_指示書基準 equals FK_指示書基準 to borrow its plan and instruction
    ''' numbers. The label and the update key come from these numbers, the record number and the
    ''' visit date.
    ''' </summary>
    Public Function GetCombodata(ByVal arrayデータ_基本情報() As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal arrayデータ_指示書() As cデータ_提供サービス計画書_訪問看護指示書) As cComboData Implements Iデータ_提供サービス計画_訪問看護指示書以降.GetCombodata
        Dim strNo As String
        Dim i計画書番号 As Integer = 0
        Dim i指示書番号 As Integer = 0
        Dim str訪問日 As String
        For Each item指示書 As cデータ_提供サービス計画書_訪問看護指示書 In arrayデータ_指示書
            If FK_指示書基準 = item指示書.PK_指示書基準 Then
                i指示書番号 = item指示書.指示書番号
                i計画書番号 = item指示書.計画書番号
                Exit For
            End If
        Next
        strNo = "No"
        ' A zero instruction number, whether because no instruction matched or because the match
        ' is numbered 0, yields an empty item.
        If i指示書番号 = 0 Then
            Return New cComboData("", "")
        Else
            ' A null visit date shows a blank year-month-day placeholder inside the brackets.
            str訪問日 = CStr(IIf(mAdo.isNullDate(訪問日時), "   年　月　日", fc.d日付関係.和暦年号のみ簡略YMD(訪問日時)))
            ' The numbers are padded to two, two and three digits; plan 3, instruction 12, record
            ' 7 gives No03-12-007 (date) , keyed by 更新キー.
            Return New cComboData(strNo & Format(mAdo.Null2Int(i計画書番号), "0#") & "-" & Format(mAdo.Null2Int(i指示書番号), "0#") & "-" & Format(mAdo.Null2Int(記録書Ⅱ番号), "00#") & " (" & str訪問日 & ") ", 更新キー)
        End If
    End Function
#Region "更新キー"
    ''' <summary>
    ''' Returns the runtime type of the instance rather than a fixed type.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        GetDataClassType = Me.GetType
    End Function

    ''' <summary>
    ''' Fills the shared cache lazily. The array starts empty, so UBound is -1 on the first read;
    ''' after that, every instance reuses the FieldInfo list taken from a fresh instance of this
    ''' class.
    ''' </summary>
    Public ReadOnly Property MyPublicFieldList() As FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New cデータ_提供サービス計画書_訪問看護記録書Ⅱ().GetType.GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property
    ''' <summary>
    ''' Shared by all instances. It starts as an empty array rather than Nothing so that the UBound
    ''' test in MyPublicFieldList works on first use.
    ''' </summary>
    Private Shared mPublicFieldList() As FieldInfo = {}
#End Region
    ''' <summary>
    ''' Default constructor: binds to the record II table with no item list.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_提供_訪問看護記録書Ⅱ")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' Passes the key, numbering, user, link, time and pain-score field names to the base class
        ' through ModifyList, once per constructed instance.
        Me.ModifyList("PK_記録書Ⅱ基準")

        Me.ModifyList("記録書Ⅱ番号")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者_氏名")
        Me.ModifyList("FK_指示書基準")
        Me.ModifyList("FK_バイタル")

        Me.ModifyList("次回訪問予定日_開始時刻")
        Me.ModifyList("次回訪問予定日_終了時刻")
        Me.ModifyList("訪問日時_開始時刻")
        Me.ModifyList("訪問日時_終了時刻")

        Me.ModifyList("ペインスケール_値")
    End Sub
    ''' <summary>
    ''' After a successful base load, replaces 利用者_氏名 with the name the user cache holds for FK_利用者.
    ''' A failed base load returns False before the lookup runs.
    ''' </summary>
    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        If MyBase.LoadData_Ado(adoObj) = False Then Return False
        利用者_氏名 = mCashManager.Get利用者情報(FK_利用者).simei
        Return True
    End Function
    ''' <summary>
    ''' The order of steps matters. The instruction link is copied only for new entries, the user
    ''' key and name are set before the base save writes the row, and the management info is
    ''' refreshed only after that save succeeds.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        '-----------------
        If isNew Then
            If _pBase指示書情報 IsNot Nothing Then
                Me.FK_指示書基準 = _pBase指示書情報.PK_指示書基準
                Me.指示書番号 = _pBase指示書情報.指示書番号
            End If
            Me._pBase指示書情報 = Nothing

        End If
        '-----------
        Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        Me.利用者_氏名 = mCashManager.Get利用者情報(FK_利用者).simei
        ' A failed base save returns False at once, which also skips the management refresh below.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)
        Return True
    End Function
    ''' <summary>
    ''' On a new insert, assigns the primary key first and then the record number; existing entries
    ''' keep both numbers. Returns True in every case.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        Dim Sql指示書番号キー As String = ""
        Sql指示書番号キー = ""
        If isNew Then
            ' The primary key is numbered with True as the fourth argument and the filter still at
            ' its initial value; record numbering below passes False.
            Me.PK_記録書Ⅱ基準 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_訪問看護記録書Ⅱ", "PK_記録書Ⅱ基準", True, Sql指示書番号キー)
            If Me._pBase指示書情報 Is Nothing Then
            Else
                ' Scopes the record-number lookup to the selected user and to this instruction's
                ' PK_指示書基準. The filter is built only when _pBase指示書情報 is set at this point;
                ' otherwise it stays as initialised.
                Sql指示書番号キー = String.Format("[FK_利用者] = '{0}' And [FK_指示書基準] ='{1}'", mFirstCare_共通情報.Selected利用者Key, Me._pBase指示書情報.PK_指示書基準)
            End If
            Me.記録書Ⅱ番号 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_訪問看護記録書Ⅱ", "記録書Ⅱ番号", False, Sql指示書番号キー)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Deletes through the base class first and stops with False if that fails. It then removes the
    ''' linked vital row, refreshes the user's management info and returns True.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If MyBase.DeleteData_Ado(adoObj) = False Then Return False
        Dim sql As String
        sql = String.Format("[訪問看護記録書Ⅱキー] = '{0}'", FK_バイタル)
        ' The filter matches 訪問看護記録書Ⅱキー against FK_バイタル. Exit For limits the work to the first
        ' matching row, which gets Delete followed by Update.
        For Each mAdo As cAdo In New SelectUpdate("T_日常業務_バイタル", sql, Nothing)
            mAdo.Delete()
            mAdo.Update()
            Exit For
        Next
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return True

    End Function

    ''' <summary>
    ''' Rebuilds mShizisyoList from the selected user's instructions, newest plan and instruction
    ''' first. It keeps each instruction whose FK_計画基準 matches a plan base record with サービス区分 13;
    ''' the visit counters read this list.
    ''' </summary>
    Private Sub s_InitShizisyo()   '同計画書単位で取得した指示書を1つにまとめる
        mKihonList = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_基本)("T_サービス計画_提供_基本情報", String.Format("[FK_利用者] = '{0}' and [サービス区分] = '{1}'", mFirstCare_共通情報.Selected利用者Key, 13), "[計画書番号] desc", "")
        Dim i As Integer
        Dim siziItemList = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護指示書)("T_サービス計画_提供_訪問看護指示書", String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "Order By [計画書番号] desc , [指示書番号] desc", "")
        i = 0
        For Each item指示書 As cデータ_提供サービス計画書_訪問看護指示書 In siziItemList
            For Each item基本 As cデータ_提供サービス計画書_基本 In mKihonList
                If item基本.PK_計画基準 = item指示書.FK_計画基準 Then
                    ' Grows the array by one element for each kept instruction. Exit For keeps an
                    ' instruction at most once, even if several plan records match it.
                    ReDim Preserve mShizisyoList(i)
                    mShizisyoList(i) = item指示書
                    i += 1
                    Exit For
                End If
            Next
        Next
        ' Trims the array to the kept count. With none kept, i is 0 and the ReDim to -1 leaves a
        ' zero-length array, so the counters loop zero times and return their start value.
        ReDim Preserve mShizisyoList(i - 1)

    End Sub
    ''' <summary>
    ''' Both arrays are filled by s_InitShizisyo at the start of each print.
    ''' </summary>
    Private mKihonList() As cデータ_提供サービス計画書_基本
    Private mShizisyoList() As cデータ_提供サービス計画書_訪問看護指示書
    ''' <summary>
    ''' Visit number within the day: 1 plus the selected user's records on the same 訪問日時 whose start
    ''' time sorts before this one and whose instruction is in mShizisyoList. With this entry at
    ''' 14:00 and earlier records at 09:00 and 11:30 under listed instructions, the result is 3. The
    ''' entry itself is never counted.
    ''' </summary>
    Private Function f_GetKaisuByDay() As Integer
        f_GetKaisuByDay = 1
        If 訪問日時 <> Nothing Then
            Dim targetList As New List(Of Integer)
            For Each mAdo As cAdo In New SelectAll("T_サービス計画_提供_訪問看護記録書Ⅱ", String.Format("[FK_利用者] = '{0}' and [訪問日時] = '{1}' ", mFirstCare_共通情報.Selected利用者Key, fc.d日付関係.西暦YMD_Date(訪問日時)), "", Nothing)
                ' This is a string comparison: 09:00 sorts before 14:00, but 9:00 sorts after it
                ' because '9' is greater than '1'.
                If mAdo.GetString("訪問日時_開始時刻") < 訪問日時_開始時刻 Then
                    targetList.Add(mAdo.GetInt("FK_指示書基準"))
                End If

            Next
            ' A collected record adds one only if its instruction key is found in mShizisyoList;
            ' Exit For stops the inner search at the first match.
            For Each i指示書基準 As Integer In targetList
                For Each 指示書 As cデータ_提供サービス計画書_訪問看護指示書 In mShizisyoList
                    If i指示書基準 = 指示書.PK_指示書基準 Then '同計画書の指示書か否か
                        f_GetKaisuByDay += 1
                        Exit For
                    End If
                Next
            Next
        Else
            f_GetKaisuByDay = 1
        End If

    End Function
    ''' <summary>
    ''' Visit number within the month, built like f_GetKaisuByDay over the range 月初 to 月末_最終時間.
    ''' Records on earlier dates count outright, and records on the same date count when their start
    ''' time sorts earlier. Without a visit date the result is Integer.MinValue, which the print
    ''' shows as a blank.
    ''' </summary>
    Private Function f_GetKaisuByMonth() As Integer
        f_GetKaisuByMonth = 1
        If 訪問日時 <> Nothing Then
            Dim targetList As New List(Of Integer)
            For Each mAdo As cAdo In New SelectAll("T_サービス計画_提供_訪問看護記録書Ⅱ", String.Format("[FK_利用者] = '{0}' and [訪問日時] between '{1}' and '{2}'", mFirstCare_共通情報.Selected利用者Key, fc.d日付関係.月初(訪問日時), fc.d日付関係.月末_最終時間(訪問日時)), "[訪問日時] asc", Nothing)
                Dim date訪問日時 As Date
                date訪問日時 = mAdo.GetDate("訪問日時")
                ' The Date comparison includes any time part, so only exact equality falls through
                ' to the start-time test.
                If date訪問日時 < 訪問日時 Then
                    targetList.Add(mAdo.GetInt("FK_指示書基準"))
                ElseIf date訪問日時 = 訪問日時 Then
                    If mAdo.GetString("訪問日時_開始時刻") < 訪問日時_開始時刻 Then
                        targetList.Add(mAdo.GetInt("FK_指示書基準"))
                    End If
                End If
            Next
            For Each i指示書基準 As Integer In targetList
                For Each 指示書 As cデータ_提供サービス計画書_訪問看護指示書 In mShizisyoList
                    If i指示書基準 = 指示書.PK_指示書基準 Then '同計画書の指示書か否か
                        f_GetKaisuByMonth += 1
                        Exit For
                    End If
                Next
            Next
        Else
            f_GetKaisuByMonth = Integer.MinValue
        End If

    End Function
    ''' <summary>
    ''' Stay length in minutes as text: the end time minus the start time, both parsed by CDate, so
    ''' 10:00 to 11:30 gives "90". When either time is blank it returns two spaces; Nothing compares
    ''' equal to "" here.
    ''' </summary>
    Private Property _TaizaiZikan() As String
        Get
            If "" <> 訪問日時_開始時刻 AndAlso "" <> 訪問日時_終了時刻 Then
                Return CStr((CDate(訪問日時_終了時刻) - CDate(訪問日時_開始時刻)).TotalMinutes)
            Else
                Return "  "
            End If

        End Get
        Set(ByVal Value As String)

        End Set
    End Property
    ''' <summary>
    ''' Loads the vital record for FK_バイタル again on every read; the print reads this property once
    ''' per vital value and once for the memo.
    ''' </summary>
    Public ReadOnly Property _MyVital() As cデータ_バイタル
        Get
            Return cデータ_バイタル.f_Load1Data(FK_バイタル)
        End Get

    End Property
    ''' <summary>
    ''' Builds a new map from tick label to tick value on each read. It walks the cached field list
    ''' and keeps only fields whose name contains 実施項目 and whose type is Boolean; 実施項目_清拭 yields the
    ''' key 清拭, while string fields such as 実施項目_清拭_分類 fail the type test.
    ''' </summary>
    Public ReadOnly Property _ZissiKangoNaiyoList() As Dictionary(Of String, Boolean)
        Get
            mDic実施看護内容 = New Dictionary(Of String, Boolean)
            For Each item As FieldInfo In MyPublicFieldList
                If InStr(item.Name, "実施項目", CompareMethod.Binary) > 0 Then
                    If item.FieldType.Name = "Boolean" Then
                        ' Mid from position 6 keeps the part of the name after the five-character
                        ' 実施項目_ prefix, then Convertフィールド名 turns the VB spelling into the display
                        ' form.
                        mDic実施看護内容.Add(Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, Mid(item.Name, 6, Len(item.Name) - 5)), CBool(item.GetValue(Me)))
                    End If
                End If

            Next
            Return (mDic実施看護内容)
        End Get

    End Property
    Private mDic実施看護内容 As Dictionary(Of String, Boolean)
    ''' <summary>
    ''' Maps the stored face text to 0–5. Any other value, blank included, gives Integer.MinValue,
    ''' so none of the six printed boxes matches.
    ''' </summary>
    Private ReadOnly Property _faceJudge() As Integer
        Get
            Select Case 記録事項_フェイス
                Case "フェイス0"
                    Return 0
                Case "フェイス1"
                    Return 1
                Case "フェイス2"
                    Return 2
                Case "フェイス3"
                    Return 3
                Case "フェイス4"
                    Return 4
                Case "フェイス5"
                    Return 5
                Case Else
                    Return Integer.MinValue
            End Select
        End Get
    End Property
#Region "画面入力関係項目_計画書2ページ目以降"
    ''' <summary>
    ''' Rows used on the current page, despite its name. Every page break resets it to 0, each
    ''' printed block adds its rows, and Int書き込み可能行数 compares it against the page's budget.
    ''' </summary>
    Private Int1ページ目書き込み行 As Integer = 0
    ''' <summary>
    ''' Free rows on the page with index Page数: 60 on page 0, Int2ページ目以降行数 (66) on later pages. With
    ''' 45 rows used, the first page has 15 left and a later page 21.
    ''' </summary>
    Private Function Int書き込み可能行数(ByVal Page数 As Integer) As Integer
        If Page数 = 0 Then
            Return 60 - Int1ページ目書き込み行
        Else
            Return (Me.Int2ページ目以降行数 - Int1ページ目書き込み行)
        End If
    End Function
    ''' <summary>
    ''' Row budget of every page after the first; it is also passed to the page splitters in m印刷処理.
    ''' </summary>
    Private Int2ページ目以降行数 As Integer = 66

    ''' <summary>
    ''' Lays out the whole record top to bottom. RefTop tracks the next free y and lineSum the
    ''' zero-based page index, and each page break hands the finished page to PrintDataListOfList
    ''' and BlockPdList. On return, printDataList holds the last, still-open page and RefTop its
    ''' bottom.
    ''' </summary>
    Public Sub Print記録書Ⅱ(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal 印刷種別 As Integer, ByVal i指示書番号 As Integer, ByVal iIsヘッダー印刷なし As Boolean)
        ' Must run before the visit counters below, which loop over mShizisyoList.
        s_InitShizisyo()
        Dim c0 As m印刷処理.c複数行
        '第1表（利用者、表頭項目）------------------------------------

        Dim strH As Integer = 35
        ' Resets the row counter, which is instance state left over from any earlier print.
        Int1ページ目書き込み行 = 0
        Dim 対象PageTo_Addするか As Boolean
        Dim Cell2grp As List(Of List(Of m印刷処理.c複数行))
        Dim CellLine As List(Of m印刷処理.c複数行)
        Dim Dstr As String
        ' Only this first cell is added explicitly. Later cells come from CellCopy, which is given
        ' printDataList and a direction relative to the source cell.
        Dim cell1st As New c印刷_Cell : printDataList.Add(cell1st)
        Dim cell2nd, cell3rd, FaceImagecellPic As c印刷_Cell
        Dim BlockPdList As List(Of List(Of c印刷_Cell))
        Dim cell訪問者 As c印刷_Cell
        Dim 項目行数 As Integer
        Dim Page末対象Top As Integer
        With cell1st
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .NoFrame = False : .BackColor = mBrivariaModule.mPrintBackColor_Gray
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The first row starts 220 down, and the header cells are strH + 10 = 45 high.
            .top += 220 : .height = strH + 10 : .left = .left : .width = 150 : .Text1 = "患者氏名"
        End With
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1) : cell1st.BackColor = System.Drawing.Color.Transparent : cell1st.width = 300
        ' Passes the name through ConvertSecretString under the personal-information print option
        ' and appends 様 before it is fitted into the cell.
        Dstr = m印刷処理.append敬称_様など(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者_氏名, 0), "様", True)
        c印刷_Cell.f_create枠内印刷_氏名など_1行優先後2行分割(printDataList, cell1st, Dstr, 0, 4, " ", 4, 0, 0)
        With cell1st : .BackColor = System.Drawing.Color.White : End With
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell1st
            ' f_GetKaisuByMonth runs twice here, each run with its own query; Integer.MinValue
            ' prints a blank in place of the number.
            .width = 190 : .Text1 = "第" & CStr(IIf(Integer.MinValue = f_GetKaisuByMonth(), " ", f_GetKaisuByMonth())) & "回／月"
        End With
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell1st
            .width = 310 : .Text1 = "2回目・3回目／日"
        End With
        ' A zero-width overlay at the same position carries only a circle. It shifts 20 to sit on
        ' 2回目 or 140 to sit on 3回目; first visits and fourth or later ones get WithCircle 0 and no
        ' mark.
        cell3rd = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With cell3rd
            .NoFrame = True
            .WithCircle = 15
            .width = 0
            If 2 = f_GetKaisuByDay() Then
                .left += 20
            ElseIf 3 = f_GetKaisuByDay() Then
                .left += 140
            Else
                .WithCircle = 0
            End If
        End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1) : With cell1st : .width = 150 : .Text1 = "保険区分" : .BackColor = mBrivariaModule.mPrintBackColor_Gray : End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell1st
            .width = 220 : .Text1 = 保険区分
            If Is精神 Then
                .Text1 &= "（精神）"
            End If
            .BackColor = System.Drawing.Color.White
        End With
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1) : With cell1st : .width = 115 : .Text1 = "訪問者" : .BackColor = mBrivariaModule.mPrintBackColor_Gray : End With
        ' The visitor value cell stretches to the right edge, and its text is left empty because
        ' the visitor name is fitted in separately.
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1) : With cell1st : .width = printWidth - .left : .Text1 = "" : .BackColor = System.Drawing.Color.White : End With
        cell訪問者 = cell1st.CellCopy(printDataList, en.印刷セル_コピー方向.同位置)
        With cell訪問者
            .NoFrame = True
            ' Fits 訪問者 into cell1st's frame with the same helper and arguments used for the
            ' patient name.
            c印刷_Cell.f_create枠内印刷_氏名など_1行優先後2行分割(printDataList, cell1st, 訪問者, 0, 4, " ", 4, 0, 0)
        End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            .NoFrame = False : .left = 0
            .Text1 = "訪問年月日"
            .width = 200 : .BackColor = mBrivariaModule.mPrintBackColor_Gray
        End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell1st
            ' A 精神 record gets a narrower date cell, leaving room for the 施設名 label and value
            ' appended to its right.
            If Is精神 = True Then
                .width = 840
            Else
                .width = printWidth - .left
            End If

            If Not mAdo.isNullDate(訪問日時) Then
                ' Prints the era date, then start～end, then the stay minutes, e.g.
                ' …10:00～11:30（滞在時間90分間）.
                .Text1 = fc.d日付関係.和暦YMD(訪問日時, False) & 訪問日時_開始時刻 & "～" & 訪問日時_終了時刻 & "（滞在時間" & _TaizaiZikan & "分間）"
            Else
                .Text1 = "　　　年　月　日 " & 訪問日時_開始時刻 & "～" & 訪問日時_終了時刻 & "（滞在時間" & _TaizaiZikan & "分間）"

            End If
            .BackColor = System.Drawing.Color.White
        End With
        If Is精神 Then
            cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
            With cell1st
                .NoFrame = False
                .Text1 = "施設名"
                .width = 115
                .BackColor = mBrivariaModule.mPrintBackColor_Gray

            End With
            cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
            With cell1st
                .width = printWidth - .left
                .Text1 = 精神_施設名
                .BackColor = System.Drawing.Color.White

            End With
        End If

        ' Width of the left column that holds the surcharge lines and vitals; the tick list is
        ' drawn to its right.
        Dim 長時間表記枠 As Integer = 500

        Dim VItal1ColWidth As Integer = 100
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            .left = 0
            .height = 40
            .width = 長時間表記枠
            If Is長時間訪問 Then
                ' The stay minutes come from _TaizaiZikan and are turned back into a number by
                ' fc.ToInt.
                .Text1 = "■長時間訪問看護加算" & CStr(fc.ToInt(_TaizaiZikan, False)) & "分"

            Else
                .Text1 = "□長時間訪問看護加算"

            End If

        End With
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            If Is緊急訪問 Then
                .Text1 = "■緊急訪問看護加算　"
            Else
                .Text1 = "□緊急訪問看護加算"
            End If
        End With
        ' This empty row keeps the vitals one row below the surcharge lines.
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            .Text1 = ""
        End With
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            .width = VItal1ColWidth : .Text1 = "体温"
            .BackColor = mBrivariaModule.mPrintBackColor_Gray
        End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell1st
            .width = 長時間表記枠 - VItal1ColWidth
            .Text1 = _MyVital.体温
            .BackColor = System.Drawing.Color.White : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        ' Each unit is a separate right-aligned overlay at the same position, so within one frame
        ' the value prints left and its unit right.
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With cell1st : .Text1 = "℃ " : .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ : End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            .left = 0 : .width = VItal1ColWidth : .Text1 = "脈拍"
            .BackColor = mBrivariaModule.mPrintBackColor_Gray : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell1st
            .width = 長時間表記枠 - VItal1ColWidth
            .Text1 = _MyVital.脈拍 : .BackColor = System.Drawing.Color.White
        End With
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With cell1st : .Text1 = "回／分 " : .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ : End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            .left = 0 : .width = VItal1ColWidth : .Text1 = "呼吸"
            .BackColor = mBrivariaModule.mPrintBackColor_Gray : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell1st
            .width = 長時間表記枠 - VItal1ColWidth : .Text1 = _MyVital.呼吸 : .BackColor = System.Drawing.Color.White
        End With
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With cell1st : .Text1 = "回／分 " : .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ : End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            .left = 0 : .width = VItal1ColWidth : .Text1 = "血圧"
            .BackColor = mBrivariaModule.mPrintBackColor_Gray : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell1st
            .width = 長時間表記枠 - VItal1ColWidth : .Text1 = "高" & _MyVital.血圧_高 & "／低" & _MyVital.血圧_低
            .BackColor = System.Drawing.Color.White
        End With
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With cell1st : .Text1 = "mmHg " : .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ : End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            .left = 0 : .width = VItal1ColWidth : .Text1 = "SPO2"
            .BackColor = mBrivariaModule.mPrintBackColor_Gray : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell1st
            .width = 長時間表記枠 - VItal1ColWidth : .Text1 = _MyVital.酸素 : .BackColor = System.Drawing.Color.White
        End With
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With cell1st : .Text1 = "％ " : .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ : End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            .left = 0 : .width = VItal1ColWidth : .Text1 = "体重"
            .BackColor = mBrivariaModule.mPrintBackColor_Gray : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell1st
            .width = 長時間表記枠 - VItal1ColWidth
            ' A weight of "" or "0" prints blank; the other vital values print as stored.
            If "" = _MyVital.体重 OrElse "0" = _MyVital.体重 Then
                .Text1 = ""
            Else
                .Text1 = _MyVital.体重
            End If
            .BackColor = System.Drawing.Color.White
        End With
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With cell1st : .Text1 = "kg " : .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ : End With


        ' The whole header and vitals grid is charged as 9 rows of the first page's 60-row budget.
        Int1ページ目書き込み行 += 9
        Dim 看護実施内容Top As Integer = 0
        RefTop = cell1st.top + cell1st.height
        看護実施内容Top = RefTop

        Dim 実施看護内容Width As Integer = 500
        Dim Rowlimit As Integer = 40
        ' The tick frame's top is passed as 310 and its left as 長時間表記枠, so the frame fills the
        ' area right of the 500-wide vitals column down to the bottom of the vitals.
        s_Print実施した看護の内容(kd, printWidth, printDataList, 310, 長時間表記枠, 看護実施内容Top, 印刷種別)

        BlockPdList = New List(Of List(Of c印刷_Cell))
        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行

        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        ' Each text section is one c複数行: the heading built by MakeSentence with its width
        ' argument, and the body built by 行指定MakeSentence with Rowlimit (40) and 1.
        c0.見出し = m印刷処理.MakeSentence("バイタルメモ", 6, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(fc.s文字関係.DecodeChar(_MyVital.コメント, True), Rowlimit, 1)

        ' Both arrays are resized to c0.行数. The print loops start reading at index 1, so heading
        ' and body print the same number of lines and their frames get the same height.
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        Dim lineSum As Integer = 0

        ' The heading column is 500 wide and the body takes the rest, starting at left 0. Rows are
        ' counted, and the section may split across pages.
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                            lineSum, 実施看護内容Width, printWidth - 実施看護内容Width, 0, True)
        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("看護・リハビリテーションの内容", 15, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(看護_リハビリテーション内容, Rowlimit, 1)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                           lineSum, 実施看護内容Width, printWidth - 実施看護内容Width, 0, True)


        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("食事・水分", 5, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(観察事項_食事水分, Rowlimit, 1)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                           lineSum, 実施看護内容Width, printWidth - 実施看護内容Width, 0, True)

        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("排泄", 4, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(観察事項_排泄, Rowlimit, 1)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                           lineSum, 実施看護内容Width, printWidth - 実施看護内容Width, 0, True)

        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("皮膚の状態", 5, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(観察事項_皮膚の状態, Rowlimit, 1)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                           lineSum, 実施看護内容Width, printWidth - 実施看護内容Width, 0, True)

        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("精神状態", 4, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(観察事項_精神状態, Rowlimit, 1)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                           lineSum, 実施看護内容Width, printWidth - 実施看護内容Width, 0, True)

        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("睡眠・休養", 5, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(観察事項_睡眠休養, Rowlimit, 1)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                           lineSum, 実施看護内容Width, printWidth - 実施看護内容Width, 0, True)

        '------------------------------------------------------------------------
        Page末対象Top = RefTop
        項目行数 = 5
        ' Fixed-height blocks share one pattern: remember RefTop, charge the block's rows, then
        ' call f_ChangePage_複数行対応でない項目. If it broke the page, the rows are charged again to the
        ' reset counter. For example, 57 used plus 5 gives 62 on page 0, leaving -2, so the face
        ' block moves to a new page counted as 5.
        Int1ページ目書き込み行 += 項目行数
        対象PageTo_Addするか = f_ChangePage_複数行対応でない項目(Int1ページ目書き込み行,
                                  printDataList, BlockPdList, RefTop, lineSum)
        ' f_ChangePage_複数行対応でない項目 changes RefTop only when it breaks, so this restore writes back
        ' the value RefTop already holds.
        If False = 対象PageTo_Addするか Then
            RefTop = Page末対象Top
        Else
            Int1ページ目書き込み行 += 項目行数
        End If

        Dim boxW As Integer = printWidth
        ' Outer frame of the face block: full width and 160 high at the current RefTop.
        cell3rd = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell3rd
            .top = RefTop : .left = 0 : .height = 160 : .width = boxW : .NoFrame = False

        End With

        Dim Width項目 As Integer = 700
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With cell1st
            ' Label cell 700 wide. RefTop moves to its bottom so the following content starts
            ' under the block.
            .top = RefTop : .left = 0 : .width = Width項目 : .height = 160 : .Text1 = "フェイス判断"
            .Text2 = " [Wong-Baker FACES Pain Rating Scale]"
            .NoFrame = False : .BackColor = mBrivariaModule.mPrintBackColor_Gray

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        RefTop = cell1st.top + cell1st.height
        cell3rd = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell3rd
            .NoFrame = False : .height = 160 : .width = boxW - .left : .BackColor = System.Drawing.Color.Empty


        End With
        ' Face-scale image inside the right frame, 10 lower, 50 further right and 350 narrower
        ' than the frame, with AttrHardCopy set and the WongBakerFaceScale_all resource as its
        ' image.
        FaceImagecellPic = cell3rd.CellCopy(cell3rd, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With FaceImagecellPic
            Const WongBackerImgHeight = 120
            .NoFrame = True : .top += 10 : .height = WongBackerImgHeight : .left += 50 : .width -= 350

            .AttrHardCopy = True
            .img_data = My.Resources.WongBakerFaceScale_all
            .BackColor = System.Drawing.Color.Empty
        End With

        cell3rd = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell3rd
            .NoFrame = True : .top += 130 : .height = 30 : .Text1 = ""
            .BackColor = System.Drawing.Color.White
        End With


        ' X offsets, counted from the 700-wide label, of the six boxes for faces 0 to 5. The box
        ' whose index equals _faceJudge gets ■ and the others □.
        Dim LeftWidth() As Integer = {82, 212, 343, 473, 605, 735}
        For i As Integer = 0 To 5 Step 1
            cell3rd = cell3rd.CellCopy(cell3rd, printDataList, en.印刷セル_コピー方向.右, 1)
            With cell3rd
                .width = 0 : .left = LeftWidth(i) + Width項目 : .BackColor = System.Drawing.Color.White
                If i = _faceJudge Then
                    .Text1 &= "■"
                Else
                    .Text1 &= "□"
                End If
            End With
        Next

        '-----------------------------------------------------------------
        Page末対象Top = RefTop
        Dim row人体図 As Integer = 0
        Dim 人体図Height As Integer = 0
        ' Rows for the body-diagram area: the line count of 処置内容 wrapped at 35 characters, never
        ' fewer than 15. Twenty lines, for example, give a height of 20 × 35 + 10 = 710 and charge
        ' 21 rows including the heading row.
        If 15 < mBrivariaModule.行指定MakeSentence(記録事項_人体図部分_処置内容, 35, 15).Length - 1 Then
            row人体図 = mBrivariaModule.行指定MakeSentence(記録事項_人体図部分_処置内容, 35, 15).Length - 1
        Else
            row人体図 = 15
        End If
        人体図Height = row人体図 * strH + 10

        項目行数 = row人体図 + 1
        Int1ページ目書き込み行 += 項目行数
        対象PageTo_Addするか = f_ChangePage_複数行対応でない項目(Int1ページ目書き込み行,
                                  printDataList, BlockPdList, RefTop, lineSum)
        If False = 対象PageTo_Addするか Then
            RefTop = Page末対象Top
        Else
            Int1ページ目書き込み行 += 項目行数
        End If

        ' Keeps the block's top so the view labels and the diagram image sit at fixed offsets of
        ' 40 and 90 below it.
        Dim 麻痺腫上Top As Integer = RefTop
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.同位置, 1)

        With cell1st : .NoFrame = False : .top = RefTop
            .height = 40 : .left = 0 : .width = printWidth : .Text1 = "麻痺・浮腫・褥瘡・創 等"
            .BackColor = mBrivariaModule.mPrintBackColor_Gray

        End With
        RefTop = cell1st.top + cell1st.height
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            .height = 人体図Height : .BackColor = System.Drawing.Color.Empty


        End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.同位置, 1)

        With cell1st
            .top = 麻痺腫上Top + 40
            .NoFrame = True
            .height = 50 : .Text1 = "    (正面)       (背面)"
            .BackColor = System.Drawing.Color.Empty
        End With
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            .top = 麻痺腫上Top + 90 : .left = 10 : .width = 500
            .height = 450
            .AttrHardCopy = True
            .img_data = My.Resources.人体図 : .BackColor = System.Drawing.Color.Empty
        End With
        ' Right edge of the diagram image, 10 + 500 = 510; the treatment text column starts here.
        Dim 人体図B_Left As Integer = cell1st.left + cell1st.width

        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("処置内容", 2, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(記録事項_人体図部分_処置内容, 35, 15)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)

        ' Heading 100 wide, body out to the right margin, left at 人体図B_Left. IsCountgyo False
        ' keeps the text on this page and leaves the row counter alone, since those rows were
        ' charged above.
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
         lineSum, 100, printWidth - 人体図B_Left - 100, 人体図B_Left, False)

        項目行数 = 3

        ' Charges 3 rows for the palliative header and the pain-scale lines before they are drawn.
        Page末対象Top = RefTop
        Int1ページ目書き込み行 += 項目行数

        対象PageTo_Addするか = f_ChangePage_複数行対応でない項目(Int1ページ目書き込み行, printDataList,
                                                                     BlockPdList, RefTop, lineSum)
        If False = 対象PageTo_Addするか Then
            RefTop = Page末対象Top
        Else

            Int1ページ目書き込み行 += 項目行数

        End If
        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            .left = 0 : .top = RefTop : .height = strH + 10 : .width = printWidth
            .Text1 = "緩和ケア・ターミナルケアの状況"
            .BackColor = mBrivariaModule.mPrintBackColor_Gray : .NoFrame = False
        End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            .Text1 = "ペインスケール"
            .width = 500 : .height = 70
            .BackColor = mBrivariaModule.mPrintBackColor_Gray

        End With

        'ペイン 
        cell3rd = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell3rd
            .Fontsize += 1
            .width = printWidth - .left
            .Text1 = " （０  １  ２  ３  ４  ５  ６  ７  ８  ９  10）"
            .BackColor = System.Drawing.Color.White
        End With

        ' Circle overlay for the pain score: a value of 4 puts it at 500 + 325 = 825, and a value
        ' of 0 gets WithCircle 0.
        cell2nd = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell2nd
            .NoFrame = True : .WithCircle = 20
            .width = 0
            .left = 500
            If 0 <> ペインスケール_値 Then
                .left += (ペインスケール_値 * 80 + 5)
            Else
                .WithCircle = 0
            End If
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Isレポート機能からの呼び出し = True
            .top -= 5
            .BackColor = System.Drawing.Color.White
        End With
        '-----------------------------------------------------------------
        RefTop = cell3rd.top + cell3rd.height
        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("その他", 4, vbCrLf, False)
        ' The palliative free text wraps at 49 characters under a 200-wide heading and may
        ' continue on the next page.
        c0.本文 = mBrivariaModule.行指定MakeSentence(記録事項_緩和ケア, 49, 1)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                            lineSum, 200, printWidth - 200, 0, True)


        '-----------------------------------------------------------------------

        項目行数 = 1
        Page末対象Top = RefTop
        Int1ページ目書き込み行 += 項目行数

        対象PageTo_Addするか = f_ChangePage_複数行対応でない項目(Int1ページ目書き込み行, printDataList,
                                                                    BlockPdList, RefTop, lineSum)
        If False = 対象PageTo_Addするか Then
            RefTop = Page末対象Top
        Else
            Int1ページ目書き込み行 += 項目行数
        End If


        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)

        With cell1st
            .top = RefTop
            .left = 0
            .width = printWidth - .left
            .height = strH + 10
            .Text1 = "問題点及びニード、指導内容など"
            .NoFrame = False : .BackColor = mBrivariaModule.mPrintBackColor_Gray
        End With
        RefTop = cell1st.top + cell1st.height


        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("食事状況", 4, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(記録事項_問題点_食事状況, 49, 1)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                            lineSum, 200, printWidth - 200, 0, True)
        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("睡眠状況", 4, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(記録事項_問題点_睡眠状況, 49, 1)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                            lineSum, 200, printWidth - 200, 0, True)
        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("服薬状況", 4, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(記録事項_問題点_服薬状況, 49, 1)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                            lineSum, 200, printWidth - 200, 0, True)
        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("その他", 4, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(記録事項_問題点_その他, 49, 1)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                            lineSum, 200, printWidth - 200, 0, True)

        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        ' The carer section uses the vertical layout. ReDim to 1 forces the heading into a single
        ' line, and the body wraps at 55 characters across the full width.
        c0.見出し = m印刷処理.MakeSentence("介護者の状況及び指導内容", 12, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(記録事項_介護者の状況, 55, 1)
        ReDim Preserve c0.見出し(1)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        ' s_Print記録書Ⅱ_複数行タイプ2 first checks whether the whole section fits on the current page and
        ' breaks before printing if not.
        s_Print記録書Ⅱ_複数行タイプ2(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                           lineSum, printWidth, 0, True)

        項目行数 = 2

        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("主治医・他機関への連絡", 6, vbCrLf, False)
        ' The body wraps at 49 characters, with 項目行数 (2) as the third argument.
        c0.本文 = mBrivariaModule.行指定MakeSentence(主治医への連絡, 49, 項目行数)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        ' Breaks the page first if fewer than two rows remain, so the two-line heading is not cut
        ' across pages; s_Print記録書Ⅱ_複数行タイプ1 then paginates as usual.
        s_do改ページ_2行の見出し項目では1行では泣き別れさせないため(項目行数, lineSum, RefTop, printDataList, BlockPdList)
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                            lineSum, 200, printWidth - 200, 0, True)

        項目行数 = 2
        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("ケアマネジャーへの連絡", 6, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(ケアマネへの連絡, 49, 項目行数)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        s_do改ページ_2行の見出し項目では1行では泣き別れさせないため(項目行数, lineSum, RefTop, printDataList, BlockPdList)
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                            lineSum, 200, printWidth - 200, 0, True)
        '---------------------------------------

        項目行数 = 1
        Page末対象Top = RefTop
        Int1ページ目書き込み行 += 項目行数

        対象PageTo_Addするか = f_ChangePage_複数行対応でない項目(Int1ページ目書き込み行, printDataList,
                                                                                          BlockPdList, RefTop, lineSum)
        If False = 対象PageTo_Addするか Then
            RefTop = Page末対象Top
        Else

            Int1ページ目書き込み行 += 項目行数
        End If

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.下, 1)
        With cell1st
            .FontSet(9, "ＭＳ ゴシック", False)
            .top = RefTop : .left = 0 : .width = 200 : .height = 40
            .Text1 = "次回訪問予定"
            .BackColor = mBrivariaModule.mPrintBackColor_Gray

        End With

        cell1st = cell1st.CellCopy(cell1st, printDataList, en.印刷セル_コピー方向.右, 1)
        With cell1st
            .FontSet(10, "ＭＳ ゴシック", False)
            .NoFrame = False
            .width = printWidth - .left

            ' Each time placeholder is kept unless IsDate accepts the stored time text.
            Dim str As String = "  ：  "
            Dim ens As String = "  ：  "
            If IsDate(次回訪問予定日_開始時刻) = True Then str = 次回訪問予定日_開始時刻
            If IsDate(次回訪問予定日_終了時刻) = True Then ens = 次回訪問予定日_終了時刻

            If False = mAdo.isNullDate(次回訪問予定日) Then
                .Text1 = "  " & fc.d日付関係.和暦YMD(次回訪問予定日, False) & " " & str & " ～ " & ens
            Else
                .Text1 = "  　　　年　月　日 " & str & " ～ " & ens
            End If
            .BackColor = System.Drawing.Color.White
        End With
        RefTop = cell1st.top + cell1st.height
        項目行数 = 2
        Cell2grp = New List(Of List(Of m印刷処理.c複数行))
        CellLine = New List(Of m印刷処理.c複数行)
        c0 = New m印刷処理.c複数行
        c0.見出し = m印刷処理.MakeSentence("次回準備するもの", 6, vbCrLf, False)
        c0.本文 = mBrivariaModule.行指定MakeSentence(次回用意するもの, 49, 2)
        ReDim Preserve c0.見出し(c0.行数)
        ReDim Preserve c0.本文(c0.行数)
        CellLine.Add(c0)
        Cell2grp.Add(CellLine)
        s_do改ページ_2行の見出し項目では1行では泣き別れさせないため(項目行数, lineSum, RefTop, printDataList, BlockPdList)
        s_Print記録書Ⅱ_複数行タイプ1(Cell2grp, printWidth, printDataList, BlockPdList, RefTop,
                            lineSum, 200, printWidth - 200, 0, True)


        ' Stamps the finished pages in BlockPdList with page numbers counting from 1, then the
        ' still-open page with lineSum + 1. Two breaks, for example, number the block pages 1 and
        ' 2 and printDataList 3.
        Dim 訪問看護計画書数 As Integer = 1
        For Each PageList As List(Of c印刷_Cell) In BlockPdList
            s_PrintHeader(kd, printWidth, PageList, 訪問看護計画書数, 印刷種別, i指示書番号, iIsヘッダー印刷なし)
            訪問看護計画書数 += 1
        Next
        s_PrintHeader(kd, printWidth, printDataList, lineSum + 1, 印刷種別, i指示書番号, iIsヘッダー印刷なし)


    End Sub
    ''' <summary>
    ''' Breaks the page when fewer than i印刷行数 rows remain: RefTop goes to 200, the row counter to 0
    ''' and the page index up by one, and the finished list is pushed to both page lists. Unlike
    ''' f_ChangePage_複数行対応でない項目, it adds no blank cell to the new page.
    ''' </summary>
    Private Sub s_do改ページ_2行の見出し項目では1行では泣き別れさせないため(ByVal i印刷行数 As Integer, ByRef ioPage数 As Integer, ByRef ioRefTop As Integer, ByRef ioPrintDataList As List(Of c印刷_Cell), ByVal ThisBlockPdList As List(Of List(Of c印刷_Cell)))
        Dim Page残り行 As Integer = Me.Int書き込み可能行数(ioPage数)
        If Page残り行 < i印刷行数 Then
            ioRefTop = 200
            Int1ページ目書き込み行 = 0
            ioPage数 += 1
            m印刷処理.PrintDataListOfList.Add(ioPrintDataList)
            ThisBlockPdList.Add(ioPrintDataList)
            ioPrintDataList = New List(Of c印刷_Cell)

        End If
    End Sub
    ''' <summary>
    ''' Draws the 実施した内容 frame between iTop and iRefTop, from RefLeft to the right edge, and fills
    ''' it with one cell per entry of _ZissiKangoNaiyoList, each 330 wide like the title cell.
    ''' </summary>
    Public Sub s_Print実施した看護の内容(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護,
                                      ByVal printWidth As Integer,
                                      ByRef printDataList As List(Of c印刷_Cell),
                                      ByRef iTop As Integer, ByRef RefLeft As Integer, ByVal iRefTop As Integer, ByVal 印刷種別 As Integer)
        '-------------------------------項目の記述--------------------------------
        Dim 行カウント As Integer = 0
        Dim cellTitle As New c印刷_Cell
        With cellTitle : .top = iTop : .left = RefLeft
            .width = printWidth - .left
            .height = iRefTop - iTop
            .NoFrame = False
        End With
        printDataList.Add(cellTitle)

        Dim line数 As Integer = 0
        line数 = CInt(cellTitle.height / 30) - 1
        cellTitle = cellTitle.CellCopy(cellTitle, printDataList, en.印刷セル_コピー方向.下, 1)
        With cellTitle
            .top = iTop : .left = RefLeft : .width = 330 : .height = 30
            .NoFrame = True : .Text1 = "（実施した内容）"
        End With

        printDataList.Add(cellTitle)

        ' The title takes the first slot and items 1–3 go to its right. Every fourth item then
        ' starts a new row at RefLeft, so later rows hold four items each: item 4 opens row two
        ' and item 8 opens row three.
        For Each hh As KeyValuePair(Of String, Boolean) In _ZissiKangoNaiyoList
            ' Unticked その他 entries are skipped before the counter moves, so they take no slot.
            If InStr(hh.Key, "その他", CompareMethod.Binary) > 0 Then
                If hh.Value = False Then
                    Continue For
                End If
            End If

            行カウント += 1
            If 4 = 行カウント Then
                cellTitle = cellTitle.CellCopy(cellTitle, printDataList, en.印刷セル_コピー方向.下, 1)
                cellTitle.left = RefLeft : 行カウント = 0
            Else
                cellTitle = cellTitle.CellCopy(cellTitle, printDataList, en.印刷セル_コピー方向.右, 1)
            End If


            With cellTitle
                If hh.Value = True Then
                    .Text1 = "■"
                Else
                    .Text1 = "□"
                End If
                If "その他１" = hh.Key AndAlso hh.Value = True Then
                    .Text1 &= 実施項目_その他１_テキスト
                ElseIf "その他２" = hh.Key AndAlso hh.Value = True Then
                    .Text1 &= 実施項目_その他２_テキスト
                ElseIf "その他３" = hh.Key AndAlso hh.Value = True Then
                    .Text1 &= 実施項目_その他３_テキスト
                ElseIf "その他４" = hh.Key AndAlso hh.Value = True Then
                    .Text1 &= 実施項目_その他４_テキスト

                Else
                    .Text1 &= hh.Key
                End If
                If "清拭" = hh.Key AndAlso hh.Value = True Then
                    ' Pads the class text with spaces and keeps its first two characters: 全身 gives
                    ' （全身）, and an empty class gives （  ）.
                    .Text1 &= "（" & Mid(実施項目_清拭_分類 & fc.s文字関係.RepeatString(2, "  "), 1, 2) & "）"
                End If
                If "吸引" = hh.Key AndAlso hh.Value = True Then
                    .Text1 &= "（" & Mid(実施項目_吸引_分類 & fc.s文字関係.RepeatString(2, "  "), 1, 2) & "）"
                End If
                ' Keys longer than 9 characters print at 8pt and the others at 9pt; 留置カテーテル管理 has
                ' exactly 9 and stays at 9pt.
                If Len(hh.Key) > 9 Then
                    .FontSet(8, "ＭＳ ゴシック", False)
                Else
                    .FontSet(9, "ＭＳ ゴシック", False)
                End If
            End With
        Next
    End Sub
    ''' <summary>
    ''' Prints headed sections side by side: the heading column i見出しWidth wide at iLeft, the body
    ''' column to its right. With IsCountgyo True, ChangePageList_訪問看護計画書専用 first splits the items
    ''' into pages using the rows left here and Int2ページ目以降行数; with False they stay on one page and
    ''' the row counter is not touched.
    ''' </summary>
    Private Sub s_Print記録書Ⅱ_複数行タイプ1(ByVal iGyoList As List(Of List(Of m印刷処理.c複数行)), ByVal printWidth As Integer, _
                            ByRef printDataList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef RefTop As Integer, ByRef Page数 As Integer, _
                              ByVal i見出しWidth As Integer, ByVal i本文Width As Integer, Optional ByVal iLeft As Integer = 0, Optional ByVal IsCountgyo As Boolean = True)
        '--------------------------------------------------------------------------------------------------
        Dim StrLeft As Integer = iLeft
        Dim 頁数 As Integer
        Dim iGyoList2 As New List(Of List(Of List(Of m印刷処理.c複数行)))

        If IsCountgyo = True Then
            iGyoList2 = m印刷処理.ChangePageList_訪問看護計画書専用(iGyoList, Int書き込み可能行数(Page数), Me.Int2ページ目以降行数, True)
        Else
            iGyoList2.Add(iGyoList)
        End If

        頁数 = 0
        Dim 項目頁 As Integer
        For Each Pagelist As List(Of List(Of m印刷処理.c複数行)) In iGyoList2

            頁数 += 1
            ' Each page of the split after the first starts a new cell list at y 200, and the
            ' shared page index goes up by one.
            If 頁数 <> 1 Then
                RefTop = 200
                Int1ページ目書き込み行 = 0
                Page数 += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                ThisBlockPdList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)

            End If
            項目頁 = 0
            For Each subItem As List(Of m印刷処理.c複数行) In Pagelist
                項目頁 += 1
                If IsCountgyo = True Then
                    ' Charges each item's 行数 to the shared counter, including items that print
                    ' nothing.
                    Int1ページ目書き込み行 += subItem(0).行数
                End If
                ' An item with 行数 0 prints no cells.
                If subItem(0).行数 = 0 Then Continue For
                Me.s_ExecPrintタイプ1(頁数, printDataList, RefTop, subItem, 項目頁, printWidth, i見出しWidth, i本文Width, StrLeft)
            Next
        Next

    End Sub
    ''' <summary>
    ''' Vertical variant: the heading is stacked above the body at iLeft, both iWidth wide. It first
    ''' charges the whole section and asks f_ChangePage_複数行対応でない項目; after a break the section starts
    ''' at y 200, otherwise the counter is restored and the lines are charged again per item below.
    ''' </summary>
    Private Sub s_Print記録書Ⅱ_複数行タイプ2(ByVal iGyoList As List(Of List(Of m印刷処理.c複数行)), ByVal printWidth As Integer, _
                           ByRef printDataList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef RefTop As Integer, ByRef Page数 As Integer, _
                             ByVal iWidth As Integer, Optional ByVal iLeft As Integer = 0, Optional ByVal IsCountGyo As Boolean = True)
        ' Saved row count, used to undo the look-ahead charge when no break happens. For example,
        ' 50 rows used plus a one-line heading and 8 body lines give 59, leaving 1 row on page 0,
        ' so there is no break and the counter returns to 50; 12 body lines would give 63 and
        ' break.
        Dim intサマリーすると1ページ残り行数 As Integer = Me.Int1ページ目書き込み行
        For Each itemList As List(Of m印刷処理.c複数行) In iGyoList
            For Each item As m印刷処理.c複数行 In itemList
                If item.見出し IsNot Nothing Then
                    If 1 < item.見出し.Length Then
                        Int1ページ目書き込み行 += (item.見出し.Length - 1)
                    End If
                End If
                If item.本文 IsNot Nothing Then
                    If 1 < item.本文.Length Then
                        Int1ページ目書き込み行 += (item.本文.Length - 1)
                    End If
                End If
            Next
        Next

        If f_ChangePage_複数行対応でない項目(Int1ページ目書き込み行, printDataList, ThisBlockPdList, RefTop, Page数) = True Then
            RefTop = 200
        Else
            Int1ページ目書き込み行 = intサマリーすると1ページ残り行数
        End If

        Dim StrLeft As Integer = iLeft
        Dim iGyoList2 As New List(Of List(Of List(Of m印刷処理.c複数行)))
        If IsCountGyo = True Then
            ' The vertical splitter gets the rows left on the current page, which after a break is
            ' a full page.
            iGyoList2 = m印刷処理.ChangePageList_Vertical_訪問看護計画書専用(iGyoList, Me.Int書き込み可能行数(Page数), Me.Int2ページ目以降行数, True)
        Else
            iGyoList2.Add(iGyoList)
        End If
        Dim 頁数 As Integer = 0
        Dim 項目頁 As Integer
        For Each Pagelist As List(Of List(Of m印刷処理.c複数行)) In iGyoList2

            頁数 += 1
            If 頁数 <> 1 Then
                RefTop = 200
                Int1ページ目書き込み行 = 0
                Page数 += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                ThisBlockPdList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)

            End If
            項目頁 = 0
            For Each subItem As List(Of m印刷処理.c複数行) In Pagelist
                項目頁 += 1
                Dim a行出力タイプが異なる As Boolean = False
                ' Each item charges its heading and body lines beyond index 0 again, now per page
                ' after the split.
                If subItem(0).見出し IsNot Nothing Then
                    If 1 < subItem(0).見出し.Length Then
                        If IsCountGyo = True Then
                            Int1ページ目書き込み行 += (subItem(0).見出し.Length - 1)
                        End If
                        a行出力タイプが異なる = True
                    End If
                End If

                If subItem(0).本文 IsNot Nothing Then
                    If 1 < subItem(0).本文.Length Then
                        If IsCountGyo = True Then
                            Int1ページ目書き込み行 += (subItem(0).本文.Length - 1)
                        End If
                        a行出力タイプが異なる = True
                    End If
                End If
                ' Only items with more than one element in heading or body, that is with at least
                ' one line past index 0, are printed.
                If a行出力タイプが異なる Then
                    Me.s_ExecPrintタイプ2(頁数, printDataList, RefTop, subItem, 項目頁, printWidth, iWidth, StrLeft)
                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Draws one heading/body pair. A gray heading frame (lines × strH + 10 high) and a white body
    ''' frame copied to its right each get one frameless text cell per line from index 1 onward, and
    ''' RefTop ends at the body frame's bottom. Three body lines (Length 4), for example, give a
    ''' 115-high frame.
    ''' </summary>
    Private Sub s_ExecPrintタイプ1(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer, _
                                    ByVal i見出しWidth As Integer, ByVal i本文Width As Integer, ByVal iLeft As Integer)
        '見出し出力
        Dim strH As Integer = 35
        Dim BaseLeft As Integer = iLeft
        Dim vlip As Integer
        Dim PdCell1st As c印刷_Cell
        Dim PdCellCopy As c印刷_Cell
        Dim gyou見出し() As String
        Dim BaseTop = RefTop
        gyou見出し = StrList(0).見出し
        ' A heading of Length 0 or 1 is grown to index 1, so there is always one line slot and the
        ' frame is 45 high.
        If gyou見出し.Length <= 1 Then
            ReDim Preserve gyou見出し(1)
        End If
        ' If the first heading line still contains a carriage return, the line pitch drops to 10
        ' for both heading and body.
        If InStr(gyou見出し(1), vbCr, CompareMethod.Binary) > 0 Then
            strH = 10
        End If

        PdCell1st = New c印刷_Cell
        pdList.Add(PdCell1st)
        With PdCell1st
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False : .Text1 = "" : .NoFrame = False

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .top = RefTop : .left = iLeft
            .height = (gyou見出し.Length - 1) * strH + 10 : .width = i見出しWidth : .BackColor = mBrivariaModule.mPrintBackColor_Gray
        End With

        RefTop = PdCell1st.top + PdCell1st.height
        PdCellCopy = PdCell1st.CellCopy(PdCell1st, pdList, en.印刷セル_コピー方向.同位置, 1)
        With PdCellCopy
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = gyou見出し(1) : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top += 10 : .left += 1 : .height = strH
        End With
        For vlip = 2 To gyou見出し.Length - 1
            PdCellCopy = PdCellCopy.CellCopy(PdCellCopy, pdList, en.印刷セル_コピー方向.下, 1)
            PdCellCopy.Text1 = gyou見出し(vlip)
        Next

        '本文出力------------------------------
        gyou見出し = StrList(0).本文
        If gyou見出し.Length <= 1 Then
            ReDim Preserve gyou見出し(1)
        End If

        ' The body frame is copied to the right of the heading frame, and its height is recomputed
        ' from the body's line count with the same strH.
        PdCell1st = PdCell1st.CellCopy(PdCell1st, pdList, en.印刷セル_コピー方向.右, 1)

        With PdCell1st

            .height = (gyou見出し.Length - 1) * strH + 10 : .width = i本文Width
            .NoFrame = False : .BackColor = System.Drawing.Color.White
        End With
        RefTop = PdCell1st.top + PdCell1st.height
        PdCellCopy = PdCell1st.CellCopy(PdCell1st, pdList, en.印刷セル_コピー方向.同位置, 1)
        With PdCellCopy
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = gyou見出し(1) : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top += 5 : .height = strH
        End With
        For vlip = 2 To gyou見出し.Length - 1
            PdCellCopy = PdCellCopy.CellCopy(PdCellCopy, pdList, en.印刷セル_コピー方向.下, 1)
            PdCellCopy.Text1 = gyou見出し(vlip)
        Next

    End Sub
    ''' <summary>
    ''' Stacked counterpart of s_ExecPrintタイプ1: the heading frame goes on top and the body frame is
    ''' copied below it, both iwidth wide at iLeft.
    ''' </summary>
    Private Sub s_ExecPrintタイプ2(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer, _
                                    ByVal iwidth As Integer, ByVal iLeft As Integer)
        '見出し出力
        Dim strH As Integer = 35
        Dim BaseLeft As Integer = iLeft
        Dim vlip As Integer
        Dim PdCell1st As c印刷_Cell
        Dim PdCellCopy As c印刷_Cell
        Dim gyou見出し() As String
        Dim BaseTop = RefTop
        gyou見出し = StrList(0).見出し

        If gyou見出し IsNot Nothing Then
            If gyou見出し.Length <= 1 Then
                ReDim Preserve gyou見出し(1)
            End If
            If InStr(gyou見出し(1), vbCr, CompareMethod.Binary) > 0 Then
                strH = 10
            End If

            PdCell1st = New c印刷_Cell
            pdList.Add(PdCell1st)
            With PdCell1st

                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False : .Text1 = "" : .NoFrame = False

                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .top = RefTop : .left = BaseLeft : .height = (gyou見出し.Length - 1) * strH + 10
                .width = iwidth

                .BackColor = mBrivariaModule.mPrintBackColor_Gray
            End With

            RefTop = PdCell1st.top + PdCell1st.height
            PdCellCopy = PdCell1st.CellCopy(PdCell1st, pdList, en.印刷セル_コピー方向.同位置, 1)
            With PdCellCopy
                .Fontsize = 9 : .FontBold = False : .NoFrame = True
                .Text1 = gyou見出し(1) : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top += 10 : .left += 1 : .height = strH
            End With
            For vlip = 2 To gyou見出し.Length - 1
                PdCellCopy = PdCellCopy.CellCopy(PdCellCopy, pdList, en.印刷セル_コピー方向.下, 1)
                PdCellCopy.Text1 = gyou見出し(vlip)
            Next
        Else
            ' With no heading array, an empty anchor cell is added at RefTop so the body can still
            ' be copied downward from it.
            PdCell1st = New c印刷_Cell
            pdList.Add(PdCell1st)
            PdCell1st.top = RefTop
        End If
        '本文出力------------------------------
        gyou見出し = StrList(0).本文
        If gyou見出し.Length <= 1 Then
            ReDim Preserve gyou見出し(1)
        End If
        PdCell1st = PdCell1st.CellCopy(PdCell1st, pdList, en.印刷セル_コピー方向.下, 1)

        With PdCell1st

            .height = (gyou見出し.Length - 1) * strH + 10 : .width = iwidth : .left = BaseLeft
            .NoFrame = False : .BackColor = System.Drawing.Color.White
        End With
        RefTop = PdCell1st.top + PdCell1st.height
        PdCellCopy = PdCell1st.CellCopy(PdCell1st, pdList, en.印刷セル_コピー方向.同位置, 1)
        With PdCellCopy
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = gyou見出し(1) : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top += 5 : .height = strH
        End With
        For vlip = 2 To gyou見出し.Length - 1
            PdCellCopy = PdCellCopy.CellCopy(PdCellCopy, pdList, en.印刷セル_コピー方向.下, 1)
            PdCellCopy.Text1 = gyou見出し(vlip)

        Next

    End Sub

    ''' <summary>
    ''' Adds the page furniture to one page's cells. Page 1 of print types 1 or 2 gets the fold
    ''' guide and a 350 downward shift. Unless iIsヘッダー印刷なし is set, the top right gets the optional
    ''' creation date, user name, numbers, 作成日 and 作成者; every page gets its number at y 2750.
    ''' </summary>
    Private Sub s_PrintHeader(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageNo As Integer, ByVal 印刷種別 As Integer, ByVal i指示書番号 As Integer, ByVal iIsヘッダー印刷なし As Boolean)
        Dim BaseLeft As Integer
        Dim cBrivaria As c印刷_Cell
        Dim Base保険区分y As Integer
        If PageNo = 1 And (印刷種別 = 1 Or 印刷種別 = 2) Then
            Base保険区分y = 350
            mBrivariaModule.Print三つ折り線ガイド(printWidth, pdList)
        Else
            Base保険区分y = 0
        End If

        Dim 利用者名Cell1st As c印刷_Cell
        Dim 利用者名表示 As String
        If iIsヘッダー印刷なし = True Then
            '作成欄はヘッダー印刷しない
        Else
            ' The outer creation date prints only when the print setting holds a date.
            If False = mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then

                cBrivaria = New c印刷_Cell()
                pdList.Add(cBrivaria)
                With cBrivaria
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .FontBold = False
                    If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                        .Text1 = " 作成年月日　　　　年　　月　　日"
                    Else
                        .Text1 = " 作成年月日　" & fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 500 : .left = 0 : .top = Base保険区分y : .height = 50
                End With
            End If
            cBrivaria = New c印刷_Cell
            pdList.Add(cBrivaria)
            With cBrivaria
                .NoFrame = True
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .left = 1300 : BaseLeft = .left
                If (PageNo = 1 And (印刷種別 = 1 Or 印刷種別 = 2)) Then
                    .top = Base保険区分y + 20
                Else

                    .top = 0
                End If
                .height = 30
                .width = 50

                ' The name comes from the user cache for FK_利用者, masked and given 様 like the
                ' body's patient name, and is fitted from 120 right of this label to the right
                ' edge.
                .Text1 = "利用者:"
                利用者名表示 = m印刷処理.append敬称_様など(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(Me.FK_利用者).simei, 0), "様", True)
                利用者名Cell1st = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, cBrivaria, 利用者名表示, 0, 0, 0, .left + 120, printWidth - .left - 120)
            End With

            cBrivaria = cBrivaria.CellCopy(cBrivaria, pdList, en.印刷セル_コピー方向.下, 1)
            With cBrivaria
                ' Plan 2, instruction 5 and record 14, for example, print as No.  02 - 05 - 014.
                ' The instruction number is the caller's argument, not this entry's 指示書番号.
                .Text1 = "No." & Space(2) & Format(kd.計画書番号, "0#") & Space(1) & "-" & Space(1) & Format(i指示書番号, "0#") & Space(1) & "-" & Space(1) & Format(Me.記録書Ⅱ番号, "0##")
            End With

            cBrivaria = cBrivaria.CellCopy(cBrivaria, pdList, en.印刷セル_コピー方向.下, 1)
            If False = mAdo.isNullDate(Me.作成日) Then
                cBrivaria.Text1 = "作成日:" & fc.d日付関係.和暦YMD(Me.作成日, False)
            Else
                cBrivaria.Text1 = "作成日:"
            End If
            cBrivaria = cBrivaria.CellCopy(cBrivaria, pdList, en.印刷セル_コピー方向.下, 1)
            cBrivaria.Text1 = "作成者:"
            Abstract提供サービス計画書_印刷_訪問看護.s_Print右上のヘッダー情報_作成者(cBrivaria, pdList, Me.作成者)
        End If

        ' The page-number cell is added even when header printing is turned off.
        cBrivaria = New c印刷_Cell()
        cBrivaria = cBrivaria.CellCopy(cBrivaria, pdList, en.印刷セル_コピー方向.下, 1)

        With cBrivaria
            .top = 2750 : .left = 0 : .width = printWidth
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = CStr(PageNo)
            .NoFrame = True
        End With

    End Sub

    ''' <summary>
    ''' Breaks the page when no rows remain. Free ≤ 0 counts as full, so a block that exactly uses
    ''' the last row also moves. On a break, RefTop becomes 200, the counter 0 and the page index
    ''' one higher, the finished list goes to both page lists, the new list starts with one blank
    ''' frameless cell, and the method returns True. Callers pass the counter field ByRef, so the
    ''' reset reaches Int1ページ目書き込み行.
    ''' </summary>
    Public Function f_ChangePage_複数行対応でない項目(ByRef Int1ページ目書き込み行 As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef RefTop As Integer, ByRef Page数 As Integer) As Boolean
        If Me.Int書き込み可能行数(Page数) <= 0 Then
            RefTop = 200
            Int1ページ目書き込み行 = 0
            Page数 += 1
            m印刷処理.PrintDataListOfList.Add(printDataList)
            ThisBlockPdList.Add(printDataList)
            printDataList = New List(Of c印刷_Cell)
            Dim cell1st = New c印刷_Cell()
            cell1st.NoFrame = True
            printDataList.Add(cell1st)
            Return True
        End If
        Return False

    End Function

#End Region

End Class

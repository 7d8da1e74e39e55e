Public Class cデータ_提供サービス計画書_訪問看護記録書Ⅰ
    Inherits cデータ_基本
    Implements Iデータ_提供サービス計画_訪問看護指示書以降

#Region "　<記録書Ⅰヘッダー情報１ user_control_記録書Ⅰヘッダー基本_訪問看護.ascx >"
    ''' <summary>
    ''' Primary key of the record. SaveData_Lock直後 assigns it for new records and Pk_key returns it.
    ''' The 公費 rows store it as FK_記録書Ⅰ基準, so s_Load公費 and the deletes in DeleteData_Ado find the
    ''' child rows through it.
    ''' </summary>
    Public PK_記録書Ⅰ基準 As Integer

    ''' *****************************************************************************************
    ''' <remarks> _pBase情報.共通キーは,指示書とRelationしている</remarks>
    ''' *****************************************************************************************
    Public Property _pBase基本情報 As cデータ_提供サービス計画書_基本
    ''' <summary>
    ''' Key of the linked indicator record. GetCombodata matches it against PK_指示書基準 of the passed
    ''' indicators. On a new save it is copied from _pBase指示書情報 when that object is set; otherwise
    ''' it keeps the value it already had.
    ''' </summary>
    Public FK_指示書基準 As Integer
    ''' *****************************************************************************************
    ''' <remarks> _pBase基本情報.共通キーは,指示書とRelationしている</remarks>
    ''' *****************************************************************************************
    Public Property _pBase指示書情報 As cデータ_提供サービス計画書_訪問看護指示書

    ''' <summary>
    ''' Indicator number copied from _pBase指示書情報 on a new save. The combo label takes the number
    ''' from the matched indicator instead, and the print routines receive it as the i指示書番号
    ''' argument.
    ''' </summary>
    Public 指示書番号 As Integer
    Public 対象年月 As DateTime


    Public レコード削除情報 As String
    Public 更新ユーザー情報 As String
    ''' <summary>
    ''' User key of the record. SaveData_Ado overwrites it on every save with the currently selected
    ''' user key, so the record is always written under the selected user. It also filters the 公費
    ''' rows and is the lookup key for the cached user name.
    ''' </summary>
    Public FK_利用者 As String
    ''' <summary>
    ''' Returns the run-time type of the instance, so a derived class reports its own type rather
    ''' than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    ''' <summary>
    ''' Display name, refreshed from the cached user information after each successful load and
    ''' before each save. The first-visit print reads this field, while the page header looks the
    ''' name up in the cache again.
    ''' </summary>
    Public 利用者_氏名 As String
    ''' <summary>
    ''' Sequence number of this sheet, assigned only for new records in SaveData_Lock直後. It is
    ''' formatted with "0#" as the last part of the combo label and of the printed No. line, so 5
    ''' prints as 05.
    ''' </summary>
    Public 記録書Ⅰ番号 As Integer
    Public 作成日 As DateTime
    Public 作成者 As String
    ''' <summary>
    ''' First visit date. The combo label treats an unset value as empty through isNullDate, while
    ''' the first-visit print compares it with Nothing, which for a DateTime means its default
    ''' value.
    ''' </summary>
    Public 初回訪問年月日 As DateTime
    ''' <summary>
    ''' Appended directly after the formatted first-visit date on the first-visit print, with no
    ''' separator, and only when it is not empty.
    ''' </summary>
    Public 初回訪問年月日_時刻 As String
    ''' <summary>
    ''' Main caregiver choice, matched exactly against 家族, 親戚, 友人 and 在宅サービス on the face sheet. Only
    ''' 在宅サービス adds 主介護者_テキスト in parentheses; any other value, empty included, prints all four boxes
    ''' unchecked.
    ''' </summary>
    Public 主介護者 As String
    Public 主介護者_テキスト As String
    ''' <summary>
    ''' The face sheet compares these words exactly with Select Case, so a value with any extra
    ''' characters prints all boxes unchecked.
    ''' </summary>
    Public 主介護者_健康状態 As String  '良好　普通　やや悪い　悪い
    Public 主介護者_備考 As String
    ''' <summary>
    ''' The print tests this with InStr, so any value containing あり marks 有 and appends
    ''' 主介護者_仕事_テキスト. あり is checked before なし.
    ''' </summary>
    Public 主介護者_仕事 As String  '有 "あり" と 無 "なし" で判断する
    Public 主介護者_仕事_テキスト As String
    Public 介護_被保険者番号 As String
    Public 介護_要介護度 As String
    Public 介護_支給限度額 As String
    Public 介護_要介護認定期間_開始 As DateTime
    Public 介護_要介護認定期間_終了 As DateTime
    Public 医療_保険種類 As String
    Public 医療_本人_家族 As String
    Public 医療_保険者番号 As String
    Public 医療_保険者名 As String
    Public 医療_記号_番号 As String
    Public 医療_有効期間_開始 As DateTime
    Public 医療_有効期間_終了 As DateTime
    ''' <summary>
    ''' Benefit ratio; the face sheet prints an empty cell when it is 0.
    ''' </summary>
    Public 医療_給付割合 As Integer
    Public 主訴 As String
    ''' <summary>
    ''' The history flags 既往症, 入院歴, 輸血歴, 感染症 and アレルギー are compared exactly with "2.あり" and "1.なし"
    ''' when printed. Any other value leaves both 有 and 無 unchecked, and the matching _テキスト field
    ''' prints beside the boxes.
    ''' </summary>
    Public 既往症 As String
    Public 既往症_テキスト As String
    Public 入院歴 As String
    Public 入院歴_テキスト As String
    Public 輸血歴 As String
    Public 輸血歴_テキスト As String
    Public 感染症 As String
    Public 感染症_テキスト As String
    Public アレルギー As String
    Public アレルギー_テキスト As String
    Public 既往症_その他_テキスト As String
    Public 内服薬 As String
    ''' <summary>
    ''' 食事, 排泄, 整容, 着替, 入浴 and 移動 are printed by InStr tests in the order 自立, 一部, 全面, so the first
    ''' word found wins. 意思疎通 is tested the same way with 可能, 困難 and 不能.
    ''' </summary>
    Public 食事 As String
    Public 食事_経口経管 As String
    Public 食事_治療食 As String
    Public 食事_嚥下 As String
    Public 排泄 As String
    Public 排泄_ポータブル便器の使用 As String
    Public 排泄_問題点 As String
    Public 整容 As String
    Public 整容_問題点 As String
    Public 着替 As String
    Public 着替_問題点 As String
    Public 入浴 As String
    Public 入浴_問題点 As String
    Public 移動 As String
    Public 移動_問題点 As String
    Public 意思疎通 As String
    Public 意思疎通_言語障害 As String
    Public 意思疎通_失語 As String
    Public 意思疎通_難聴 As String
    ''' <summary>
    ''' Passed as is to mBrivariaModule.PrintCell家族図 on the face sheet, inside a 500-high frame
    ''' below the 家族構成 heading.
    ''' </summary>
    Public 家族図 As String
    ''' <summary>
    ''' Wrapped at Intフィジカルアセスメント横文字数 characters per line, up to ten lines, and printed as a
    ''' vertical block with the heading above the body.
    ''' </summary>
    Public フィジカルアセスメント As String
    Public 身体_中黒精神_中黒社会的状況による特記事項 As String
    ''' <summary>
    ''' On the first-visit print, each of the three diagnosis names is padded with full-width spaces
    ''' to 11 characters and prefixed with （１） to （３）. 主たる傷病名_別途 follows on a new line.
    ''' </summary>
    Public 主たる傷病名１ As String
    Public 主たる傷病名２ As String
    Public 主たる傷病名３ As String
    Public 主たる傷病名_別途 As String
    Public 寝たきり度 As String
    Public 認知障害の状況 As String
    ''' <summary>
    ''' Free text used as a dictionary key in _My利用サービス when 利用サービス_その他_有無 is True, so it prints as
    ''' one more checked box after the fixed services.
    ''' </summary>
    Public 利用サービス_その他 As String
    ''' <summary>
    ''' The service flags are not read by name. _My利用サービス finds every public Boolean field whose
    ''' name contains 利用サービス through reflection and prints the part after the 利用サービス_ prefix as the
    ''' label. Renaming a field therefore changes the printed text, and adding one adds a box.
    ''' </summary>
    Public 利用サービス_訪問介護 As Boolean
    Public 利用サービス_訪問入浴介護 As Boolean
    Public 利用サービス_訪問看護 As Boolean
    Public 利用サービス_訪問リハビリテーション As Boolean
    Public 利用サービス_居宅療養管理指導 As Boolean
    Public 利用サービス_通所介護 As Boolean
    Public 利用サービス_通所リハビリテーション As Boolean
    Public 利用サービス_短期入所生活介護 As Boolean
    Public 利用サービス_短期入所療養介護 As Boolean
    Public 利用サービス_行政 As Boolean
    Public 利用サービス_民生委員 As Boolean
    Public 利用サービス_往診 As Boolean
    ''' <summary>
    ''' Its name contains その他, so _My利用サービス never prints it under its own name. When True it adds
    ''' 利用サービス_その他 as the key instead; when False nothing is added.
    ''' </summary>
    Public 利用サービス_その他_有無 As Boolean
    Public 介護_保険者番号 As String
    Public 介護_保険者名 As String
    Public 居住環境_福祉用具_テキスト As String
    Public 居住環境_住宅改修_テキスト As String
    Public 居住環境_居室寝室 As String
    Public 居住環境_浴室 As String
    Public 居住環境_トイレ As String
    ''' <summary>
    ''' Printed under the heading 看護方針 as the last block of the first-visit record.
    ''' </summary>
    Public 看護指針 As String
    ''' <summary>
    ''' Compared exactly with "2.あり" and "1.なし" for the 要/不要 boxes, whereas 居住環境_住宅改修の要否 below is
    ''' compared with "必要" and "不要".
    ''' </summary>
    Public 居住環境_福祉用具の利用 As String
    Public 居住環境_住宅改修の要否 As String
    Public トイレ As String
    Public 居住環境_その他 As String
    Public 依頼目的 As String
    Public フェイスシート_備考 As String

    ''' <summary>
    ''' Vital values are kept as text. The first-visit print pads each one to a fixed width with
    ''' spaces and cuts anything longer before appending the unit, so the units line up.
    ''' </summary>
    Public バイタル_体温 As String
    Public バイタル_脈拍 As String
    Public バイタル_呼吸 As String
    Public バイタル_血圧_高 As String
    Public バイタル_血圧_低 As String
    Public バイタル_酸素 As String
    Public バイタル_体重 As String
    ''' <summary>
    ''' Joined to バイタル_体重 with a dot, so 52 and 5 print as 52.5. When both are empty, a lone dot
    ''' still prints.
    ''' </summary>
    Public バイタル_体重_小数点以下 As String
    Public バイタル_メモ As String
    Public 関連機関１_名称 As String
    Public 関連機関１_担当者 As String
    Public 関連機関１_TEL As String
    Public 関連機関１_FAX As String
    Public 関連機関２_名称 As String
    Public 関連機関２_担当者 As String
    Public 関連機関２_TEL As String
    Public 関連機関２_FAX As String
    ''' <summary>
    ''' Matched exactly against 病院, 施設 and 自宅 for the 訪問前状況 boxes; any other value leaves all three
    ''' unchecked.
    ''' </summary>
    Public 訪問前状況 As String
    ''' <summary>
    ''' The three addition flags are tested with InStr for あり, then なし; a value containing neither
    ''' prints both boxes unchecked.
    ''' </summary>
    Public 加算有無_退院時共同指導 As String
    Public 加算有無_重症者 As String
    Public 加算有無_２４時間 As String
    ''' <summary>
    ''' Referral flags read through reflection in _My紹介先. Every Boolean field whose name contains
    ''' 紹介先 becomes a box labelled with the rest of its name after 紹介先_. The exception is 紹介先_その他,
    ''' which is printed through its text field instead.
    ''' </summary>
    Public 紹介先_医療機関_大学系 As Boolean
    Public 紹介先_医療機関_病院 As Boolean
    Public 紹介先_医療機関_診療所 As Boolean
    Public 紹介先_ケアマネジャー As Boolean
    Public 紹介先_行政_区役所 As Boolean
    Public 紹介先_行政_保健所 As Boolean
    Public 紹介先_行政_福祉_中黒介護系 As Boolean
    Public 紹介先_行政_保健センター As Boolean
    Public 紹介先_行政_支援センター As Boolean
    Public 紹介先_その他 As Boolean
    ''' <summary>
    ''' When 紹介先_その他 is True, this text becomes the last key of _My紹介先 and is always printed as
    ''' checked.
    ''' </summary>
    Public 紹介先_その他_テキスト As String

#End Region

    ''' <summary>
    ''' Cache of this type's public fields, shared by all instances. It starts as an empty array,
    ''' whose UBound is -1, and MyPublicFieldList takes that as not filled yet.
    ''' </summary>
    Private Shared mPublicFieldList As System.Reflection.FieldInfo() = New System.Reflection.FieldInfo() {}

    ''' <summary>
    ''' Builds the label and key for a selector entry. The indicator whose PK_指示書基準 equals FK_指示書基準
    ''' supplies both the plan number and the indicator number. With no match, or an indicator
    ''' number of 0, the entry has empty text and an empty key. For example, plan 3, indicator 1,
    ''' sheet 12 and a set first-visit date give No03-01-12, followed by the short era date in
    ''' parentheses, keyed by 更新キー.
    ''' </summary>
    Public Function GetCombodata(ByVal arrayデータ_基本情報 As cデータ_提供サービス計画書_基本情報_訪問看護(), ByVal arrayデータ_指示書 As cデータ_提供サービス計画書_訪問看護指示書()) As cComboData Implements Iデータ_提供サービス計画_訪問看護指示書以降.GetCombodata
        Dim strNo As String
        Dim int計画書番号 As Integer = 0
        Dim int指示書番号 As Integer = 0
        Dim str日付 As String
        ' Stops at the first match, so when two indicators share a key only the first one in the
        ' array is used.
        For Each item As cデータ_提供サービス計画書_訪問看護指示書 In arrayデータ_指示書
            If FK_指示書基準 = item.PK_指示書基準 Then
                int指示書番号 = item.指示書番号
                int計画書番号 = item.計画書番号
                Exit For
            End If
        Next
        strNo = "No"
        If int指示書番号 = 0 Then
            Return New cComboData("", "")
        Else
            ' Uses a placeholder with blank year, month and day when the first-visit date is
            ' unset. IIf evaluates both arguments, so the formatter is called even then and its
            ' result is discarded.
            str日付 = CStr(IIf(isNullDate(初回訪問年月日), "   年　月　日", fc.d日付関係.和暦年号のみ簡略YMD(初回訪問年月日)))
            ' "0#" pads each number to at least two digits, so 7 becomes 07 and 123 stays 123.
            Return New cComboData(strNo & Format(Null2Int(int計画書番号), "0#") & "-" & Format(Null2Int(int指示書番号), "0#") & "-" & Format(Null2Int(記録書Ⅰ番号), "0#") & " (" & str日付 & ") ", 更新キー)
        End If
    End Function

    ''' <summary>
    ''' Exposes PK_記録書Ⅰ基準 as the key required by the interface this class implements.
    ''' </summary>
    Public ReadOnly Property Pk_key As Integer Implements Iデータ_提供サービス計画_訪問看護指示書以降.Pk_key
        Get
            Return PK_記録書Ⅰ基準
        End Get
    End Property

    ''' <summary>
    ''' Fills the shared cache on first use by creating a new instance, which runs the constructor
    ''' and its ModifyList calls once. Every later call returns the same array.
    ''' </summary>
    Public ReadOnly Property MyPublicFieldList As System.Reflection.FieldInfo()
        Get
            ' An empty array has an upper bound of -1, so only the first call reaches GetFields.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New cデータ_提供サービス計画書_訪問看護記録書Ⅰ().GetType().GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property

    ''' <summary>
    ''' Default construction passes no item list and the record table name to the base class.
    ''' </summary>
    Sub New()
        Me.New(Nothing, "T_サービス計画_提供_訪問看護記録書Ⅰ")
    End Sub
    ''' <summary>
    ''' Passes the item list and table name to the base class, then calls ModifyList for ten field
    ''' names. These are the keys, the sheet number, the user fields, the three diagnosis names with
    ''' their extra text, and the first-visit time.
    ''' </summary>
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("PK_記録書Ⅰ基準")
        Me.ModifyList("記録書Ⅰ番号")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者_氏名")
        Me.ModifyList("FK_指示書基準")
        Me.ModifyList("主たる傷病名１")
        Me.ModifyList("主たる傷病名２")
        Me.ModifyList("主たる傷病名３")
        Me.ModifyList("主たる傷病名_別途")
        Me.ModifyList("初回訪問年月日_時刻")

    End Sub
    ''' <summary>
    ''' Loads through the base class first. The display name is filled from the cached user data
    ''' only when that load succeeds; otherwise False is returned and the name keeps its old value.
    ''' </summary>
    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean

        If MyBase.LoadData_Ado(adoObj) = False Then
            Return False
        End If

        Me.利用者_氏名 = mCashManager.Get利用者情報(FK_利用者).simei
        Return True
    End Function
    ''' <summary>
    ''' _pCls公費リスト へ読み込み
    ''' </summary>
    Public Sub s_Load公費()
        ' Replaces the in-memory 公費 list rather than merging into it, so unsaved entries in it are
        ' lost. _pClsDELETE公費リスト is left as it is.
        Me._pCls公費リスト = New List(Of cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費)
        Dim where As String
        ' Selects the rows of this record and this user. Single quotes in the user key are doubled
        ' so the SQL literal stays intact; for example, O'B becomes O''B.
        where = String.Format("[FK_記録書Ⅰ基準]={0} and [FK_利用者]='{1}'", Me.PK_記録書Ⅰ基準, Replace(Me.FK_利用者, "'", "''"))
        ' Ordered by PK_記録書Ⅰ_公費 ascending, so the face sheet lists the rows in the order their
        ' keys were assigned.
        For Each row As cAdo In New SelectAll("T_サービス計画_提供_訪問看護記録書Ⅰ_公費", where, "[PK_記録書Ⅰ_公費] asc", Nothing)
            Dim newData As New cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費(row.GetString("更新キー"), _
                                                                                 row.GetString("法別番号"), _
                                                                                 row.GetString("公費名称"), _
                                                                                 row.GetString("負担者番号"), _
                                                                                 row.GetString("受給者番号"), _
                                                                                 row.GetString("給付率"), _
                                                                                 row.GetDate("期間_開始"), _
                                                                                 row.GetDate("期間_終了"), _
                                                                                 row.GetInt("PK_記録書Ⅰ_公費"))
            ' Loaded rows are marked unchanged. SaveData_Ado writes only entries whose _IsUpdate
            ' is True, so a row that is loaded and left alone is never rewritten.
            newData._IsUpdate = False

            Me._pCls公費リスト.Add(newData)
        Next
    End Sub
    ''' <summary>
    ''' 公費リストを含めて保存する
    ''' </summary>
    ''' <param name="adoObj"></param>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        ' Saves the record and then its 公費 rows. For a new record, the indicator key and number
        ' are copied from _pBase指示書情報 when it is set. The reference is then cleared in every
        ' new-record case, so a later new-record save cannot pick it up again.
        If isNew = True Then
            If _pBase指示書情報 IsNot Nothing Then
                Me.FK_指示書基準 = _pBase指示書情報.PK_指示書基準
                Me.指示書番号 = _pBase指示書情報.指示書番号
            End If
            Me._pBase指示書情報 = Nothing
        End If

        ' The user key comes from the current selection, not from the loaded value, and the name
        ' is re-read from the cache to match it.
        Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        Me.利用者_氏名 = mCashManager.Get利用者情報(FK_利用者).simei
        ' The base record is written first. When that fails, nothing is written to the 公費 table
        ' and the deletion list is not processed.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then
            Return False
        End If

        Dim whereString As String = ""
        Dim sql As String
        ' Inserts and updates run only when the list has entries; an empty or Nothing list goes
        ' straight to the deletions.
        If Me._pCls公費リスト IsNot Nothing AndAlso 0 < Me._pCls公費リスト.Count Then
            ''主キーの最大値を求める
            Dim pk_max As Integer = 0
            ' The next free key is one above the highest PK_記録書Ⅰ_公費 among all of this user's rows,
            ' across all of the user's sheets, not only this one.
            sql = String.Format("Select Max([PK_記録書Ⅰ_公費]) As [最大番号] From [{0}] where [FK_利用者] = '{1}'", "T_サービス計画_提供_訪問看護記録書Ⅰ_公費", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"))
            adoObj.GetRs(sql)
            If adoObj.EOF = False Then
                ' A MinValue result is taken to mean no existing rows, so numbering starts at 1.
                ' Otherwise a maximum of 7, for example, gives 8 to the first new row and 9 to the
                ' next. If the query returns no row at all, pk_max stays 0.
                If adoObj.GetInt("最大番号") = Int32.MinValue Then
                    pk_max = 1
                Else
                    pk_max = adoObj.GetInt("最大番号") + 1
                End If
            End If

            Dim isSuccessData As Boolean = False
            ' Each changed entry is first tried as an update of the row with the same 更新キー. Only
            ' when no such row exists is it appended as a new row.
            For Each item In Me._pCls公費リスト
                isSuccessData = False
                ' Entries with _IsUpdate False are skipped entirely: they are neither updated nor
                ' inserted.
                If item._IsUpdate = True Then
                    whereString = String.Format("[更新キー] = '{0}' ", Replace(item.更新キー, "'", "''"))
                    For Each row As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護記録書Ⅰ_公費", whereString, adoObj)
                        row.SetString("法別番号", item.法別番号)
                        row.SetString("公費名称", item.公費名称)
                        row.SetString("負担者番号", item.負担者番号)
                        row.SetString("受給者番号", item.受給者番号)
                        row.SetString("給付率", item.給付率)
                        row.SetDate("期間_開始", item.期間_開始)
                        row.SetDate("期間_終了", item.期間_終了)
                        row.Update()
                        isSuccessData = True
                        Exit For
                    Next
                    ' No row with this 更新キー was found, so the entry is appended under the next
                    ' free key.
                    If isSuccessData = False Then
                        ' The key is stored on the entry before the insert, so after the save the
                        ' in-memory entry carries the same key as its row.
                        item.PK_記録書Ⅰ_公費 = pk_max
                        ' The loop body runs at most once. It appends a single row, fills every
                        ' column including the parent key and 更新キー, writes the row and exits.
                        For Each row As cAdo In New SelectAppend("T_サービス計画_提供_訪問看護記録書Ⅰ_公費", adoObj)
                            row.Append()
                            row.SetString("FK_利用者", Me.FK_利用者)
                            row.SetInt("PK_記録書Ⅰ_公費", item.PK_記録書Ⅰ_公費)
                            row.SetInt("FK_記録書Ⅰ基準", Me.PK_記録書Ⅰ基準)
                            row.SetString("法別番号", item.法別番号)
                            row.SetString("公費名称", item.公費名称)
                            row.SetString("負担者番号", item.負担者番号)
                            row.SetString("受給者番号", item.受給者番号)
                            row.SetString("給付率", item.給付率)
                            row.SetDate("期間_開始", item.期間_開始)
                            row.SetDate("期間_終了", item.期間_終了)
                            row.SetString("更新キー", item.更新キー)
                            row.Update()
                            ' Advances the counter so the next appended entry in this save gets a
                            ' distinct key.
                            pk_max = pk_max + 1

                            Exit For

                        Next
                    End If
                End If
            Next
        End If
        ' Deletions run after the inserts and updates, and each entry removes the first row
        ' returned for its 更新キー. Neither list is cleared here, so resetting them after a save is
        ' left to the caller.
        If Me._pClsDELETE公費リスト IsNot Nothing AndAlso 0 < Me._pClsDELETE公費リスト.Count Then
            For Each item In Me._pClsDELETE公費リスト
                whereString = String.Format("[更新キー] = '{0}' ", Replace(item.更新キー, "'", "''"))
                For Each row As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護記録書Ⅰ_公費", whereString, adoObj)
                    row.Delete()
                    row.Update()
                    Exit For
                Next
            Next
        End If


        ' Refreshes the user's management information after the record and all its child rows have
        ' been written.
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)

        Return True
    End Function
    ''' <summary>
    ''' アップデート後に呼び返される
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <history>
    ''' 　'--------------------------------------------------------------------------------------------------
    ''' 　'変更日	　:　2011/03/18
    ''' 　'変更理由	:　記録者番号が全ての計画書区分通しになっていたのを区分ごとに採番ように変更した
    ''' 　'変更内容	:　記録者番号の採番ロジックを変更した
    ''' 　'--------------------------------------------------------------------------------------------------
    ''' </history>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' Runs only for a new record. PK_記録書Ⅰ基準 is computed over the whole table with an empty
        ' filter. 記録書Ⅰ番号 is computed over the selected user's rows for the linked indicator when
        ' _pBase指示書情報 is set, and over the whole table when it is not. SaveData_Ado sets
        ' _pBase指示書情報 to Nothing for new records, so this hook must run before that for the
        ' per-indicator numbering to apply.
        Dim where As String = ""

        '利用者ごとに採番されるよう修正
        where = ""  '全件
        If isNew = True Then
            ' The two calls differ in their fourth argument, True for the key and False for the
            ' sheet number; both pass the table and column names.
            Me.PK_記録書Ⅰ基準 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_訪問看護記録書Ⅰ", "PK_記録書Ⅰ基準", True, where)
            If _pBase指示書情報 Is Nothing Then
            Else
                ' The indicator key is written as a quoted literal in the filter, and single
                ' quotes in the user key are doubled.
                where = String.Format("[FK_利用者] = '{0}' And [FK_指示書基準] ='{1}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), _pBase指示書情報.PK_指示書基準)
            End If
            Me.記録書Ⅰ番号 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_訪問看護記録書Ⅰ", "記録書Ⅰ番号", False, where)
        End If


        Return True
    End Function
    ''' <summary>
    ''' ｄｅｌｅｔｅ後に呼び返される
    ''' </summary>
    ''' <param name="adoObj"></param>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean

        ' The record is deleted through the base class first; when that fails, the 公費 rows are
        ' left in place.
        If MyBase.DeleteData_Ado(adoObj) = False Then
            Return False
        End If
        ' Reloads from the table using the still-set PK_記録書Ⅰ基準 and FK_利用者. The rows removed are
        ' therefore those stored in the table, not the possibly edited in-memory list.
        s_Load公費()
        If Me._pCls公費リスト IsNot Nothing AndAlso Me._pCls公費リスト.Count > 0 Then
            Dim whereString As String = ""
            For Each item In Me._pCls公費リスト
                whereString = String.Format("[更新キー] = '{0}'", Replace(item.更新キー, "'", "''"))
                ' These SelectUpdate calls receive Nothing rather than adoObj, unlike the save
                ' path. The inner loop has no Exit For, so every row the query returns for the key
                ' is deleted.
                For Each row As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護記録書Ⅰ_公費", whereString, Nothing)
                    row.Delete()
                    row.Update()
                Next
            Next
        End If

        ' Refreshes the user's management information once the record and its 公費 rows are gone.
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)

        Return True
    End Function
#Region "印刷"

#Region "印刷サブルーチン"

#Region "   領域変数など   "
    ''' <summary>
    ''' Rows already used on the current page. Each section adds its rows, the paging routines
    ''' compare the total with the page capacity, and a page break resets it. The face sheet starts
    ''' it at 11 and the first-visit record at 0.
    ''' </summary>
    Private Int1ページ目書き込み行 As Integer = 0
    ''' <summary>
    ''' Row capacity of every page after the first; the first page holds 55.
    ''' </summary>
    Public Property Int2ページ目以降行数 As Integer = 60
    ''' <summary>
    ''' Int1ページ目書き込み行から、書き込み可能行数を取得する
    ''' </summary>
    ''' <param name="Page数"></param>
    Private Function Int書き込み可能行数(ByVal Page数 As Integer) As Integer

        If Page数 = 1 Then
            Return 55 - Int1ページ目書き込み行
        Else
            Return Me.Int2ページ目以降行数 - Int1ページ目書き込み行
        End If

    End Function
    ''' <summary>
    ''' Line width passed to 行指定MakeSentence when wrapping the physical assessment text.
    ''' </summary>
    Public Property Intフィジカルアセスメント横文字数 As Integer = 24
    ''' <summary>
    ''' Backing field reused by both _My利用サービス and _My紹介先. Each property builds a new dictionary
    ''' into it on every call, so the field only holds the result of the latest call.
    ''' </summary>
    Private mDic利用サービス As Dictionary(Of String, Boolean)
    ''' <summary>
    ''' Rebuilds the service checklist on every access. Entries appear in the order in which
    ''' GetFields returns the fields.
    ''' </summary>
    Public ReadOnly Property _My利用サービス As Dictionary(Of String, Boolean)
        Get
            mDic利用サービス = New Dictionary(Of String, Boolean)
            For Each item In Me.MyPublicFieldList
                ' Only Boolean fields are taken, so the text field 利用サービス_その他 is excluded by its
                ' type.
                If 0 < InStr(item.Name, "利用サービス") AndAlso item.FieldType.Name = "Boolean" Then
                    ' Dictionary.Add raises an exception if the other-service text equals a label
                    ' already added, or if the text is Nothing.
                    If 0 < InStr(item.Name, "その他") Then
                        If CBool(item.GetValue(Me)) = True Then
                            mDic利用サービス.Add(利用サービス_その他, CBool(item.GetValue(Me)))
                        End If
                    Else
                        ' Drops the first seven characters, the 利用サービス_ prefix; for 利用サービス_往診 the
                        ' key is 往診.
                        mDic利用サービス.Add(Mid(item.Name, 8, Len(item.Name) - 7), CBool(item.GetValue(Me)))
                    End If
                End If
            Next
            Return mDic利用サービス
        End Get
    End Property


    ''' <remarks> true と false+有無＝有りとは限らない</remarks>
    Public ReadOnly Property _My紹介先 As Dictionary(Of String, Boolean)
        Get
            ' Builds the referral checklist the same way as _My利用サービス, from the Boolean fields
            ' whose names contain 紹介先.
            mDic利用サービス = New Dictionary(Of String, Boolean)
            For Each item In Me.MyPublicFieldList
                If 0 < InStr(item.Name, "紹介先") AndAlso item.FieldType.Name = "Boolean" Then

                    If 0 < InStr(item.Name, "その他") Then
                        ' The other flag is skipped here so that its free text can be appended
                        ' after all the fixed entries.
                        Continue For
                    Else
                        Dim key As String
                        ' Mid from character 5 drops the 紹介先_ prefix. The remainder is passed
                        ' through Convertフィールド名 in the VB-to-special-character mode.
                        key = Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, Mid(item.Name, 5, Len(item.Name) - 4))
                        ' Every remaining underscore becomes an opening parenthesis, and one
                        ' closing parenthesis is appended. A_B therefore prints as A(B), and A_B_C
                        ' prints as A(B(C).
                        key = key.Replace("_", "(")
                        If 0 < InStr(key, "(") Then
                            key = key & ")"
                        End If

                        mDic利用サービス.Add(key, CBool(item.GetValue(Me)))
                    End If
                End If
            Next
            ' The free text is added as a checked entry only when the other flag is set. A text
            ' equal to an existing label, or Nothing, makes Dictionary.Add raise an exception.
            If Me.紹介先_その他 = True Then
                mDic利用サービス.Add(紹介先_その他_テキスト, True)
            End If
            Return mDic利用サービス
        End Get
    End Property

#End Region

#Region "   サブルーチン"

    ''' <summary>
    ''' Stamps the header onto one finished page list after the body of that page has been laid out.
    ''' Page 1 of an 初回 or 更新 print starts 350 lower and gets the tri-fold guide lines. Unless the
    ''' header is suppressed, it prints an optional 作成年月日, the masked user name, the No. line, the
    ''' creation date and the author. The face sheet's first page also gets 要介護度 and the physician
    ''' block, and every page gets its number at the bottom.
    ''' </summary>
    Private Sub s_PrintHeader(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護,
                         ByVal printWidth As Integer,
                         ByRef pdList As List(Of c印刷_Cell),
                         ByVal PageNo As Integer,
                         ByVal 印刷種別 As Integer,
                         ByVal i指示書番号 As Integer,
                         ByVal iIsヘッダー印刷なし As Boolean,
                         ByVal iIsフェイスシート As Boolean,
                         Optional ByVal iShiziData As cデータ_提供サービス計画書_訪問看護指示書 = Nothing)
        Dim printTop As Integer
        Dim pCell As c印刷_Cell

        ' Both conditions must hold, page 1 and print type 初回 or 更新. Any other page or type places
        ' the header at the top, at 0.
        If PageNo = 1 And (印刷種別 = en.訪問看護計画書印刷枠種別.初回 Or 印刷種別 = en.訪問看護計画書印刷枠種別.更新) Then
            printTop = 3.5 * 100
            mBrivariaModule.Print三つ折り線ガイド(printWidth, pdList)
        Else
            printTop = 0
        End If


        If iIsヘッダー印刷なし Then
            '印刷なし
        Else

            ' The 作成年月日 line outside the frame prints only when that print setting holds a date.
            If isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                '印刷なし
            Else
                'カッコ内
                pCell = New c印刷_Cell
                pdList.Add(pCell)
                With pCell
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .FontBold = False

                    If isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                        .Text1 = " 作成年月日　　　年　　月　　日"
                    Else
                        .Text1 = " 作成年月日　" & fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)
                    End If

                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = 5 * 100
                    .left = 0
                    .top = printTop
                    .height = 5 * 10
                End With
            End If

            ' User name line at left 1300. The cell itself holds only the 利用者: label and is 50
            ' wide. The name goes into a one-line frame that starts 120 to the right of the label
            ' and runs to the right edge.
            pCell = New c印刷_Cell
            pdList.Add(pCell)
            With pCell
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = 13 * 100
                Dim pen印刷_左値sav1 As Integer = .left
                If PageNo = 1 And (印刷種別 = en.訪問看護計画書印刷枠種別.初回 Or 印刷種別 = en.訪問看護計画書印刷枠種別.更新) Then
                    .top = printTop + 20
                Else
                    .top = 0
                End If


                .height = 3 * 10
                .width = 5 * 10

                'より小さな枠内に印刷する
                .Text1 = "利用者:"

                ' The name passes through ConvertSecretString under the personal-information print
                ' option before 様 is appended, so masking applies to the header as well.
                Dim strValue As String = append敬称_様など(ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(Me.FK_利用者).simei, 0), "様", True)
                Dim passporm As c印刷_Cell = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, pCell, strValue, 0, 0, 0, .left + 12 * 10, printWidth - .left - 12 * 10)

            End With

            ' Each further header line is a copy of the previous cell moved down.
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)

            With pCell
                ' For example, plan 3, indicator 1 and sheet 5 print as No.  03 - 01 - 05. The
                ' plan number comes from kd and the indicator number from the argument, not from
                ' this record's fields.
                .Text1 = "No." & Space(2) _
                        & Format(kd.計画書番号, "0#") _
                        & Space(1) & "-" & Space(1) & Format(Null2Int(i指示書番号), "0#") _
                        & Space(1) & "-" & Space(1) & Format(Me.記録書Ⅰ番号, "0#")

            End With
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)

            If isNullDate(Me.作成日) = False Then
                pCell.Text1 = "作成日:" & fc.d日付関係.和暦YMD(Me.作成日, False)
            Else
                pCell.Text1 = "作成日:"
            End If

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)

            pCell.Text1 = "作成者:"

            ' The author text is placed by the shared helper, which receives the labelled cell and
            ' the cell list.
            Abstract提供サービス計画書_印刷_訪問看護.s_Print右上のヘッダー情報_作成者(pCell, pdList, 作成者)

        End If

        ' The care level and physician details print only on the face sheet and only on its first
        ' page, whether or not the rest of the header is suppressed.
        If iIsフェイスシート Then
            If 1 = PageNo Then
                pCell = New c印刷_Cell
                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
                With pCell
                    .BackColor = Color.White
                    ' Care level, placed at an absolute left of 1605 and 230 below the copied
                    ' cell's top.
                    .left = 1605
                    .width = 15 * 10
                    .top = .top + 23 * 10
                    .height = 7 * 10
                    .NoFrame = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                    .Text1 = 介護_要介護度

                End With

                ' An empty indicator object stands in when none is passed, so the field reads
                ' below do not meet Nothing and simply print empty values.
                If iShiziData Is Nothing Then iShiziData = New cデータ_提供サービス計画書_訪問看護指示書
                Dim str主治医 As String = iShiziData.主治医_病院名1
                Dim s As String() = MakeSentence(str主治医, 16, vbCrLf, False)
                ReDim Preserve s(2)
                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
                With pCell
                    .BackColor = Color.White
                    .left = 6 * 10 + 30 * 10
                    .width = 59 * 10
                    .top = .top + 21 * 10 + 2
                    .height = 7 * 10
                    .NoFrame = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    Dim temp_Cell As c印刷_Cell
                    temp_Cell = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, pCell, str主治医, 0, 0, 0, 0, .width - 4)
                End With
                s = MakeSentence(iShiziData.主治医_医師名, 7, vbCrLf, False)
                ReDim Preserve s(2)
                s(1) = fc.s文字関係.Mid_半角文字数指定(Replace(iShiziData.主治医_医師名, "　", " "), 17, False)

                ''名前を押し込む
                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    ' Doctor cell, moved a further 160 to the right of the copied position and 280
                    ' wide. The doctor name and the second hospital line share this space.
                    .left = pCell.left + 16 * 10
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = 28 * 10
                    .BackColor = Color.White
                End With


                Dim l As c印刷_Cell
                ' Same-position copies layer extra text onto the doctor cell. The name goes 14
                ' lower through the shared helper, and the second hospital line goes in a
                ' half-height 6-point cell.
                l = pCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With l
                    .top = l.top + 1 * 10 + 4
                End With
                Abstract提供サービス計画書_印刷_訪問看護.s_Setヘッダー_主治医Cell(pdList, l, iShiziData.主治医_医師名)

                Dim pCell_病院名 As c印刷_Cell
                pCell_病院名 = pCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With pCell_病院名
                    .FontSet(6, "ＭＳ ゴシック", False)
                    .height = .height / 2
                    ' Cut to 28 half-width characters so it fits the narrow cell.
                    .Text1 = fc.s文字関係.Mid_半角文字数指定(iShiziData.主治医_病院名2, 28, False)
                End With
                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .left = .left + 16 * 10
                    .FontSet(10, "ＭＳ ゴシック", False)
                    ' Telephone number, masked under the same personal-information option, in its
                    ' own cell 160 further to the right.
                    .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, iShiziData.主治医_TEL, 0)
                    .width = 27 * 10
                End With

            End If

        End If


        ' Page number centred across the full width at 2750. It prints on every page, even when
        ' the rest of the header is suppressed.
        pCell = New c印刷_Cell
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .top = 275 * 10
            .left = 0
            .width = printWidth
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = CStr(PageNo)
            .NoFrame = True
        End With

    End Sub



    '*****************************************************************************************
    '関数名称    :  　Sub s_Print_記録書Ⅰ_フェイスシート()
    '機能　    　:  　記録書Ⅰ(フェイスシート)の印刷を行う
    '返り値　    :  　なし
    '引数　    　:  　(1) kd - データクラス - IN
    '履歴　    　:  　2013/01/25
    '*****************************************************************************************
    Sub s_Print_記録書Ⅰ_フェイスシート(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護,
                         ByVal printWidth As Integer,
                         ByRef printDataList As List(Of c印刷_Cell),
                         ByRef RefTop As Integer,
                         ByVal 印刷種別 As Integer,
                         ByVal i指示書番号 As Integer,
                         ByVal iIsヘッダー印刷なし As Boolean,
                         Optional ByVal iShiziData As cデータ_提供サービス計画書_訪問看護指示書 = Nothing)

        ' Lays out the face sheet. The sections are the request purpose, the family diagram beside
        ' the referral and pre-visit boxes, caregiver status, remarks, related agencies, medical
        ' and long-term care insurance side by side, the 公費 table and the final remarks. Each
        ' section reserves its rows through f_ChangePage_複数行対応でない項目 or the paging routines, which
        ' may move printDataList to a new page. After the layout, headers are stamped on every
        ' completed page and on the last list, which carries page number i.
        Dim kaipage As Integer

        ' Base row height; most rows are linecount + 10, that is 45, high.
        Dim linecount As Integer = 35

        With mCashManager.Get利用者情報(Me.FK_利用者)


        End With


        ' Current page number. It starts at 1 and is advanced through ByRef by every routine that
        ' breaks the page.
        Dim i As Integer
        Dim start As Integer

        '最初にある余計なページ送りをしない
        i = 1
        '------------------------------------------------------------------------------------------ ------------------------------------------------------------------------------------------ 
        Dim pCell As New c印刷_Cell
        ' Title cell at left 900, 130 down. It is added to the list directly, and later cells are
        ' copied from it.
        printDataList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .NoFrame = True
            .BackColor = Color.Empty
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター  '中央寄せ-高さ
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 1 * 100 + 30
            .height = linecount + 5 * 10
            .left = 900
            .width = 50 * 10
            .Text1 = "(フェイスシート)"


        End With

        ' Starts the used-row counter at 11, so page 1 has 55 - 11 = 44 rows left for the face
        ' sheet body.
        Me.Int1ページ目書き込み行 = 11
        start = RefTop
        ' Collects this print's completed pages so headers can be stamped on them once the layout
        ' is done.
        Dim printPageDataList As New List(Of List(Of c印刷_Cell))
        Dim Rigしーと As New List(Of List(Of c複数行))
        Dim RigList As New List(Of c複数行)
        Dim RigOne As New c複数行


        Dim j_tmp As Integer = 0
        Dim intList(0) As Integer

        Dim pagekaisu As Integer

        j_tmp = 0
        RigList = New List(Of c複数行)
        '---依頼目的・訪問開始までの経過
        RigOne = New c複数行()

        ' The heading is wrapped at 18 characters. The request text is wrapped at 36 characters
        ' and limited to three lines by 行指定MakeSentence.
        RigOne.見出し = MakeSentence("依頼目的・訪問開始までの経過", 9 * 2, vbCrLf, False)
        RigOne.本文 = mBrivariaModule.行指定MakeSentence(依頼目的, 12 * 3, 3)

        ' Both arrays are resized to RigOne.行数 so heading and body end at the same index. The
        ' printing routines start from index 1, so index 0 is never printed.
        ReDim Preserve RigOne.見出し(RigOne.行数)
        ReDim Preserve RigOne.本文(RigOne.行数)

        RigList.Add(RigOne)

        Rigしーと.Add(RigList)

        pagekaisu = 0
        ' Prints the request block as a gray heading with the body to its right. Pages break as
        ' needed, and RefTop and i advance.
        s_Print記録書Ⅰ_タイプ横(Rigしーと, printWidth, printDataList, printPageDataList,
                              RefTop, Page数:=i, Left:=0, iWidthM:=20 * 10)

        start = RefTop
        ' Reserves 13 rows for the family and referral area. After a page break RefTop is already
        ' 200 on the new page; otherwise it stays where the request block ended.
        If Not f_ChangePage_複数行対応でない項目(3 * 4 + 1, Me.Int1ページ目書き込み行, printDataList, printPageDataList, RefTop, i) Then
            RefTop = start
        End If
        '------------------------------------------------------------------------------------------家族の状況
        Dim iWidth見出し As Integer = 7 * 100 + 0 * 10
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .top = RefTop
            .left = 0
            .width = iWidth見出し
            .height = linecount + 1 * 10
            .FontSet(9, "ＭＳ ゴシック", False)
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .Text1 = "家族構成"
        End With
        ' RefTop is set back to the heading's top so the right-hand column starts level with 家族構成.
        RefTop = pCell.top
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            ' Diagram frame 500 high, so the left column is 45 + 500 = 545 high. The right column
            ' reaches the same height: a 275 referral box plus six 45-high rows for the pre-visit
            ' status and the additions.
            .height = 5 * 100
            .BackColor = Color.White
        End With
        mBrivariaModule.PrintCell家族図(printDataList, 家族図, RefTop + 1 * 10, 5, 9, 34)


        start = pCell.top + pCell.height


        '------------------------------------------------------------------------------------------
        '訪問前状況,紹介先
        If 1 = 1 Then
            Dim iWidth紹介先 As Integer = printWidth - iWidth見出し
            ' Draws the 275-high referral box at left 700 and moves RefTop to its bottom, so 訪問前状況
            ' starts directly below it.
            Call s_Print紹介先(kd, printWidth, printDataList, RefTop, iWidth見出し, 印刷種別, iWidth紹介先, 27.5 * 10)
        End If
        '------------------------------------------------------------------------------------------
        Dim iWidth訪問前状況 As Integer = 5 * 100
        ' Pre-visit heading at the new RefTop, starting at the 700 column edge and running to the
        ' right margin.
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .top = RefTop
            .left = iWidth見出し
            .width = printWidth - .left
            .height = linecount + 1 * 10
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = False
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .BackColor = mPrintBackColor_Gray
            .Text1 = "訪問前状況"

        End With


        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .BackColor = Color.White
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            Select Case 訪問前状況
                Case "病院"
                    .Text1 = "  ■病院  □施設  □自宅"
                Case "施設"
                    .Text1 = "  □病院  ■施設  □自宅"
                Case "自宅"
                    .Text1 = "  □病院  □施設  ■自宅"
                Case Else
                    .Text1 = "  □病院  □施設  □自宅"
            End Select
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .height = linecount + 1 * 10
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "加算"
        End With
        Dim l As Integer
        ' Saves the column's left edge, 700, so each addition row can return to it after its value
        ' cell.
        l = pCell.left
        Dim iWidth加算 As Integer = 3 * 100 + 5 * 10

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .width = iWidth加算
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "退院時共同指導加算"
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            .BackColor = Color.White
            ' InStr tests あり before なし, so a value containing both counts as 有.
            .Text1 = IIf(InStr(加算有無_退院時共同指導, "あり") > 0, "  ■有  □無", IIf(InStr(加算有無_退院時共同指導, "なし") > 0, "  □有  ■無", "  □有  □無"))
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = l
            .width = iWidth加算
            .BackColor = mPrintBackColor_Gray
            .Text1 = "特別管理指導加算"
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .BackColor = Color.White
            .width = printWidth - .left
            .Text1 = IIf(InStr(加算有無_重症者, "あり") > 0, "  ■有  □無", IIf(InStr(加算有無_重症者, "なし") > 0, "  □有  ■無", "  □有  □無"))
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = l
            .width = iWidth加算
            .BackColor = mPrintBackColor_Gray
            .Text1 = "24時間体制加算"
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            .BackColor = Color.White
            .Text1 = IIf(InStr(加算有無_２４時間, "あり") > 0, "  ■有  □無", IIf(InStr(加算有無_２４時間, "なし") > 0, "  □有  ■無", "  □有  □無"))
        End With
        ' Reserves three rows for the caregiver section that follows. Without a break, RefTop
        ' moves below the last addition row, level with the bottom of the family diagram.
        If Not f_ChangePage_複数行対応でない項目(3, Me.Int1ページ目書き込み行, printDataList, printPageDataList, RefTop, i) Then
            RefTop = pCell.top + pCell.height
        End If


        '------------------------------------------------------------------------------------------

        '------------------------------------------------------------------------------------------介護者の状況
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .top = RefTop
            .left = 0
            .width = printWidth
            .height = linecount + 1 * 10
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "介護者の状況"
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .width = 2 * 100
            ' The 主介護者 label is two rows high, 90, covering both the choice row and the health and
            ' work row beside it.
            .height = linecount * 2 + 2 * 10
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "主介護者"
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            .BackColor = Color.White
            .height = linecount + 1 * 10
            Select Case 主介護者
                Case "家族"
                    .Text1 = "■家族□親戚□友人□在宅サービス"
                Case "親戚"
                    .Text1 = "□家族■親戚□友人□在宅サービス"
                Case "友人"
                    .Text1 = "□家族□親戚■友人□在宅サービス"
                Case "在宅サービス"
                    .Text1 = "□家族□親戚□友人■在宅サービス (" & 主介護者_テキスト & ")"
                Case Else
                    .Text1 = "□家族□親戚□友人□在宅サービス"
            End Select
        End With

        ' No left is set, so the health row keeps the choice cell's left edge and sits to the
        ' right of the two-row label.
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .width = 2 * 100
            .height = linecount + 1 * 10
            .BackColor = mPrintBackColor_Gray
            .Text1 = "健康状態"
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 5 * 100
            .BackColor = Color.White
            Select Case 主介護者_健康状態
                Case "良好"
                    .Text1 = "■良好□普通□やや悪い□悪い"
                Case "普通"
                    .Text1 = "□良好■普通□やや悪い□悪い"
                Case "やや悪い"
                    .Text1 = "□良好□普通■やや悪い□悪い"
                Case "悪い"
                    .Text1 = "□良好□普通□やや悪い■悪い"
                Case Else
                    .Text1 = "□良好□普通□やや悪い□悪い"
            End Select
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 2 * 100
            .height = linecount + 1 * 10
            .BackColor = mPrintBackColor_Gray
            .Text1 = "仕事の有無"
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            .BackColor = Color.White
            ' A value containing あり prints 有 with the work text in parentheses, one containing なし
            ' prints 無, and anything else prints both boxes unchecked.
            .Text1 = IIf(InStr(主介護者_仕事, "あり") > 0, "■有　(" & 主介護者_仕事_テキスト & ")　□無", IIf(InStr(主介護者_仕事, "なし") > 0, "□有　■無", "□有　□無"))
        End With

        RefTop = pCell.top + pCell.height

        Dim j As Integer = 0
        Dim GyoKaisu As Integer = 0
        ' The free rows on the current page decide the height of the remarks; when none are left,
        ' the count falls back to the later-page capacity.
        GyoKaisu = Int書き込み可能行数(i)
        If 0 >= GyoKaisu Then
            GyoKaisu = Me.Int2ページ目以降行数
        End If
        ' Clamps the remarks to one or two lines. One free row gives 1, two or more give 2, and
        ' zero or fewer fall back to 60 and give 2.
        j = Math.Min(2, Math.Max(1, GyoKaisu))


        'str項目sとstr値
        Rigしーと = New List(Of List(Of c複数行))
        RigList = New List(Of c複数行)
        RigOne = New c複数行()
        RigOne.見出し = MakeSentence("　備考", 1.5 * 2, vbCrLf, False)
        ' Caregiver remarks wrapped at 49 characters, with j as the line limit.
        RigOne.本文 = 行指定MakeSentence(主介護者_備考, 24 * 2 + 1, j)

        ReDim Preserve RigOne.見出し(RigOne.行数)
        ReDim Preserve RigOne.本文(RigOne.行数)

        RigList.Add(RigOne)
        Rigしーと.Add(RigList)


        s_Print記録書Ⅰ_タイプ横(Rigしーと, printWidth, printDataList, printPageDataList,
                                RefTop, Page数:=i, Left:=0, iWidthM:=2 * 100 + 0)

        start = RefTop
        ' Reserves three rows for the agency heading and its two rows. Without a break, RefTop
        ' stays below the remarks.
        If Not f_ChangePage_複数行対応でない項目(1.5 * 2, Me.Int1ページ目書き込み行, printDataList, printPageDataList, RefTop, i) Then
            RefTop = start
        End If

        '---------------------------------------------------------------------------------------------関連機関
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .top = RefTop
            .left = 0
            .width = printWidth
            .height = linecount + 1 * 10
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "関連機関"
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .width = 4 * 10
            ' The two agency rows are 55 high, taller than the usual 45.
            .height = linecount + 2 * 10
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "１"
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 7.8 * 100
            .BackColor = Color.White
            .Text1 = "名称：" & 関連機関１_名称
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 4 * 100
            ' The contact person, telephone and fax are masked under the personal-information
            ' print option; the agency name is not.
            .Text1 = "担当者：" & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 関連機関１_担当者, 0)
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 3 * 100
            .Text1 = "TEL：" & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 関連機関１_TEL, 0)
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 3 * 100
            .Text1 = "FAX：" & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 関連機関１_FAX, 0)
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = 4 * 10
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = mPrintBackColor_Gray
            .Text1 = "２"
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 7.8 * 100
            .BackColor = Color.White
            .Text1 = "名称：" & 関連機関２_名称
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 4 * 100
            .Text1 = "担当者：" & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 関連機関２_担当者, 0)
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 3 * 100
            .Text1 = "TEL：" & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 関連機関２_TEL, 0)
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 3 * 100
            .Text1 = "FAX：" & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 関連機関２_FAX, 0)
        End With
        ' Reserves five rows for the insurance heading and its four rows. Without a break, RefTop
        ' moves below the second agency row.
        If Not f_ChangePage_複数行対応でない項目(5, Me.Int1ページ目書き込み行, printDataList, printPageDataList, RefTop, i) Then
            RefTop = pCell.top + pCell.height
        End If


        '----------------------------------------------------------------------------------------------------------------------医療保険
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .top = RefTop
            .left = 0
            .width = 10.5 * 100
            .height = linecount + 1 * 10
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "医療保険"
        End With
        ' RefTop returns to the heading's top so the long-term care column starts level with it.
        RefTop = pCell.top

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .Text1 = "保険者名"
            .width = 2 * 100
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 8.5 * 100
            .Text1 = 医療_保険者名
            .BackColor = Color.White
        End With


        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .Text1 = "保険種類"
            .width = 2 * 100
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 3 * 100
            ' The type and the insured or family marker print only when a type is set, with the
            ' marker in parentheses after the type.
            If "" <> 医療_保険種類 Then
                .Text1 = 医療_保険種類 & "(" & 医療_本人_家族 & ")"
            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = Color.White
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "保険者番号"
            .width = 2 * 100
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = 医療_保険者番号
            .width = 3.5 * 100
            .BackColor = Color.White
        End With


        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .Text1 = "記号・番号"
            .width = 2 * 100
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 6.65 * 100
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 医療_記号_番号, 0)
            .BackColor = Color.White
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "給付割合"
            .width = 1.35 * 100
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 5 * 10
            ' An empty cell replaces a ratio of 0.
            .Text1 = IIf(0 <> Null2Int(医療_給付割合), 医療_給付割合, "")
            .BackColor = Color.White
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .Text1 = "有効期間"
            .width = 2 * 100
            .BackColor = mPrintBackColor_Gray
        End With
        Dim str開始 As String
        Dim str終了 As String
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            ' Unset dates print as a blank 年 月 日 placeholder. str開始 and str終了 are reused for both
            ' insurance periods and for every 公費 row.
            If Not isNullDate(医療_有効期間_開始) Then
                str開始 = fc.d日付関係.和暦YMD(医療_有効期間_開始, False)
            Else
                str開始 = "　　　年　月　日"
            End If
            If Not isNullDate(医療_有効期間_終了) Then
                str終了 = fc.d日付関係.和暦YMD(医療_有効期間_終了, False)
            Else
                str終了 = "　　　年　月　日"
            End If
            .Text1 = str開始 & "～" & str終了
            .width = 8.5 * 100
            .BackColor = Color.White
        End With

        ' The validity value cell ends at 200 + 850 = 1050, the width of the medical heading.
        ' Copying it to the right therefore starts the long-term care column at the edge of the
        ' medical one, moved back up to the same top.
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .top = RefTop
            .width = printWidth - .left
            .height = linecount + 1 * 10
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "介護保険"
        End With
        ' Saved so each long-term care row can return to this left edge after its value cell.
        Dim left介護保険 As Integer = pCell.left
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = left介護保険
            .Text1 = "保険者名"
            .width = 2 * 100
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = 介護_保険者名
            .width = printWidth - .left
            .BackColor = Color.White

        End With


        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = left介護保険
            .Text1 = "保険者番号"
            .width = 2 * 100
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = 介護_保険者番号
            .width = printWidth - .left
            .BackColor = Color.White
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = left介護保険
            .Text1 = "被保険者番号"
            .width = 2 * 100
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 介護_被保険者番号, 0)
            .BackColor = Color.White
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = left介護保険
            .Text1 = "有効期間"
            .width = 2 * 100
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"

            If Not isNullDate(介護_要介護認定期間_開始) Then
                str開始 = fc.d日付関係.和暦YMD(介護_要介護認定期間_開始, False)
            Else
                str開始 = "　　　年　月　日"
            End If
            If Not isNullDate(介護_要介護認定期間_終了) Then
                str終了 = fc.d日付関係.和暦YMD(介護_要介護認定期間_終了, False)
            Else
                str終了 = "　　　年　月　日"
            End If
            .Text1 = str開始 & "～" & str終了

            .width = printWidth - .left
            .BackColor = Color.White
        End With

        ' Both insurance columns have a heading and four rows, so their bottoms line up and RefTop
        ' moves below both.
        RefTop = pCell.top + pCell.height

        '-----------------------------------------------------------------------------------------------------------公費
        If Me._pCls公費リスト Is Nothing OrElse Me._pCls公費リスト.Count < 1 Then
            ' Loads 公費 only when the list is empty or Nothing, so unsaved edits held in memory are
            ' what gets printed.
            Me.s_Load公費()
        End If
        Dim kaipageKeika As Integer
        ' Rows reserved for the table: 3 when it is empty, covering the heading, the column titles
        ' and one blank row, and otherwise one more than the number of entries. For example, 2
        ' entries reserve 3 rows.
        kaipageKeika = fc.ToInt(IIf(0 = Me._pCls公費リスト.Count, 3, Me._pCls公費リスト.Count + 1).ToString, False)

        ' Without a break, RefTop stays below the insurance columns; after one, the table starts
        ' at 200 on the new page.
        If Not f_ChangePage_複数行対応でない項目(kaipageKeika, Me.Int1ページ目書き込み行, printDataList, printPageDataList, RefTop, i) Then
            RefTop = pCell.top + pCell.height
        End If

        '-----------------------------------------------
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .top = RefTop
            .left = 0
            .width = printWidth
            .height = linecount + 1 * 10
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "公費"
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .Text1 = "公費制度名称"
            .width = 7 * 100
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 0.8 * 100
            .Text1 = "法別"
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 1.8 * 100
            .Text1 = "負担者番号"
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 1.8 * 100
            .Text1 = "受給者番号"
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 1 * 100
            .Text1 = "給付率"
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            .Text1 = "期間"
        End With


        '----------------

        Dim l_公費 As cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費

        '下線無ければ追加
        If Me._pCls公費リスト.Count = 0 Then
            ' An empty list gets one blank placeholder so the table shows an empty row. After
            ' printing, a list holding exactly one entry with an empty 更新キー is cleared again. This
            ' also removes a single real entry whose key is empty.
            l_公費 = New cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費("", "", "", "", "", "0", Nothing, Nothing, 0)
            Me._pCls公費リスト.Add(l_公費)
        End If

        ' One row per entry, each built left to right from the name cell.
        For Each r As cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費 In Me._pCls公費リスト
            pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
            With pCell
                .left = 0
                ' Name cut to 42 half-width characters.
                .Text1 = fc.s文字関係.Mid_半角文字数指定(r.公費名称, 2 * 21, True)
                .width = 7 * 100
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .BackColor = Color.White
            End With
            pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .width = 0.8 * 100
                .Text1 = r.法別番号
            End With
            pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .width = 1.8 * 100
                .Text1 = r.負担者番号
            End With
            pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .width = 1.8 * 100
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, r.受給者番号, 0)
            End With
            pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .width = 1 * 100
                If "" <> r.給付率 Then
                    ' A non-empty rate goes through CInt, so text that is not numeric raises an
                    ' exception. A rate of 0 prints an empty cell.
                    .Text1 = IIf(0 = Null2Int(CInt(r.給付率)), "", r.給付率)
                Else
                    .Text1 = ""
                End If
            End With
            pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .FontName = "ＭＳ ゴシック"

                If Not isNullDate(r.期間_開始) Then
                    str開始 = fc.d日付関係.和暦YMD(r.期間_開始, False)
                Else
                    str開始 = "　　　年　月　日"
                End If
                If Not isNullDate(r.期間_終了) Then
                    str終了 = fc.d日付関係.和暦YMD(r.期間_終了, False)
                Else
                    str終了 = "　　　年　月　日"
                End If
                .Text1 = str開始 & "～" & str終了

                .width = printWidth - .left
                .BackColor = Color.White
            End With


        Next
        '公費リストは,削除されていないことを想定している
        If Me._pCls公費リスト.Count = 1 AndAlso "" = Me._pCls公費リスト(0).更新キー Then

            '追加対象が無かったら,消しておく
            Me._pCls公費リスト.Clear()
        End If
        RefTop = pCell.top + pCell.height

        '------------------------------------------------------------------------------------------
        GyoKaisu = Int書き込み可能行数(i)
        If 0 >= GyoKaisu Then
            GyoKaisu = Me.Int2ページ目以降行数
        End If
        j = Math.Min(2, Math.Max(1, GyoKaisu))

        'str項目sとstr値
        Rigしーと = New List(Of List(Of c複数行))
        RigList = New List(Of c複数行)
        RigOne = New c複数行()
        RigOne.見出し = MakeSentence("　備考", 1.5 * 2, vbCrLf, False)
        ' Face sheet remarks at 49 characters per line, one or two lines as clamped above.
        RigOne.本文 = 行指定MakeSentence(フェイスシート_備考, 12 * 4 + 1, j)

        ReDim Preserve RigOne.見出し(RigOne.行数)
        ReDim Preserve RigOne.本文(RigOne.行数)

        RigList.Add(RigOne)
        Rigしーと.Add(RigList)

        s_Print記録書Ⅰ_タイプ横(Rigしーと, printWidth, printDataList, printPageDataList,
                                RefTop, Page数:=i, Left:=0, iWidthM:=2 * 100 + 0)

        '------------------------------------------------------------------------------------------

        kaipage = 1
        ' Completed pages get headers numbered 1, 2 and so on in list order, so the physician
        ' block appears only on the first of them.
        For Each x In printPageDataList
            Me.s_PrintHeader(kd, printWidth, x, kaipage, 印刷種別, i指示書番号, iIsヘッダー印刷なし, True, iShiziData)
            kaipage = kaipage + 1
        Next
        ' The last, still open list gets page number i, which continues the sequence; after two
        ' breaks, for example, the completed pages are 1 and 2 and this one is 3. This list goes
        ' back to the caller through the ByRef argument and is not added to PrintDataListOfList
        ' here.
        Me.s_PrintHeader(kd, printWidth, printDataList, i, 印刷種別, i指示書番号, iIsヘッダー印刷なし, True, iShiziData)

    End Sub


    '*****************************************************************************************
    '関数名称    :  　Public Sub s_Print_記録書Ⅰ_初回訪問看護記録()
    '機能　    　:  　記録書Ⅰ(初回訪問看護記録)の印刷を行う
    '返り値　    :  　なし
    '引数　    　:  　(1) kd - データクラス - IN
    '履歴　    　:  　2013/01/25
    '*****************************************************************************************
    Public Sub s_Print_記録書Ⅰ_初回訪問看護記録(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護,
                         ByVal printWidth As Integer,
                         ByRef printDataList As List(Of c印刷_Cell),
                         ByRef RefTop As Integer,
                         ByVal 印刷種別 As Integer,
                         ByVal i指示書番号 As Integer,
                         ByVal iIsヘッダー印刷なし As Boolean)

        ' Lays out the first-visit record. The sections are the patient row, main diagnoses, chief
        ' complaint, vitals with a memo box, living environment beside medical history, medicines,
        ' special notes, physical assessment with the body diagram, ADL, services in use and
        ' nursing policy. Paging works as on the face sheet, but the row counter starts at 0 and
        ' the header omits the physician block.
        Dim kaipage As Integer
        Dim i As Integer

        Dim linecount As Integer = 35

        ' Starts the used-row counter at 0; the patient row below adds one.
        Me.Int1ページ目書き込み行 = 0

        '------------------------------------------------------------------------------------------ ------------------------------------------------------------------------------------------ 
        Dim pCell As New c印刷_Cell
        printDataList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .NoFrame = True
            .BackColor = Color.Empty
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター  '中央寄せ-高さ
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 1 * 100 + 30
            .height = linecount + 5 * 10
            .left = 900
            .width = 50 * 10
            .Text1 = "(初回訪問看護記録)"

        End With


        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = False
            .BackColor = mPrintBackColor_Gray
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .height = linecount + 1 * 10
            .left = 0
            .width = 1.5 * 100
            .Text1 = "患者氏名"
        End With


        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .BackColor = Color.Transparent
            .width = 2.5 * 100

            Dim pPrint利用者情報 As c印刷_Cell
            ' Uses this record's 利用者_氏名, masked under the personal-information option, with 様
            ' appended. The helper prints it on one line or splits it over two.
            Dim strValue As String = append敬称_様など(ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者_氏名, 0), "様", True)
            pPrint利用者情報 = c印刷_Cell.f_create枠内印刷_氏名など_1行優先後2行分割(printDataList, pCell, strValue, 0, 4, " ", 4, 0, 0)
        End With


        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 1.5 * 100
            .Text1 = "要介護度"
            .BackColor = mPrintBackColor_Gray
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 1.5 * 100
            ' The care level is taken from kd, the basic information, not from this record's
            ' 介護_要介護度.
            .Text1 = kd.要介護度
            .BackColor = Color.White
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 1.8 * 100
            .Text1 = "寝たきり度"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 1.2 * 100
            .Text1 = 寝たきり度
            .BackColor = Color.White
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 1.2 * 100
            .Text1 = "認知症"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 1.2 * 100
            .Text1 = 認知障害の状況
            .BackColor = Color.White
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 1.8 * 100
            .Text1 = "初回訪問日"
            .BackColor = mPrintBackColor_Gray
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            ' An unset date, DateTime's default value, leaves the cell empty. Otherwise the era
            ' date is printed, followed directly by the time text when present.
            If 初回訪問年月日 = Nothing Then
            Else
                .Text1 = fc.d日付関係.和暦YMD(初回訪問年月日, False)
                If "" <> 初回訪問年月日_時刻 Then
                    .Text1 &= 初回訪問年月日_時刻
                End If

            End If
            .BackColor = Color.White
        End With
        ' The patient row counts as one used row.
        Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + 1
        RefTop = pCell.top + pCell.height

        '------------------------------------------------------------------------------------------主たる傷病名
        Dim printPageDataList As New List(Of List(Of c印刷_Cell))
        Dim Rigしーと As New List(Of List(Of c複数行))
        Dim RigList As New List(Of c複数行)
        Dim RigOne As New c複数行


        Dim j_tmp As Integer = 0
        Dim intList(0) As Integer

        Dim pagekaisu As Integer

        j_tmp = 0
        RigList = New List(Of c複数行)
        RigOne = New c複数行()

        RigOne.見出し = MakeSentence("主たる傷病名", 1.5 * 2, vbCrLf, False)

        Dim str主たる傷病名 As String = ""
        Dim len行末にヌケの数 As Integer
        ' Each diagnosis is padded with full-width spaces up to 11 characters so the three entries
        ' line up. A 4-character name gets 7 spaces, a name of 11 or more characters is left as
        ' is, and an empty name prints the marker followed by 11 spaces.
        len行末にヌケの数 = 11
        If "" = 主たる傷病名１ Then
            str主たる傷病名 = "（１）" & fc.s文字関係.RepeatString(len行末にヌケの数, "　")
        ElseIf len行末にヌケの数 > Len(主たる傷病名１) Then
            str主たる傷病名 = "（１）" & 主たる傷病名１ &
                                fc.s文字関係.RepeatString(len行末にヌケの数 - Len(主たる傷病名１), "　")
        Else
            str主たる傷病名 = "（１）" & 主たる傷病名１
        End If
        If "" = 主たる傷病名２ Then
            str主たる傷病名 &= "（２）" & fc.s文字関係.RepeatString(len行末にヌケの数, "　")
        ElseIf len行末にヌケの数 > Len(主たる傷病名２) Then
            str主たる傷病名 &= "（２）" & 主たる傷病名２ &
                                fc.s文字関係.RepeatString(len行末にヌケの数 - Len(主たる傷病名２), "　")
        Else
            str主たる傷病名 &= "（２）" & 主たる傷病名２
        End If

        If "" = 主たる傷病名３ Then
            str主たる傷病名 &= "（３）" & fc.s文字関係.RepeatString(len行末にヌケの数, "　")
        ElseIf len行末にヌケの数 > Len(主たる傷病名３) Then
            str主たる傷病名 &= "（３）" & 主たる傷病名３ &
                                fc.s文字関係.RepeatString(len行末にヌケの数 - Len(主たる傷病名３), "　")
        Else
            str主たる傷病名 &= "（３）" & 主たる傷病名３
        End If

        If "" <> 主たる傷病名_別途 Then
            ' The combined diagnosis line is wrapped at 47, and any extra text starts on a new
            ' line after it.
            RigOne.本文 = fc.s文字関係.MakeSentence(str主たる傷病名 & vbCrLf & 主たる傷病名_別途, 23.5 * 2, vbCrLf, False, False)
        Else
            RigOne.本文 = fc.s文字関係.MakeSentence(str主たる傷病名, 23.5 * 2, vbCrLf, False, False)

        End If

        ReDim Preserve RigOne.見出し(RigOne.行数)
        ReDim Preserve RigOne.本文(RigOne.行数)

        RigList.Add(RigOne)
        Rigしーと.Add(RigList)

        pagekaisu = 0
        ' The page counter is set to 1 only here, after the patient row and before the first paged
        ' block.
        i = 1
        s_Print記録書Ⅰ_タイプ横(Rigしーと, printWidth, printDataList, printPageDataList,
                              RefTop, i, 0, 15 * 10)
        '------------------------------------------------------------------------------------------主訴
        Rigしーと = New List(Of List(Of c複数行))
        RigList = New List(Of c複数行)
        RigOne = New c複数行()

        RigOne.見出し = MakeSentence("主訴", 6, vbCrLf, False)

        ' Chief complaint wrapped at 36 characters and limited to two lines. The block is printed
        ' wide because its heading contains 主訴.
        RigOne.本文 = mBrivariaModule.行指定MakeSentence(主訴, 12 * 3, 2)

        ReDim Preserve RigOne.見出し(RigOne.行数)
        ReDim Preserve RigOne.本文(RigOne.行数)

        RigList.Add(RigOne)

        Rigしーと.Add(RigList)

        s_Print記録書Ⅰ_タイプ横(Rigしーと, printWidth, printDataList, printPageDataList,
                              RefTop, i, 0, 35 * 10)

        Dim start As Integer = RefTop

        ' Reserves four rows for the vitals heading and its three rows. Without a break, RefTop
        ' stays below the complaint.
        If Not f_ChangePage_複数行対応でない項目(4, Me.Int1ページ目書き込み行, printDataList, printPageDataList, RefTop, i) Then
            RefTop = start
        End If

        '----------------------------------------------------------------------------------------------------------------------バイタルサイン

        Dim iWidth見出し As Integer = 15 * 10
        ' Labels are 150 wide and values 285. Two label/value pairs per row take 870, and the memo
        ' box fills the rest of the width.
        Dim iWidth本文単位_Type1 As Integer = 28.5 * 10
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .top = RefTop
            .left = 0
            .width = printWidth
            .height = linecount + 1 * 10
            .Text1 = "バイタルサイン"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = mPrintBackColor_Gray

        End With
        ' Top of the first vital row, used later to size the memo box over all three rows.
        Dim topvitar As Integer = pCell.top + pCell.height
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidth見出し
            .Text1 = "脈拍"
            .BackColor = mPrintBackColor_Gray
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth本文単位_Type1

            Dim s_tmp As String
            ' Pads with spaces and keeps the first 10 characters, so the unit lines up and longer
            ' values are cut; 72, for example, is followed by 8 spaces.
            s_tmp = Mid(バイタル_脈拍 & fc.s文字関係.RepeatString(10, " "), 1, 10)

            .Text1 = s_tmp & "回／分"
            .BackColor = Color.White
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth見出し
            .Text1 = "呼吸"
            .BackColor = mPrintBackColor_Gray
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth本文単位_Type1

            Dim s_tmp As String
            s_tmp = Mid(バイタル_呼吸 & fc.s文字関係.RepeatString(10, " "), 1, 10)

            .Text1 = s_tmp & "回／分"
            .BackColor = Color.White
        End With


        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidth見出し
            .Text1 = "血圧"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth本文単位_Type1

            ' Blood pressure is not padded; empty values print as 高／低 mmHg.
            .Text1 = "高" & バイタル_血圧_高 & "／低" & バイタル_血圧_低 & " mmHg"

            .BackColor = Color.White
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth見出し
            .Text1 = "体温"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth本文単位_Type1

            Dim s_tmp As String
            s_tmp = Mid(バイタル_体温 & fc.s文字関係.RepeatString(12, " "), 1, 12)

            .Text1 = s_tmp & "℃"
            .BackColor = Color.White
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidth見出し
            .Text1 = "SPO2"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth本文単位_Type1

            Dim s_tmp As String
            s_tmp = Mid(バイタル_酸素 & fc.s文字関係.RepeatString(14, " "), 1, 14)

            .Text1 = s_tmp & "％"
            .BackColor = Color.White
        End With


        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth見出し
            .Text1 = "体重"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth本文単位_Type1

            Dim s_tmp As String
            ' Weight and decimals joined with a dot, then padded and cut to 12 characters before
            ' kg.
            s_tmp = Mid(バイタル_体重 & "." & バイタル_体重_小数点以下 & fc.s文字関係.RepeatString(12, " "), 1, 12)

            .Text1 = s_tmp & "kg"
            .BackColor = Color.White
        End With


        Dim bottomvitar As Integer = pCell.top + pCell.height


        ' Memo frame to the right of the last pair, from the first vital row to the last, so its
        ' height is three rows, 135.
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .top = topvitar
            .width = printWidth - .left
            .height = bottomvitar - .top
            .BackColor = Color.White
        End With

        Dim p As c印刷_Cell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With p
            .height = linecount
            .NoFrame = True

            Dim strList() As String
            strList = MakeSentence(バイタル_メモ, 14 * 2, vbCrLf, False)
            If 1 < strList.Length Then
                'n文字目
                p.top = .top + 1 * 10
                p.Text1 = strList(1)
                Dim k As Integer
                For k = 2 To UBound(strList)
                    ' Only elements 1 to 3 of the wrapped memo print, so at most three lines
                    ' appear. Empty lines are skipped, and anything beyond the third is dropped.
                    If 3 >= k AndAlso "" <> strList(k) Then
                        p = p.CellCopy(p, printDataList, en.印刷セル_コピー方向.下, 1)
                        p.Text1 = strList(k)

                    End If
                Next
            End If
        End With

        RefTop = pCell.top + pCell.height
        ' Reserves seven rows for the living environment heading and its six rows. RefTop ends at
        ' the bottom of the vitals, or at 200 on a new page after a break.
        If Not f_ChangePage_複数行対応でない項目(7, Me.Int1ページ目書き込み行, printDataList, printPageDataList, RefTop, i) Then
            RefTop = bottomvitar
        End If
        '------------------------------------------------------------------------------------------





        Dim iWidth見出し2 As Integer = 15 * 10
        Dim iWidth見出し3 As Integer = 21 * 10
        ' Living environment columns: label 150, choice 210 and text 510, 870 in total, the same
        ' width as the vitals pairs.
        Dim iWidth見出し4 As Integer = 51 * 10

        Dim left As Integer = 0
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .NoFrame = False
            .left = 0
            .height = linecount + 1 * 10
            .top = RefTop
            ' Stores the heading's top, not a horizontal position. The medical history heading
            ' reuses it so both columns start level.
            left = .top
            .width = iWidth見出し2 + iWidth見出し3 + iWidth見出し4
            .Text1 = "居住環境"
            .BackColor = mPrintBackColor_Gray
        End With

        Dim bottom居住環境 As Integer = pCell.top + pCell.height
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidth見出し2
            .Text1 = "福祉用具"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth見出し3
            ' Compared with "2.あり" and "1.なし", so the stored codes, not the printed 要/不要 words,
            ' decide the mark.
            .Text1 = IIf(居住環境_福祉用具の利用 = "2.あり", "■要□不要", IIf(居住環境_福祉用具の利用 = "1.なし", "□要■不要", "□要□不要"))
            .BackColor = Color.White
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth見出し4
            .Text1 = 居住環境_福祉用具_テキスト
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidth見出し2
            .Text1 = "住宅改修"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth見出し3
            ' 住宅改修 uses the words 必要 and 不要 instead of numbered codes.
            .Text1 = IIf(居住環境_住宅改修の要否 = "必要", "■要□不要", IIf(居住環境_住宅改修の要否 = "不要", "□要■不要", "□要□不要"))
            .BackColor = Color.White
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth見出し4
            .Text1 = 居住環境_住宅改修_テキスト
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidth見出し2
            .Text1 = "居室/寝室"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth見出し3 + iWidth見出し4
            .Text1 = 居住環境_居室寝室
            .BackColor = Color.White
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidth見出し2
            .Text1 = "浴室"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth見出し3 + iWidth見出し4
            .Text1 = 居住環境_浴室
            .BackColor = Color.White
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidth見出し2
            .Text1 = "トイレ"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth見出し3 + iWidth見出し4
            .Text1 = 居住環境_トイレ
            .BackColor = Color.White
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidth見出し2
            .Text1 = "その他"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidth見出し3 + iWidth見出し4
            .Text1 = 居住環境_その他
            .BackColor = Color.White
        End With

        RefTop = pCell.top + pCell.height


        RefTop = pCell.top + pCell.height

        Dim l As Integer
        ' History columns: label 150, flag 140, and a text column that takes whatever width is
        ' left, saved from the first row.
        Dim w見出し既往症, w見出し既往症_あり_なし, w既往症テキスト As Integer
        w見出し既往症 = 1.5 * 100
        w見出し既往症_あり_なし = 1.4 * 100
        w既往症テキスト = 0
        ' The last living environment value cell ends at 150 + 720 = 870. Copying it to the right
        ' therefore starts the history column there, moved back up to the living environment
        ' heading.
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .NoFrame = False
            .top = left
            .width = printWidth - .left
            .height = linecount + 1 * 10
            .Text1 = "既往症　等"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = mPrintBackColor_Gray
        End With

        Dim bottom既往症 As Integer = pCell.top + pCell.height
        l = pCell.left
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .width = w見出し既往症
            .Text1 = "既往症"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = w見出し既往症_あり_なし
            .Text1 = IIf(既往症 = "2.あり", "■有□無", IIf(既往症 = "1.なし", "□有■無", "□有□無"))
            .BackColor = Color.White
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            ' The width is saved from the first row so every later row's text cell matches it.
            w既往症テキスト = .width
            .Text1 = 既往症_テキスト
            .BackColor = Color.White
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = l
            .width = w見出し既往症
            .Text1 = "入院歴"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = w見出し既往症_あり_なし
            .Text1 = IIf(入院歴 = "2.あり", "■有□無", IIf(入院歴 = "1.なし", "□有■無", "□有□無"))
            .BackColor = Color.White
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = w既往症テキスト
            .Text1 = 入院歴_テキスト
            .BackColor = Color.White
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = l
            .width = w見出し既往症
            .Text1 = "輸血歴"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = w見出し既往症_あり_なし
            .Text1 = IIf(輸血歴 = "2.あり", "■有□無", IIf(輸血歴 = "1.なし", "□有■無", "□有□無"))
            .BackColor = Color.White
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = w既往症テキスト
            .Text1 = 輸血歴_テキスト
            .BackColor = Color.White
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = l
            .width = w見出し既往症
            .Text1 = "感染症"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = w見出し既往症_あり_なし
            .Text1 = IIf(感染症 = "2.あり", "■有□無", IIf(感染症 = "1.なし", "□有■無", "□有□無"))
            .BackColor = Color.White
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = w既往症テキスト
            .Text1 = 感染症_テキスト
            .BackColor = Color.White
        End With


        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = l
            .width = w見出し既往症
            ' The アレルギー label is printed one point smaller, and the size is restored on the next
            ' cell, which is copied from it.
            .Fontsize -= 1
            .Text1 = "アレルギー"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Fontsize += 1
            .width = w見出し既往症_あり_なし
            .Text1 = IIf(アレルギー = "2.あり", "■有□無", IIf(アレルギー = "1.なし", "□有■無", "□有□無"))
            .BackColor = Color.White
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = w既往症テキスト
            .Text1 = アレルギー_テキスト
            .BackColor = Color.White
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = l
            .width = w見出し既往症
            .Text1 = "その他"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = w見出し既往症_あり_なし + w既往症テキスト
            .Text1 = 既往症_その他_テキスト
            .BackColor = Color.White
        End With
        ' Both columns have a heading and six rows, so RefTop moves below both.
        RefTop = pCell.top + pCell.height

        Dim GyoKaisu As Integer = 0
        Dim j As Integer = 0


        GyoKaisu = Int書き込み可能行数(i)
        If 0 >= GyoKaisu Then
            GyoKaisu = Me.Int2ページ目以降行数
        End If
        ' Same clamp as on the face sheet: one or two lines, depending on the free rows.
        j = Math.Min(2, Math.Max(1, GyoKaisu))

        Rigしーと = New List(Of List(Of c複数行))
        RigList = New List(Of c複数行)
        RigOne = New c複数行()

        RigOne.見出し = MakeSentence("内服薬", 6, vbCrLf, False)

        RigOne.本文 = 行指定MakeSentence(内服薬, 12 * 3, j)

        ReDim Preserve RigOne.見出し(RigOne.行数)
        ReDim Preserve RigOne.本文(RigOne.行数)

        RigList.Add(RigOne)
        Rigしーと.Add(RigList)

        s_Print記録書Ⅰ_タイプ横(Rigしーと, printWidth, printDataList, printPageDataList,
                              RefTop, i, 0, 35 * 10)
        '------------------------------------------------------------------------------------------
        '------------------------------------------------------------------------------------------
        GyoKaisu = Int書き込み可能行数(i)
        If 0 >= GyoKaisu Then
            GyoKaisu = Me.Int2ページ目以降行数
        End If
        j = Math.Min(2, Math.Max(1, GyoKaisu))
        Rigしーと = New List(Of List(Of c複数行))
        RigList = New List(Of c複数行)
        RigOne = New c複数行()


        ' The heading is wrapped at 18 characters, so the long title takes two lines. The block is
        ' printed wide because its heading contains 身体・.
        RigOne.見出し = MakeSentence("身体・精神・社会的状況による特記事項", 6 * 3, vbCrLf, False)
        RigOne.本文 = 行指定MakeSentence(身体_中黒精神_中黒社会的状況による特記事項, 12 * 3, j)
        ReDim Preserve RigOne.見出し(RigOne.行数)
        ReDim Preserve RigOne.本文(RigOne.行数)
        RigList.Add(RigOne)
        Rigしーと.Add(RigList)


        s_Print記録書Ⅰ_タイプ横(Rigしーと, printWidth, printDataList, printPageDataList,
                              RefTop, i, 0, 35 * 10)
        '------------------------------------------------------------------------------------------
        'フィジカルアセスメント
        start = RefTop

        Dim fizi開始終了 As Integer
        ' Both start and fizi開始終了 hold the block's top; start later positions the body diagram.
        fizi開始終了 = RefTop
        Rigしーと = New List(Of List(Of c複数行))
        RigList = New List(Of c複数行)
        RigOne = New c複数行()
        RigOne.見出し = MakeSentence("フィジカルアセスメント", 20, vbCrLf, False)
        ' Body wrapped at Intフィジカルアセスメント横文字数 characters, at most ten lines.
        RigOne.本文 = mBrivariaModule.行指定MakeSentence(フィジカルアセスメント, Intフィジカルアセスメント横文字数, 10)

        ' The heading is cut to one printed line, while the body keeps all its lines.
        ReDim Preserve RigOne.見出し(1)
        ReDim Preserve RigOne.本文(RigOne.行数)

        RigList.Add(RigOne)
        Rigしーと.Add(RigList)

        ' When the body needs more rows than remain, a new page is started here. The steps are the
        ' same as in the shared break routine, except that no frameless first cell is added, and
        ' both the block top and the diagram position move to 200.
        If Int書き込み可能行数(i) < RigOne.行数 Then
            RefTop = 200
            Me.Int1ページ目書き込み行 = 0
            '少ない時は、ページ送りせずに冒頭に持っていく
            i += 1
            m印刷処理.PrintDataListOfList.Add(printDataList)
            printPageDataList.Add(printDataList)
            printDataList = New List(Of c印刷_Cell)
            fizi開始終了 = RefTop
            start = RefTop
            '新しいPageに移動する
        End If
        ' Prints the heading above the body across the full width. This call can itself break the
        ' page and move RefTop to 200.
        s_Print記録書Ⅰ_タイプ縦(Rigしーと,
                              printWidth, printDataList, printPageDataList,
                              RefTop, Page数:=i,
                              iLeft:=0,
                              iWidth:=printWidth)

        ' If RefTop ended above start, the block moved to a new page, so the diagram follows it to
        ' the top at 200.
        If start > RefTop Then
            start = 200
        End If
        ' Places the body diagram at left 1150, 50 below the block's top and 350 high, to the
        ' right of the assessment text.
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .top = start + 5 * 10
            .height = 35 * 10
            .left = 1150
            .width = printWidth - .left - 20 * 10
            .AttrHardCopy = True
            ' The image comes from the project resources and is marked with AttrHardCopy.
            .img_data = My.Resources.人体図
            .BackColor = Color.Empty

        End With


        Dim p29 As c印刷_Cell
        ' Caption cell placed 320 below the image top, just inside its lower edge, and shifted 12
        ' to the left.
        p29 = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With p29
            .top = .top + 32 * 10
            .height = 3 * 10
            .NoFrame = True
            .Text1 = "(前)           (後)"
            .left = .left - 12
        End With


        ' Reserves eight rows, one for each row of the ADL table. The result is ignored because a
        ' break already sets RefTop to 200.
        f_ChangePage_複数行対応でない項目(4 + 4, Me.Int1ページ目書き込み行, printDataList, printPageDataList, RefTop, i)

        ' ADL columns: label 200, level boxes 600, and notes in the rest of the width.
        Dim iWidthADL1 As Integer = 20 * 10
        Dim iWidthADL2 As Integer = 60 * 10
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .left = 0
            .top = RefTop
            .height = linecount + 1 * 10
            .width = iWidthADL1 + iWidthADL2
            .Text1 = "ＡＤＬ／ＩＡＤＬ"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            .Text1 = "状況　／　問題点　等"
        End With


        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidthADL1
            .Text1 = "移動"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidthADL2
            .BackColor = Color.White
            ' InStr tests 自立, then 一部, then 全面, so the first word found decides the mark; when
            ' none is found, all three boxes stay unchecked.
            .Text1 = IIf(InStr(移動, "自立") > 0, "　■自立　□一部介助　□全面介助", IIf(InStr(移動, "一部") > 0, "　□自立　■一部介助　□全面介助", IIf(InStr(移動, "全面") > 0, "　□自立　□一部介助　■全面介助", "　□自立　□一部介助　□全面介助")))
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left

            ' Text1 is appended to, not replaced, so whatever text the copied cell already carries
            ' stays in front of the problem notes.
            .Text1 &= " " & 移動_問題点
        End With


        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidthADL1
            .Text1 = "食事"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidthADL2

            .BackColor = Color.White
            .Text1 = IIf(InStr(食事, "自立") > 0, "　■自立　□一部介助　□全面介助", IIf(InStr(食事, "一部") > 0, "　□自立　■一部介助　□全面介助", IIf(InStr(食事, "全面") > 0, "　□自立　□一部介助　■全面介助", "　□自立　□一部介助　□全面介助")))
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            ' 経口 is tested before 経管. Therapeutic diet and swallowing notes are added in
            ' parentheses only when set.
            .Text1 = IIf(InStr(食事_経口経管, "経口") > 0, " (経口)", IIf(InStr(食事_経口経管, "経管") > 0, " (経管)", ""))

            If "" <> 食事_治療食 Then
                .Text1 &= " 治療食(" & 食事_治療食 & ")"
            End If

            If "" <> 食事_嚥下 Then
                .Text1 &= " 嚥下(" & 食事_嚥下 & ")"
            End If
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidthADL1
            .Text1 = "排泄"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidthADL2
            .BackColor = Color.White
            .Text1 = IIf(InStr(排泄, "自立") > 0, "　■自立　□一部介助　□全面介助", IIf(InStr(排泄, "一部") > 0, "　□自立　■一部介助　□全面介助", IIf(InStr(排泄, "全面") > 0, "　□自立　□一部介助　■全面介助", "　□自立　□一部介助　□全面介助")))
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            ' The portable toilet flag uses the same あり/なし containment test as the other yes/no
            ' fields.
            .Text1 = " ポータブル便器の使用(" & IIf(InStr(排泄_ポータブル便器の使用, "あり") > 0, "■有□無", IIf(InStr(排泄_ポータブル便器の使用, "なし") > 0, "□有■無", "□有□無")) & ")"
            .Text1 &= "　" & 排泄_問題点
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidthADL1
            .Text1 = "入浴"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidthADL2
            .BackColor = Color.White
            .Text1 = IIf(InStr(入浴, "自立") > 0, "　■自立　□一部介助　□全面介助", IIf(InStr(入浴, "一部") > 0, "　□自立　■一部介助　□全面介助", IIf(InStr(入浴, "全面") > 0, "　□自立　□一部介助　■全面介助", "　□自立　□一部介助　□全面介助")))
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            .Text1 &= " " & 入浴_問題点
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidthADL1
            .Text1 = "着替"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidthADL2
            .BackColor = Color.White
            .Text1 = IIf(InStr(着替, "自立") > 0, "　■自立　□一部介助　□全面介助", IIf(InStr(着替, "一部") > 0, "　□自立　■一部介助　□全面介助", IIf(InStr(着替, "全面") > 0, "　□自立　□一部介助　■全面介助", "　□自立　□一部介助　□全面介助")))
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            .Text1 &= " " & 着替_問題点
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidthADL1
            .Text1 = "整容"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidthADL2
            .BackColor = Color.White
            .Text1 = IIf(InStr(整容, "自立") > 0, "　■自立　□一部介助　□全面介助", IIf(InStr(整容, "一部") > 0, "　□自立　■一部介助　□全面介助", IIf(InStr(整容, "全面") > 0, "　□自立　□一部介助　■全面介助", "　□自立　□一部介助　□全面介助")))

        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            .Text1 &= " " & 整容_問題点
        End With

        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = iWidthADL1
            .Text1 = "意思疎通"
            .BackColor = mPrintBackColor_Gray
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = iWidthADL2
            .BackColor = Color.White
            ' The communication level uses 可能, 困難 and 不能, and the three impairment flags after it
            ' use the あり/なし containment test.
            .Text1 = IIf(InStr(意思疎通, "可能") > 0, "　■可能　□困難　□不能", IIf(InStr(意思疎通, "困難") > 0, "　□可能　■困難　□不能", IIf(InStr(意思疎通, "不能") > 0, "　□可能　□困難　■不能", "　□可能　□困難　□不能")))
        End With
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = printWidth - .left
            .Text1 = " 言語障害(" & IIf(InStr(意思疎通_言語障害, "あり") > 0, "■有□無", IIf(InStr(意思疎通_言語障害, "なし") > 0, "□有■無", "□有□無")) & ")"
            .Text1 &= "  失語(" & IIf(InStr(意思疎通_失語, "あり") > 0, "■有□無", IIf(InStr(意思疎通_失語, "なし") > 0, "□有■無", "□有□無")) & ")"
            .Text1 &= "  難聴(" & IIf(InStr(意思疎通_難聴, "あり") > 0, "■有□無", IIf(InStr(意思疎通_難聴, "なし") > 0, "□有■無", "□有□無")) & ")"

        End With
        RefTop = pCell.top + pCell.height

        ' Reserves four rows, then the services block is drawn at RefTop. That block moves RefTop
        ' but does not add to the row counter or break pages.
        f_ChangePage_複数行対応でない項目(4, Me.Int1ページ目書き込み行, printDataList, printPageDataList, RefTop, i)


        '------------------------------------------------------------------------------------------現在利用しているサービス
        Call s_Print現在使用しているサービス(kd, printWidth, printDataList, RefTop, 印刷種別)


        '------------------------------------------------------------------------------------------
        '------------------------------------------------------------------------------------------
        GyoKaisu = Int書き込み可能行数(i)
        If 0 >= GyoKaisu Then
            GyoKaisu = Me.Int2ページ目以降行数
        End If
        j = Math.Min(2, Math.Max(1, GyoKaisu))

        Rigしーと = New List(Of List(Of c複数行))
        RigList = New List(Of c複数行)
        RigOne = New c複数行()

        RigOne.見出し = MakeSentence("看護方針", 6, vbCrLf, False)

        ' The 看護指針 field prints under the heading 看護方針, one of the headings printed wide.
        RigOne.本文 = 行指定MakeSentence(看護指針, 12 * 3, j)

        ReDim Preserve RigOne.見出し(RigOne.行数)
        ReDim Preserve RigOne.本文(RigOne.行数)

        RigList.Add(RigOne)
        Rigしーと.Add(RigList)

        s_Print記録書Ⅰ_タイプ横(Rigしーと, printWidth, printDataList, printPageDataList,
                              RefTop, i, 0, 35 * 10)


        ' Headers are stamped with iIsフェイスシート False and no indicator data, so only the common
        ' header lines and page numbers print.
        kaipage = 1
        Dim x As List(Of c印刷_Cell)
        For Each x In printPageDataList
            Me.s_PrintHeader(kd, printWidth, x, kaipage, 印刷種別, i指示書番号, iIsヘッダー印刷なし, False, Nothing)
            kaipage = kaipage + 1
        Next
        Me.s_PrintHeader(kd, printWidth, printDataList, i, 印刷種別, i指示書番号, iIsヘッダー印刷なし, False, Nothing)

    End Sub


    ''' <summary>
    ''' Draws the services in use: a 40-high gray heading, a framed box, and four frameless cells
    ''' per row, each a quarter of the width, marked ■ or □ and followed by the label. RefTop moves
    ''' to the bottom of the box before the entries are placed.
    ''' </summary>
    Private Sub s_Print現在使用しているサービス(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護,
                                       ByVal printWidth As Integer,
                                       ByRef printDataList As List(Of c印刷_Cell),
                                       ByRef ioRefTop As Integer,
                                       ByVal 印刷種別 As Integer)

        Dim pCell As New c印刷_Cell

        With pCell
            .top = ioRefTop
            .left = 0
            .width = printWidth - .left
            .height = 4 * 10
            .NoFrame = False
            .Text1 = "現在利用しているサービス"
            .BackColor = mPrintBackColor_Gray
        End With
        printDataList.Add(pCell)

        Dim sav_pen印刷_上値sav As Integer = pCell.top
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .left = 0
            .width = printWidth - .left
            .height = 16 * 10
            ' The twelve fixed service flags always appear, and the other entry makes 13 only when
            ' it is checked. Twelve entries fill three rows of 40, so the box is 120 high; 13 need
            ' a fourth row and 160.
            If Me._My利用サービス.Count < 13 Then
                .height = 12 * 10
            End If

            .NoFrame = False
            .BackColor = Color.White

        End With

        ioRefTop = pCell.top + pCell.height

        ' Starting at 4 makes the first entry begin a new row below the placeholder cell, which
        ' sits at the heading's top with the heading's 40 height.
        Dim kazu As Integer = 4
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .top = sav_pen印刷_上値sav
            .left = 0
            ' A quarter of the print width, converted to an integer through fc.ToInt.
            .width = fc.ToInt((printWidth / 4).ToString, False)
            .height = 4 * 10
            .Text1 = ""
            .NoFrame = True
        End With

        ' Reads _My利用サービス again, which rebuilds the dictionary. Entries flow left to right and
        ' wrap after every fourth.
        For Each x In Me._My利用サービス
            If kazu = 4 Then
                '改行
                pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
                pCell.left = 0
                kazu = 0
            Else
                pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
            End If
            With pCell
                If x.Value = True Then
                    .Text1 = "■"

                Else
                    .Text1 = "□"

                End If
                .Text1 &= x.Key
            End With
            kazu += 1
        Next

    End Sub


    ''' <summary>
    ''' Draws the referral box: a gray heading iWidth wide, a framed area below it that brings the
    ''' total to iHeight, and three entries per row, each a third of the width. ioRefTop ends at the
    ''' bottom of the area, which is top + 275 on the face sheet.
    ''' </summary>
    Private Sub s_Print紹介先(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護,
                         ByVal printWidth As Integer,
                         ByRef printDataList As List(Of c印刷_Cell),
                         ByRef ioRefTop As Integer,
                         ByVal iLeft As Integer,
                         ByVal 印刷種別 As Integer,
                         ByVal iWidth As Integer,
                         ByVal iHeight As Integer)

        Dim linecount As Integer = 35
        Dim pCell As New c印刷_Cell
        printDataList.Add(pCell)
        With pCell
            .top = ioRefTop
            .left = iLeft
            .width = iWidth
            .height = linecount + 1 * 10
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "紹介先"
        End With

        ' A third of the box width; assigning the result of / to an Integer rounds it.
        Dim iWidth本文品名_Type1 As Integer = pCell.width / 3
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
        With pCell
            ' The area takes the rest of iHeight after the 45-high heading, for example 275 - 45 =
            ' 230.
            .height = iHeight - (linecount + 1 * 10)

            .BackColor = Color.White
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With


        Dim top紹介先 As Integer = ioRefTop
        ioRefTop = pCell.top + pCell.height


        ' Starting at 3 makes the first entry open a new row below the placeholder, which sits 10
        ' below the heading top and is 40 high.
        Dim kazu As Integer = 3
        pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.同位置, 1)


        With pCell
            .top = top紹介先 + 1 * 10
            .left = iLeft
            .width = iWidth本文品名_Type1
            .height = linecount + 0.5 * 10
            .Text1 = ""
            .NoFrame = True
        End With

        ' The nine fixed referral flags fill three rows of three; the other text, when present,
        ' starts a fourth row.
        For Each x In Me._My紹介先
            If kazu = 3 Then
                '改行
                pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.下, 1)
                pCell.left = iLeft
                kazu = 0
            Else
                pCell = pCell.CellCopy(pCell, printDataList, en.印刷セル_コピー方向.右, 1)
            End If
            With pCell
                If x.Value = True Then
                    .Text1 = "■"

                Else
                    .Text1 = "□"

                End If
                .Text1 &= x.Key
            End With
            kazu += 1
        Next


    End Sub



#End Region

#Region "  印字部ページング  "

    ''' <summary>
    ''' Prints blocks with the heading on the left and the body on the right.
    ''' m印刷処理.ChangePageList_訪問看護計画書専用 splits the blocks into page groups from the free rows and the
    ''' later-page capacity. Each group after the first starts a new page at 200 with the row
    ''' counter at 0. When the paging check is on, each printed block adds its row count to the
    ''' counter.
    ''' </summary>
    Private Sub s_Print記録書Ⅰ_タイプ横(ByVal iGyoList As List(Of List(Of c複数行)),
                                         ByVal printWidth As Integer,
                                         ByRef printDataList As List(Of c印刷_Cell),
                                         ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)),
                                         ByRef RefTop As Integer,
                                         ByRef Page数 As Integer,
                                         Optional Left As Integer = 0,
                                         Optional iWidthM As Integer = 20 * 10,
                                         Optional iWidthH As Integer = 0,
                                         Optional ByVal i指定Height As Integer = 0,
                                         Optional ByVal IsNeedKaipageCheck As Boolean = True)

        ' With no explicit body width, the body takes everything to the right of the heading.
        If 0 = iWidthH Then
            iWidthH = printWidth - iWidthM - Left
        End If

        ' True when the current page had no free rows on entry.
        Dim ismin5gyoDayOver As Boolean
        ismin5gyoDayOver = (0 >= Int書き込み可能行数(Page数))


        Dim piyo As List(Of List(Of List(Of c複数行)))
        piyo = New List(Of List(Of List(Of c複数行)))
        If IsNeedKaipageCheck Then
            ' Without the paging check, all blocks form one group and the counter is left
            ' unchanged.
            piyo = m印刷処理.ChangePageList_訪問看護計画書専用(iGyoList, Int書き込み可能行数(Page数), Me.Int2ページ目以降行数, True)
        Else
            piyo.Add(iGyoList)
        End If

        Dim i As Integer
        i = 0
        Dim j As Integer
        For Each RigList1 In piyo

            i += 1
            ' When the page was already full on entry, the first group is passed over without
            ' printing and without a page break, and the next group starts the new page.
            If ismin5gyoDayOver Then
                ismin5gyoDayOver = False
            Else
                ' Every group after the first moves the current list to PrintDataListOfList and to
                ' the block's page list, starts a new list and advances Page数.
                If i <> 1 Then
                    RefTop = 200
                    Me.Int1ページ目書き込み行 = 0
                    '少ない時は、ページ送りせずに冒頭に持っていく
                    Page数 += 1
                    m印刷処理.PrintDataListOfList.Add(printDataList)
                    ThisBlockPdList.Add(printDataList)
                    printDataList = New List(Of c印刷_Cell)

                End If


                j = 0
                For Each RigList2 In RigList1
                    j += 1
                    If IsNeedKaipageCheck Then
                        ' Counts the block's 行数 as used rows before printing it.
                        Me.Int1ページ目書き込み行 += RigList2(0).行数
                    End If
                    Me.s_ExecPrint記録書Ⅰ_タイプ横(i, printDataList, RefTop, RigList2, j, printWidth, Left, iWidthM, iWidthH, i指定Height)
                Next
            End If

        Next

    End Sub


    ''' <summary>
    ''' Prints blocks with the heading above the body. It first probes whether the whole block fits
    ''' by adding the extra lines of all headings and bodies through f_ChangePage_複数行対応でない項目. On a
    ''' break the block starts at 200 with the counter at 0; without one the counter is restored,
    ''' because the probe only tested the fit.
    ''' </summary>
    Private Sub s_Print記録書Ⅰ_タイプ縦(ByVal iGyoList As List(Of List(Of c複数行)),
                                         ByVal printWidth As Integer,
                                         ByRef printDataList As List(Of c印刷_Cell),
                                         ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)),
                                         ByRef RefTop As Integer,
                                         ByRef Page数 As Integer,
                                         Optional iLeft As Integer = 0,
                                         Optional iWidth As Integer = 0,
                                         Optional IsCountgyo As Boolean = True)

        Dim kaigyo As Integer = 0
        Dim i As Integer
        Dim sav1Int1ページ目書き込み行 = Me.Int1ページ目書き込み行
        ' Counts the lines beyond the first in each heading and body array. A heading of length 2
        ' and a body of length 11, for example, add 1 + 10 = 11.
        For Each RigList1 In iGyoList
            For Each RigOne As c複数行 In RigList1
                If Not RigOne.見出し Is Nothing AndAlso 1 < RigOne.見出し.Length Then
                    kaigyo += RigOne.見出し.Length - 1
                End If
                If Not RigOne.本文 Is Nothing AndAlso 1 < RigOne.本文.Length Then
                    kaigyo += RigOne.本文.Length - 1

                End If
            Next
        Next
        If f_ChangePage_複数行対応でない項目(kaigyo, Me.Int1ページ目書き込み行, printDataList, ThisBlockPdList, RefTop, Page数) Then
            RefTop = 200
            Me.Int1ページ目書き込み行 = 0
        Else
            ' Undoes the rows the probe added, because the lines are counted again per group
            ' below.
            Me.Int1ページ目書き込み行 = sav1Int1ページ目書き込み行
        End If

        If 0 = iWidth Then
            iWidth = printWidth - iLeft
        End If

        Dim iGyoList_SokuHenkan As List(Of List(Of List(Of c複数行)))

        iGyoList_SokuHenkan = New List(Of List(Of List(Of c複数行)))
        If IsCountgyo Then
            ' Splits the blocks into page groups with the vertical variant of the paging helper.
            iGyoList_SokuHenkan = m印刷処理.ChangePageList_Vertical_訪問看護計画書専用(iGyoList, Int書き込み可能行数(Page数), Me.Int2ページ目以降行数, True)
        Else
            iGyoList_SokuHenkan.Add(iGyoList)
        End If
        i = 0
        For Each RigList1 In iGyoList_SokuHenkan
            i += 1
            ' Each group after the first starts a new page, as in the horizontal routine.
            If i <> 1 Then
                RefTop = 200

                '少ない時は、ページ送りせずに冒頭に持っていく
                Me.Int1ページ目書き込み行 = 0

                Page数 += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                ThisBlockPdList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)

            End If

            Dim j As Integer = 0
            For Each RigList2 As List(Of c複数行) In RigList1

                j += 1

                If IsCountgyo Then
                    Me.Int1ページ目書き込み行 += RigList2(0).本文.Length '見出しを無視
                End If


                Me.s_ExecPrint記録書Ⅰ_タイプ縦(i, printDataList, RefTop, RigList2, j, printWidth, iLeft, iWidth)
            Next
        Next

    End Sub

    ''' <summary>
    ''' Draws one horizontal block: a gray heading cell whose text lines start 10 down, and a white
    ''' body cell to its right whose lines start 5 down. The heading height is (array length - 1) ×
    ''' 35 + 10, so two lines give 80, unless i指定height is given. RefTop moves to the heading cell's
    ''' bottom.
    ''' </summary>
    Private Sub s_ExecPrint記録書Ⅰ_タイプ横(ByVal PageNo As Integer,
                                        ByRef pdList As List(Of c印刷_Cell),
                                        ByRef RefTop As Integer,
                                        ByVal StrList As List(Of c複数行),
                                        ByVal GyoKaisu As Integer,
                                        ByVal printWidth As Integer,
                                        ByVal iLeft As Integer,
                                        ByVal iWidth_見出し As Integer,
                                        ByVal iWidth_本文 As Integer,
                                        ByVal i指定height As Integer)

        Dim lineheight As Integer = 35

        Dim StartRefTop As Integer = RefTop
        Dim 幅広 As Boolean = False

        Dim i As Integer = iWidth_見出し
        ' Blocks whose first heading line contains 依頼目的, 主訴, 内服薬, 身体・ or 看護方針 get a 630-wide
        ' heading and a body stretched to the right edge, whatever widths the caller passed.
        If 1 < StrList(0).見出し.Length Then
            If 0 < InStr(StrList(0).見出し(1), "依頼目的") OrElse _
               0 < InStr(StrList(0).見出し(1), "主訴") OrElse _
               0 < InStr(StrList(0).見出し(1), "内服薬") OrElse _
               0 < InStr(StrList(0).見出し(1), "身体・") OrElse _
               0 < InStr(StrList(0).見出し(1), "看護方針") Then
                幅広 = True
                i = 63 * 10

            End If
        End If
        Dim aa() As String
        aa = StrList(0).見出し
        ' A heading array with at most one element is grown to two so that element 1 exists; it
        ' then prints as one empty line.
        If aa.Length <= 1 Then
            ReDim Preserve aa(1)
        End If

        ' A carriage return in the first heading line shrinks the line height from 35 to 10.
        If 0 < InStr(aa(1), vbCr) Then
            lineheight = 1 * 10
        End If
        Dim pCell As New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = iLeft
            If 0 = i指定height Then
                .height = (aa.Length - 1) * lineheight + 1 * 10
            Else
                .height = i指定height
            End If
            .width = i
            .BackColor = mPrintBackColor_Gray
        End With
        ' Only the heading cell advances RefTop. The body cell is copied from it, and callers
        ' resize heading and body to the same length, so the body lines fit the same height.
        RefTop = pCell.top + pCell.height

        Dim pCellLine As c印刷_Cell
        pCellLine = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCellLine
            .Fontsize = 9 - 0
            .FontBold = False
            .NoFrame = True
            .Text1 = aa(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Text starts 10 below and 1 to the right of the frame, and each further line is
            ' copied below the previous one.
            .top += 1 * 10
            .left += 1
            .height = lineheight
            .BackColor = Color.Transparent
        End With

        Dim k As Integer
        For k = 2 To aa.Length - 1
            pCellLine = pCellLine.CellCopy(pCellLine, pdList, en.印刷セル_コピー方向.下, 1)
            pCellLine.Text1 = aa(k)

        Next

        aa = StrList(0).本文
        If aa.Length <= 1 Then
            ReDim Preserve aa(1)
        End If
        ' The body cell is copied to the right of the heading and is either stretched to the
        ' margin or given the passed width.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .NoFrame = False
            If 幅広 Then
                .width = printWidth - .left
            Else
                .width = iWidth_本文
            End If

            .BackColor = Color.White
        End With
        pCellLine = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCellLine
            .Fontsize = 9 - 0
            .FontBold = False
            .NoFrame = True
            .Text1 = aa(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Body text starts 5 below the frame top.
            .top += 5
            .height = lineheight
            .BackColor = Color.White
        End With
        For k = 2 To aa.Length - 1
            pCellLine = pCellLine.CellCopy(pCellLine, pdList, en.印刷セル_コピー方向.下, 1)
            pCellLine.Text1 = aa(k)

        Next

    End Sub

    ''' <summary>
    ''' Draws one vertical block: the heading cell, then the body cell directly below it, both
    ''' iwidth wide at iLeft. Each is (array length - 1) × lineheight + 10 high, so a one-line
    ''' heading is 45 and a ten-line body 360. RefTop ends below the body.
    ''' </summary>
    Private Sub s_ExecPrint記録書Ⅰ_タイプ縦(ByVal PageNo As Integer,
                                            ByRef pdList As List(Of c印刷_Cell),
                                            ByRef RefTop As Integer,
                                            ByVal StrList As List(Of c複数行),
                                            ByVal GyoKaisu As Integer,
                                            ByVal printWidth As Integer,
                                            ByVal iLeft As Integer, _
                                            ByVal iwidth As Integer)

        Dim lineheight As Integer
        lineheight = 35
        Dim iLeft見出し As Integer = iLeft

        Dim StartRefTop As Integer = RefTop

        Dim aa() As String
        aa = StrList(0).見出し
        ' Unlike the horizontal routine, this one accepts a heading of Nothing and turns it into
        ' one empty line.
        If aa Is Nothing OrElse aa.Length <= 1 Then
            ReDim Preserve aa(1)
        End If

        If 0 < InStr(aa(1), vbCr) Then
            lineheight = 1 * 10
        End If
        Dim pCell As New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = iLeft見出し
            .height = (aa.Length - 1) * lineheight + 1 * 10
            .width = iwidth
            .BackColor = mPrintBackColor_Gray
        End With
        RefTop = pCell.top + pCell.height

        Dim pCellLine As c印刷_Cell
        pCellLine = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCellLine
            .Fontsize = 9 - 0
            .FontBold = False
            .NoFrame = True
            .Text1 = aa(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top += 1 * 10
            .left += 1
            .height = lineheight

        End With

        Dim i As Integer
        For i = 2 To aa.Length - 1
            pCellLine = pCellLine.CellCopy(pCellLine, pdList, en.印刷セル_コピー方向.下, 1)
            pCellLine.Text1 = aa(i)

        Next
        aa = StrList(0).本文
        If aa.Length <= 1 Then
            ReDim Preserve aa(1)
        End If

        ' The body cell is copied below the heading and sized to its own line count.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .height = (aa.Length - 1) * lineheight + 1 * 10
            .width = iwidth
            .left = iLeft見出し
            .NoFrame = False
            .BackColor = Color.White

        End With

        RefTop = pCell.top + pCell.height


        pCellLine = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCellLine
            .Fontsize = 9 - 0
            .FontBold = False
            .NoFrame = True
            .Text1 = aa(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top += 5
            .height = lineheight

        End With

        For i = 2 To aa.Length - 1
            pCellLine = pCellLine.CellCopy(pCellLine, pdList, en.印刷セル_コピー方向.下, 1)
            pCellLine.Text1 = aa(i)

        Next

    End Sub

    ''' <summary>
    ''' 複数行に対応しない項目のページ切替を行う
    ''' </summary>
    ''' <param name="iこれから印刷しようとしている行数"></param>
    ''' <param name="Int1ページ目書き込み行"></param>
    ''' <param name="printDataList"></param>
    ''' <param name="ThisBlockPdList"></param>
    ''' <param name="RefTop"></param>
    ''' <param name="Page数"></param>
    ''' <returns>再切替が発生したときTRUEを返す</returns>
    ''' <history>再切替が発生したときTRUEを返すようにした。
    ''' 　'--------------------------------------------------------------------------------------------------
    ''' 　'変更日	　:　2012/04/21
    ''' 　'変更理由	:　1行でも切り表示だった
    ''' 　'変更内容	:　追加
    ''' 　'--------------------------------------------------------------------------------------------------
    ''' </history>
    Public Function f_ChangePage_複数行対応でない項目(ByVal iこれから印刷しようとしている行数 As Integer,
                                     ByRef Int1ページ目書き込み行 As Integer,
                                     ByRef printDataList As List(Of c印刷_Cell),
                                     ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)),
                                     ByRef RefTop As Integer,
                                     ByRef Page数 As Integer) As Boolean

        ' Adds the rows about to be printed to the counter, through Me rather than through the
        ' ByRef parameter. On page 1, for example, 50 used plus 7 gives 57 and 55 - 57 = -2, so
        ' the page breaks. By contrast, 48 plus 7 leaves exactly 0 free rows, which still fits.
        Me.Int1ページ目書き込み行 += iこれから印刷しようとしている行数

        If Me.Int書き込み可能行数(Page数) < 0 Then

            ' A new page starts at 200. The current list is pushed to both the global page list
            ' and the caller's block list before a new one replaces it.
            RefTop = 200
            ' After a break the counter holds only the rows of the pending item, since that item
            ' is printed on the new page.
            Me.Int1ページ目書き込み行 = iこれから印刷しようとしている行数
            Page数 += 1
            m印刷処理.PrintDataListOfList.Add(printDataList)
            ThisBlockPdList.Add(printDataList)
            printDataList = New List(Of c印刷_Cell)

            ' Each page list started here begins with a frameless empty cell.
            Dim noframes As New c印刷_Cell
            noframes.NoFrame = True

            printDataList.Add(noframes)


            ' True tells the caller that RefTop is already 200 on a new page and must not be
            ' overwritten.
            Return True
        Else
            Return False
        End If

    End Function

#End Region
#End Region
#End Region

#Region "公費"
    ''' <summary>
    ''' Current 公費 rows. They are filled by s_Load公費, edited by callers, written by SaveData_Ado
    ''' only for entries with _IsUpdate True, and printed on the face sheet.
    ''' </summary>
    Public Property _pCls公費リスト As List(Of cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費)
    ''' <summary>
    ''' Entries whose rows SaveData_Ado deletes by 更新キー after the inserts and updates.
    ''' </summary>
    Public Property _pClsDELETE公費リスト As List(Of cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費)

#End Region

End Class
